' Fills the dialog's lists and combo boxes when the form loads. Variables come from the active
' book's sheet, and option lists come from the shared STAT and VST modules. The form then keeps
' the tab-stop buttons in step with the tab-stop combo box. Load runs before Activated, and only
' Activated sets m_Loading to False, so loading counts as finished once the form is shown. The
' tab-stop handlers call each other directly with Nothing arguments to refresh button states after
' the list changes.
#Region "Imports"

Imports GaldaNex.DataAnalysis
Imports GaldaNex.DataAnalysis.ParamTest
Imports GaldaNex.DataAnalysis.NonParamHypothesisTest
Imports FarPoint.Win.Spread
Imports System.Drawing.Printing
Imports GaldaNex.Print
#End Region

#Region " frmKW "

Partial Public Class frmNonParamKW
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

#End Region

#Region "Objects and Variables"

#End Region

#Region "Methods"

    ''' <summary>
    ''' Activated fires again on every reactivation, so this reset repeats each time the form
    ''' regains focus.
    ''' </summary>
    Private Sub frmNoParamKW_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Cursor.Current = Cursors.Default
        m_Loading = False
    End Sub

    Private Sub frmNoParamKW_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An expired license disables only the OK button; every other control is still populated
        ' below.
        cmdOK.Enabled = (VST.CurrentLicense.Expired = False)

        STAT.Windows9XCheckedListBox(Me)

        Dim col As FarPoint.Win.Spread.Column 'indicates column
        Dim digit As String 'indicates each Digit after decimal
        ' Built before the Try block, so the active MDI child must be a frmBook here. Any other
        ' form type makes the CType throw outside the handler.
        Dim bookSheet As New Sheet((CType(VST.fMainForm.ActiveMdiChild, frmBook)).vspBook.ActiveSheet, CType(VST.fMainForm.ActiveMdiChild, frmBook))

        Try

            ' The digit list is built once through the STAT flag, then copied into this form's
            ' combo box on every load.
            If STAT.DigitsAfterDecimalActivated = False Then
                'Initialize omp settings once only.
                STAT.InitializeDigitsAfterDecimal()
            End If

            For Each digit In STAT.DigitsAfterDecimals
                cboDigitsAfterDecimal.Items.Add(digit)
            Next

            ' Guarded because setting SelectedIndex to 0 on an empty combo box would throw.
            If cboDigitsAfterDecimal.Items.Count > 0 Then
                cboDigitsAfterDecimal.SelectedIndex = 0
            End If

            ' DisplayMember "Text" makes each list show its items' Text property.
            cboLeadingDigit.DisplayMember = "Text"
            cboGroupDigits.DisplayMember = "Text"
            cboNegativeNumbers.DisplayMember = "Text"
            lstVariable.DisplayMember = "Text"
            lstFactor.DisplayMember = "Text"
            lstResponse.DisplayMember = "Text"
            lstData.DisplayMember = "Text"
            lstStatistic.DisplayMember = "Text"
            cboWindow.DisplayMember = "Text"

            ' Items are added in the order True, False, UseDefault, so index 2 selects UseDefault.
            ' The two combo boxes below follow the same layout.
            With cboLeadingDigit
                .Items.Add(New FormatSetting(mainres.GetString("TriState.True"), Microsoft.VisualBasic.TriState.True))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.False"), Microsoft.VisualBasic.TriState.False))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.UseDefault"), Microsoft.VisualBasic.TriState.UseDefault))
                .SelectedIndex = 2
            End With

            With cboGroupDigits
                .Items.Add(New FormatSetting(mainres.GetString("TriState.True"), Microsoft.VisualBasic.TriState.True))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.False"), Microsoft.VisualBasic.TriState.False))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.UseDefault"), Microsoft.VisualBasic.TriState.UseDefault))
                .SelectedIndex = 2
            End With

            With cboNegativeNumbers
                .Items.Add(New FormatSetting(mainres.GetString("TriState.True"), Microsoft.VisualBasic.TriState.True))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.False"), Microsoft.VisualBasic.TriState.False))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.UseDefault"), Microsoft.VisualBasic.TriState.UseDefault))
                .SelectedIndex = 2
            End With

            With (CType(VST.fMainForm.ActiveMdiChild, frmBook)).vspBook.ActiveSheet
                For Each col In .Columns
                    ' Stops at the first column past the filled range. With 3 non-empty columns,
                    ' indices 0 to 2 are added and the loop exits at index 3.
                    If col.Index >= .NonEmptyColumnCount Then Exit For
                    lstVariable.Items.Add(New Variable(col, bookSheet))
                Next
            End With

            ' Drops every "*" from the book caption, so "Data1*" yields "Data1".
            txtTitle.Text = Me.Text & " - " & VST.fMainForm.ActiveMdiChild.Text.Replace("*", "")

            With lstVariable
                If .Items.Count > 0 Then .SetSelected(0, True)
            End With

            If STAT.StatisticActivated = False Then
                STAT.InitializeStatistic()
            End If

            With lstStatistic
                Dim currentStat As Statistic
                For Each currentStat In STAT.Statistics
                    ' Items.Add returns the new item's index, which is then used to check that
                    ' item according to its MRUStat flag.
                    .SetItemChecked(.Items.Add(currentStat), currentStat.MRUStat)
                Next
            End With

            lstStatistic.CheckOnClick = VST.optCheckOnClickStatistic

            ' Val returns the Double 0.05, and ToString formats it in the current culture, so the
            ' text may read "0,05".
            txtLevel.Text = Val("0.05").ToString
            STAT.GetListReport(cboWindow)

            If VST.optSetDefaultTabStop = True Then
                cboTabStop.Items.AddRange(STAT.TabStopNonParam)
            End If

        Catch ex As Exception
            ' Any failure is reported through VST.SetMessage, and controls filled before the error
            ' keep their items.
            VST.SetMessage(ex)

        End Try

    End Sub

#End Region


    Private Sub cmdTabClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTabClear.Click
        With cboTabStop
            If .SelectedIndex = -1 Then
                Exit Sub
            End If
            ' Clearing Text raises TextChanged, which already disables cmdTabSet; the explicit
            ' assignment below makes that state certain.
            .Items.Remove(.SelectedItem)
            .Text = ""
            .Focus()
        End With
        cmdTabSet.Enabled = False
        ' Called directly to recompute cmdTabClear.Enabled from the selection left after the
        ' removal.
        cboTabStop_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTabStop.TextChanged
        cmdTabSet.Enabled = cboTabStop.Text <> ""
    End Sub

    Private Sub cmdTabSet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTabSet.Click
        ' The clear button is refreshed only when SetTabStop reports success.
        If STAT.SetTabStop(cboTabStop) = True Then
            cboTabStop_SelectedIndexChanged(Nothing, Nothing)
        End If
    End Sub

    Private Sub cboTabStop_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTabStop.KeyUp
        ' Pressing Enter in the combo box acts like clicking the Set button.
        If e.KeyCode = Keys.Enter Then cmdTabSet_Click(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTabStop.SelectedIndexChanged
        cmdTabClear.Enabled = cboTabStop.SelectedIndex <> -1
    End Sub


End Class

#End Region
