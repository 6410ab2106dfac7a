' Fills the form's choices from the active workbook's sheet and shared settings when it loads:
' decimal-digit options, three tri-state format combos, one Variable per non-empty column, six
' significance levels, statistics checked by their MRUStat flag, report windows and optional tab
' stops. Activated runs after Load, restoring the cursor and clearing m_Loading. The tab-stop
' handlers enable Set only when the combo has text and Clear only when an entry is selected. Clear
' and Set call the selection handler directly to refresh Clear's state.
Option Explicit On 

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports System.Windows.Forms

Partial Public Class frmNonParamKSInd

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Setting m_Loading to False here, not in Load, keeps it True until the form is actually
    ''' shown.
    ''' </summary>
    Private Sub frmNoParamKSInd_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        Cursor.Current = Cursors.Default
        m_Loading = False
    End Sub

    Private Sub frmNoParamKSInd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '  enable to launch the form
        cmdOK.Enabled = Not VST.CurrentLicense.Expired()
        '  fix windows XP/2000 problems
        Windows9XCheckedListBox(Me) : Dim AlvS As String
        '  fill the list boxes with variables
        Dim TempSheet As Sheet = New Sheet(CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, CType(VST.fMainForm.ActiveMdiChild, frmBook))
        Dim Stat As Statistic
        Try
            '  digits after decimal
            If Not DigitsAfterDecimalActivated Then InitializeDigitsAfterDecimal()
            ' The shared strings are copied into the combo, and the first is selected only when
            ' the list is not empty.
            For Each AlvS In DigitsAfterDecimals : cboDigitsAfterDecimal.Items.Add(AlvS) : Next
            If cboDigitsAfterDecimal.Items.Count > 0 Then cboDigitsAfterDecimal.SelectedIndex = 0
            ' With DisplayMember set to "Text", each list shows its items' Text property instead
            ' of their ToString result.
            cboLeadingDigit.DisplayMember = "Text" : cboGroupDigits.DisplayMember = "Text"
            cboNegativeNumbers.DisplayMember = "Text" : lstVariable.DisplayMember = "Text"
            lstVariable1.DisplayMember = "Text" : lstVariable2.DisplayMember = "Text"
            lstData.DisplayMember = "Text" : lstFactor.DisplayMember = "Text"
            lstStatistic.DisplayMember = "Text" : cboWindow.DisplayMember = "Text"
            With cboLeadingDigit
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                ' Index 2 is the third item added, UseDefault, so the default format applies until
                ' the user picks another.
                .SelectedIndex = 2
            End With
            With cboGroupDigits
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                .SelectedIndex = 2
            End With
            With cboNegativeNumbers
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                .SelectedIndex = 2
            End With
            Dim MActiveSheet As FarPoint.Win.Spread.SheetView = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
            For Each Dcol As FarPoint.Win.Spread.Column In MActiveSheet.Columns
                ' Columns are walked in index order and the loop stops at NonEmptyColumnCount.
                ' With 5 non-empty columns, indices 0 to 4 become variables and column 5 ends the
                ' loop.
                If Dcol.Index >= MActiveSheet.NonEmptyColumnCount Then Exit For
                lstVariable.Items.Add(New Variable(Dcol, TempSheet))
            Next
            ' Asterisks are stripped from the child window's caption, so "Book1*" becomes "Book1"
            ' in the title.
            txtTitle.Text = Me.Text & " - " & VST.fMainForm.ActiveMdiChild.Text.Replace("*", "")
            With lstVariable
                If .Items.Count > 0 Then .SetSelected(0, True)
            End With
            '  fill the combo boxes for the level of significance
            With cboLevel
                .Items.Add(FormatNumber(0.001, 3, TriState.UseDefault))
                .Items.Add(FormatNumber(0.005, 3, TriState.UseDefault))
                .Items.Add(FormatNumber(0.01, 3, TriState.UseDefault))
                .Items.Add(FormatNumber(0.025, 3, TriState.UseDefault))
                .Items.Add(FormatNumber(0.05, 3, TriState.UseDefault))
                .Items.Add(FormatNumber(0.1, 3, TriState.UseDefault))
                ' Index 4 selects 0.05 as the default significance level.
                .SelectedIndex = 4
            End With
            ' initiialize statistics
            If Not StatisticActivated Then InitializeStatistic()
            With lstStatistic
                For Each Stat In Statistics
                    ' Items.Add returns the new item's index, which SetItemChecked uses at once so
                    ' each statistic's check mirrors its MRUStat flag.
                    .SetItemChecked(.Items.Add(Stat), Stat.MRUStat)
                Next
            End With
            lstStatistic.CheckOnClick = optCheckOnClickStatistic
            '  graph
            GetListReport(cboWindow)
            '  tab stop
            If optSetDefaultTabStop Then cboTabStop.Items.AddRange(TabStopNonParam)
        Catch Exp As System.Exception
            ' Any exception goes to SetMessage and skips the rest of setup, so lists after the
            ' failing step stay empty.
            SetMessage(Exp)
        End Try
    End Sub

#Region " Tab Stop "

    Private Sub cmdTabClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabClear.Click
        With cboTabStop
            ' With nothing selected there is no entry to remove.
            If .SelectedIndex = -1 Then Exit Sub
            .Items.Remove(.SelectedItem)
            .Text = "" : .Focus()
            cmdTabSet.Enabled = False
            ' The handler ignores its arguments, so passing Nothing just recomputes Clear's
            ' enabled state after removal, which disables it.
            cboTabStop_SelectedIndexChanged(Nothing, Nothing)
        End With
    End Sub

    Private Sub cboTabStop_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTabStop.TextChanged
        ' An empty combo text leaves Set disabled, so no blank tab stop can be added.
        cmdTabSet.Enabled = cboTabStop.Text <> ""
    End Sub

    Private Sub cmdTabSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabSet.Click
        ' Clear's state is refreshed only when SetTabStop returns True.
        If SetTabStop(cboTabStop) Then cboTabStop_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTabStop.KeyUp
        ' Pressing Enter in the combo works the same as clicking Set.
        If e.KeyCode = Keys.Enter Then cmdTabSet_Click(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTabStop.SelectedIndexChanged
        ' Clear is enabled only while an entry is selected.
        cmdTabClear.Enabled = cboTabStop.SelectedIndex <> -1
    End Sub

#End Region

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

End Class
