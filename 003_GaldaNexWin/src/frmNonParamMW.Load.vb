' Prepares the nonparametric options dialog from the active workbook sheet and keeps its tab-stop
' buttons in step with the tab-stop combo box. Load fills the number-format combos, lists the
' sheet's used columns as variables, checks a default set of statistics and fills the report
' window list, sending any exception inside its Try to VST.SetMessage. Activation, which follows
' Load, restores the default cursor and clears m_Loading. The tab-stop handlers call each other
' directly with Nothing arguments to re-apply the button-enabling rules after a change.
#Region " Imports "

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports GaldaNex.UserControls
#End Region

Partial Public Class frmNonParamMW
    Inherits System.Windows.Forms.Form

#Region " Initialized Defaults "

#End Region

#Region " Controls "

#End Region

#Region " Form Methods "

    Private Sub frmNoParamMW_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        System.Windows.Forms.Cursor.Current = Cursors.Default
        m_Loading = False
    End Sub

    Private Sub frmNoParamMW_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An expired license leaves the dialog usable but disables OK.
        cmdOK.Enabled = Not VST.CurrentLicense.Expired

        Dim X As String
        Dim ObjStat As Statistic

        Dim MRUStat As Boolean

        STAT.Windows9XCheckedListBox(Me)

        ' The active MDI child must be a frmBook, or DirectCast throws; this line sits before the
        ' Try, so such an error leaves Load rather than reaching VST.SetMessage.
        Dim VariableColl As New Sheet(DirectCast(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, DirectCast(VST.fMainForm.ActiveMdiChild, frmBook))
        Try

            ' The shared digits list is built once, on first use, and reused afterwards.
            If Not STAT.DigitsAfterDecimalActivated Then STAT.InitializeDigitsAfterDecimal()
            For Each X In STAT.DigitsAfterDecimals
                cboDigitsAfterDecimal.Items.Add(X)
            Next
            ' Selecting index 0 on an empty combo would throw, hence the count check.
            If cboDigitsAfterDecimal.Items.Count > 0 Then cboDigitsAfterDecimal.SelectedIndex = 0

            ' Each list shows its items' Text property, whether FormatSetting, Variable or
            ' Statistic objects.
            cboLeadingDigit.DisplayMember = "Text"
            cboGroupDigits.DisplayMember = "Text"
            cboNegativeNumbers.DisplayMember = "Text"

            lstVariable.DisplayMember = "Text"
            lstVariable1.DisplayMember = "Text"
            lstVariable2.DisplayMember = "Text"
            lstData.DisplayMember = "Text"
            lstFactor.DisplayMember = "Text"
            lstStatistic.DisplayMember = "Text"
            cboWindow.DisplayMember = "Text"

            With cboLeadingDigit
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                ' Index 2 is the third item added, UseDefault, so formatting follows defaults
                ' unless changed.
                .SelectedIndex = 2
            End With ' cboLeadingDigit


            With cboGroupDigits
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                .SelectedIndex = 2
            End With 'cboGroupDigits'

            With cboNegativeNumbers
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                .SelectedIndex = 2
            End With 'cboNegativeNumbers

            Dim Col As FarPoint.Win.Spread.Column
            With DirectCast(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
                For Each Col In .Columns
                    ' Columns covers every column, so the loop stops at the first index past the
                    ' used range: with 3 non-empty columns, indices 0 to 2 are added and index 3
                    ' ends the loop. Every Variable shares the one VariableColl.
                    If Col.Index >= .NonEmptyColumnCount Then Exit For
                    lstVariable.Items.Add(New Variable(Col, VariableColl))
                Next
            End With

            ' Title of dialog
            txtTitle.Text = Me.Text & " - " & DirectCast(VST.fMainForm.ActiveMdiChild, frmBook).Text.Replace("*", "")

            With lstVariable
                ' Preselects the first variable so the dialog opens with a choice made.
                If .Items.Count > 0 Then .SetSelected(0, True)
            End With

            If Not STAT.StatisticActivated Then STAT.InitializeStatistic()


            With lstStatistic
                For Each ObjStat In STAT.Statistics
                    MRUStat = ObjStat.MRUStat

                    ' Median is always checked and mean and population standard deviation always
                    ' unchecked, whatever their MRU flag; other statistics keep MRUStat. Items.Add
                    ' returns the new index that SetItemChecked uses.
                    If ObjStat.Name = STAT.CommonStatistic.MEDIAN Then MRUStat = True
                    If ObjStat.Name = STAT.CommonStatistic.MEAN Then MRUStat = False
                    If ObjStat.Name = STAT.CommonStatistic.STDDEVP Then MRUStat = False
                    .SetItemChecked(.Items.Add(ObjStat), MRUStat)
                Next
            End With

            lstStatistic.CheckOnClick = VST.optCheckOnClickStatistic

            ' Val parses invariantly to 0.05 and ToString formats with the current culture, so the
            ' field shows the local decimal separator, e.g. "0,05".
            txtLevel.Text = Val("0.05").ToString

            STAT.GetListReport(cboWindow)

            ' Default tab stops are offered only when the option is set.
            If VST.optSetDefaultTabStop Then cboTabStop.Items.AddRange(STAT.TabStopNonParam)

        Catch ex As Exception
            VST.SetMessage(ex)
        End Try

    End Sub

#End Region

#Region " List Methods "

    Private Sub cmdTabClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabClear.Click
        With cboTabStop
            If .SelectedIndex = -1 Then
                'do nothing
            Else
                .Items.Remove(.SelectedItem)
                ' Clearing the text fires TextChanged, which disables Set; the direct
                ' SelectedIndexChanged call then updates the Clear button.
                .Text = ""
                .Focus()
                cmdTabSet.Enabled = False

                cboTabStop_SelectedIndexChanged(Nothing, Nothing)
            End If
        End With
    End Sub

    Private Sub cboTabStop_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTabStop.TextChanged
        cmdTabSet.Enabled = cboTabStop.Text <> ""
    End Sub

    Private Sub cmdTabSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabSet.Click
        ' The Clear button is refreshed only when SetTabStop reports True.
        If STAT.SetTabStop(cboTabStop) Then cboTabStop_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTabStop.KeyUp
        ' Enter in the combo acts as a click on Set.
        If e.KeyCode = Keys.Enter Then cmdTabSet_Click(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTabStop.SelectedIndexChanged
        ' Clear is enabled only while an item is selected.
        cmdTabClear.Enabled = cboTabStop.SelectedIndex <> -1
    End Sub

#End Region

End Class
