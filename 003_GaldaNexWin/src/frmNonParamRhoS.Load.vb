' Fills the dialog's controls when it loads. Variables come from the non-empty columns of the
' active sheet in the main window's active child workbook, and the format, statistic,
' report-window and tab-stop lists are built beside them. Any exception raised while filling is
' passed to VST.SetMessage instead of propagating. Activated restores the default cursor and
' clears m_Loading once the form is shown. The tab-stop handlers keep Set enabled only while the
' combo has text, and Clear only while an item is selected.
Option Strict Off
Option Explicit On
Imports FarPoint.Win.Spread
Imports FarPoint.CalcEngine
Partial Public Class frmNonParamRhoS
	Inherits System.Windows.Forms.Form
	
	Private Sub frmNoParamRhoS_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Cursor.Current = Cursors.Default
		m_Loading = False
	End Sub
	
    Private Sub frmNoParamRhoS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' OK stays disabled while the current license is expired.
		cmdOK.Enabled = Not VST.CurrentLicense.Expired
		
		STAT.Windows9XCheckedListBox(Me)

		Dim i As FarPoint.Win.Spread.Column
		Dim s As String
        Dim Book As Sheet = New Sheet(CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, CType(VST.fMainForm.ActiveMdiChild, frmBook))
		
		Try
			' The digits list is initialized once on first use; the first entry is preselected
			' when there is one.
			If STAT.DigitsAfterDecimalActivated = False Then STAT.InitializeDigitsAfterDecimal()
			For Each s In STAT.DigitsAfterDecimals
				cboDigitsAfterDecimal.Items.Add(s)
			Next s
			If cboDigitsAfterDecimal.Items.Count > 0 Then cboDigitsAfterDecimal.SelectedIndex = 0
            		
            cboLeadingDigit.DisplayMember = "Text"
			cboGroupDigits.DisplayMember = "Text"
			cboNegativeNumbers.DisplayMember = "Text"
			cboWindow.DisplayMember = "Text"
            
			lstVariable.DisplayMember = "Text"
            lstVariable1.DisplayMember = "Text"
            lstVariable2.DisplayMember = "Text"
			lstData.DisplayMember = "Text"
			lstFactor.DisplayMember = "Text"
			lstStatistic.DisplayMember = "Text"
			
            ' Each tri-state combo lists True, False and UseDefault in that order, so index 2
            ' selects UseDefault.
            With cboLeadingDigit
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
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

			With CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
				For Each i In .Columns
					' Columns are read in order and the loop stops at the first index reaching
					' NonEmptyColumnCount. For example, a count of 3 yields variables for columns
					' 0, 1 and 2 only.
					If i.Index >= .NonEmptyColumnCount Then
						Exit For
					End If
                    lstVariable.Items.Add(New Variable(i, Book))
				Next i
			End With
			
			' Asterisks are stripped from the workbook caption, so "Data1*" contributes "Data1".
			txtTitle.Text = Me.Text & " - " & VST.fMainForm.ActiveMdiChild.Text.Replace("*", "")
			
			With lstVariable
				If .Items.Count > 0 Then .SetSelected(0, True)
			End With
			
			If STAT.StatisticActivated = False Then STAT.InitializeStatistic()
        Dim thisReportStatistic As Statistic
			With lstStatistic
				For Each thisReportStatistic In STAT.Statistics
					' Items.Add returns the new item's index, which is used at once to set its
					' check from MRUStat.
					.SetItemChecked(.Items.Add(thisReportStatistic), thisReportStatistic.MRUStat)
				Next thisReportStatistic
			End With
			lstStatistic.CheckOnClick = VST.optCheckOnClickStatistic
			
			' Val parses "0.05" as a Double, and ToString then formats it for the current culture.
			txtLevel.Text = Val("0.05").ToString()
			
			STAT.GetListReport(cboWindow)
			
            ' Preset tab stops are loaded only when the default tab-stop option is on.
            If VST.optSetDefaultTabStop Then cboTabStop.Items.AddRange(STAT.TabStopNonParam)
			
		Catch ex As Exception
            VST.SetMessage(ex)
		End Try
    End Sub

#Region " Tab Stop "

    Private Sub cmdTabClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabClear.Click
        With cboTabStop
            ' With nothing selected there is nothing to remove, and the button states are left as
            ' they are.
            If .SelectedIndex = -1 Then Return
            .Items.Remove(.SelectedItem)
            .Text = ""
            .Focus()
        End With

        cmdTabSet.Enabled = False
        ' The handler is called directly so that Clear is disabled now that no item is selected.
        cboTabStop_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTabStop.TextChanged
        cmdTabSet.Enabled = (cboTabStop.Text <> "")
    End Sub

    Private Sub cmdTabSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabSet.Click
        ' Clear's state is refreshed only when SetTabStop reports success.
        If STAT.SetTabStop(cboTabStop) Then cboTabStop_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTabStop.KeyUp
        ' Pressing Enter in the combo acts the same as clicking Set.
        If e.KeyCode = Keys.Enter Then Call cmdTabSet_Click(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTabStop.SelectedIndexChanged
        cmdTabClear.Enabled = (cboTabStop.SelectedIndex <> -1)
    End Sub

#End Region

End Class
