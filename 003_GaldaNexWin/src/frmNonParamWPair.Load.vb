' Sets up the dialog for a paired non-parametric test and manages its tab-stop list. On Load it
' fills the number-format combos, the variable list, the statistics checklist and the
' report-window list. The variables come from the non-empty columns of the active workbook sheet.
' Activated restores the default cursor and clears m_Loading once Load has run. The tab-stop
' handlers call one another directly so that the Set and Clear buttons track the combo's text and
' selection.
#Region "Imports"

Imports VB = Microsoft.VisualBasic

Imports System

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports Infragistics.Win.UltraWinTree

#End Region ' Imports

Partial Public Class frmNonParamWPair
    Inherits System.Windows.Forms.Form

#Region "Private Declarations"

#End Region

#Region "Form Events"

    Private Sub frmNoParamWPair_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        Cursor.Current = Cursors.Default
        ' Runs on every activation, not only the first.
        Me.m_Loading = False

    End Sub


    Private Sub frmNoParamWPair_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' An expired license disables only OK; the rest of the dialog is still filled.
        Me.cmdOK.Enabled = Not VST.CurrentLicense.Expired

        STAT.Windows9XCheckedListBox(Me)

        ' Sits outside the Try, so if the active MDI child is not a frmBook, the
        ' InvalidCastException leaves Load instead of reaching VST.SetMessage.
        Dim parentSheet As New Sheet(DirectCast(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, DirectCast(VST.fMainForm.ActiveMdiChild, frmBook))

        ' Retrieve the Categorical and Numeric variables
        Try
            Dim pStat As Statistic
            Dim MRUSel As Boolean

            ' Initialize all the constant, global variables that are used before unloading
            If Not STAT.DigitsAfterDecimalActivated Then STAT.InitializeDigitsAfterDecimal()

            ' Populate the Digits After Decimal ComboBox
            For Each strText As String In STAT.DigitsAfterDecimals
                Me.cboDigitsAfterDecimal.Items.Add(strText)
            Next
            ' Guarded because setting SelectedIndex 0 on an empty list throws.
            If Me.cboDigitsAfterDecimal.Items.Count > 0 Then Me.cboDigitsAfterDecimal.SelectedIndex = 0

            ' to show only the Text
            Me.cboLeadingDigit.DisplayMember = "Text"
            Me.cboGroupDigits.DisplayMember = "Text"
            Me.cboNegativeNumbers.DisplayMember = "Text"

            Me.lstVariable.DisplayMember = "Text"
            Me.lstVariable1.DisplayMember = "Text"
            Me.lstVariable2.DisplayMember = "Text"
            Me.lstData.DisplayMember = "Text"
            Me.lstFactor.DisplayMember = "Text"
            Me.lstStatistic.DisplayMember = "Text"
            Me.cboWindow.DisplayMember = "Text"

            ' Items are added as True, False, UseDefault, so index 2 preselects UseDefault; the
            ' two combos below follow the same pattern.
            With Me.cboLeadingDigit
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                .SelectedIndex = 2
            End With
            With Me.cboGroupDigits
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                .SelectedIndex = 2
            End With
            With Me.cboNegativeNumbers
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                .SelectedIndex = 2
            End With

            With DirectCast(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
                For Each pColumn As FarPoint.Win.Spread.Column In .Columns
                    ' The loop stops at the first column whose index reaches NonEmptyColumnCount;
                    ' with a count of 3, only columns 0, 1 and 2 become variables.
                    If pColumn.Index >= .NonEmptyColumnCount Then Exit For
                    Me.lstVariable.Items.Add(New Variable(pColumn, parentSheet))
                Next

            End With
            ' Asterisks are removed from the document caption, so "Book1*" gives "<dialog caption>
            ' - Book1".
            Me.txtTitle.Text = Me.Text & " - " & VST.fMainForm.ActiveMdiChild.Text.Replace("*", "")
            With Me.lstVariable
                If .Items.Count > 0 Then .SetSelected(0, True)
            End With

            ' Initialize all the constant, global variables that are used before unloading
            If Not STAT.StatisticActivated Then STAT.InitializeStatistic()

            With Me.lstStatistic
                ' The MRU flag decides each check, except that median is always checked and mean
                ' and population standard deviation are always unchecked.
                For Each pStat In STAT.Statistics
                    MRUSel = pStat.MRUStat
                    If pStat.Name = STAT.CommonStatistic.MEDIAN Then MRUSel = True
                    If pStat.Name = STAT.CommonStatistic.MEAN Then MRUSel = False
                    If pStat.Name = STAT.CommonStatistic.STDDEVP Then MRUSel = False

                    ' Items.Add returns the new item's index, which SetItemChecked uses directly.
                    .SetItemChecked(.Items.Add(pStat), MRUSel)
                Next
            End With
            Me.lstStatistic.CheckOnClick = VST.optCheckOnClickStatistic

            ' Val parses with the invariant period, and ToString formats with the current culture,
            ' so the text may read "0,05".
            Me.txtLevel.Text = Val("0.05").ToString

            ' Get the List of Report Window
            STAT.GetListReport(Me.cboWindow)

            ' read the default Tab Stop
            If VST.optSetDefaultTabStop Then Me.cboTabStop.Items.AddRange(STAT.TabStopNonParam)

        Catch ex As Exception

            ' Items added before the failure stay in their lists.
            VST.SetMessage(ex)

        End Try

    End Sub

#End Region

#Region "Tab Stop"

    Private Sub cmdTabClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabClear.Click

        With Me.cboTabStop
            ' With no selection there is nothing to remove.
            If .SelectedIndex = -1 Then Exit Sub

            .Items.Remove(.SelectedItem)
            .Text = ""
            .Focus()
        End With

        ' Disabled explicitly because the combo text has just been emptied.
        Me.cmdTabSet.Enabled = False

        ' Called directly to refresh the Clear button now that the selection is gone.
        cboTabStop_SelectedIndexChanged(Nothing, Nothing)

    End Sub

    Private Sub cboTabStop_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTabStop.TextChanged
        Me.cmdTabSet.Enabled = (Me.cboTabStop.Text <> "")
    End Sub

    Private Sub cmdTabSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabSet.Click
        ' The Clear button is refreshed only when SetTabStop reports success.
        If STAT.SetTabStop(Me.cboTabStop) Then cboTabStop_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTabStop.KeyUp
        ' Pressing Enter in the combo works the same as clicking Set.
        If e.KeyCode = Keys.Enter Then cmdTabSet_Click(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTabStop.SelectedIndexChanged
        Me.cmdTabClear.Enabled = (Me.cboTabStop.SelectedIndex <> -1)

    End Sub


#End Region

End Class   ' frmNonParamWPair
