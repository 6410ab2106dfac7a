' Prepares a bivariate regression dialog for the active workbook sheet. On load it fills the
' number-format choices, lists the sheet's leading used columns as variables, lists the statistics
' with their remembered check states, and sets the default level and report window. The other
' handlers manage a tab-stop combo box: Set is enabled only while text is present, and Clear only
' while an existing entry is selected. Exceptions raised inside the load's Try block are passed to
' SetMessage so the form still opens.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Partial Public Class frmRegressionBivariateCoor

	Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "
#End Region

	Private Sub frmRegressionBivariateCoor_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
		Cursor.Current = Cursors.Default
	End Sub

	Private Sub frmRegressionBivariateCoor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' Running the analysis is blocked while the license is expired, but the rest of the dialog
		' still loads.
		cmdOK.Enabled = Not VST.CurrentLicense.Expired

		STAT.Windows9XCheckedListBox(Me)

		' This cast sits outside the Try block, so an active MDI child that is not a frmBook
		' throws here rather than reaching SetMessage.
		Dim aSheet As New Sheet(CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, CType(VST.fMainForm.ActiveMdiChild, frmBook))

		Try
			'Digits after Decimal
			If Not STAT.DigitsAfterDecimalActivated Then
				' The shared digit list is built only once, on first use, and later dialogs reuse
				' it.
				STAT.InitializeDigitsAfterDecimal()
			End If
			For Each Section As String In STAT.DigitsAfterDecimals
				cboDigitsAfterDecimal.Items.Add(Section)
			Next Section
			If cboDigitsAfterDecimal.Items.Count > 0 Then
				cboDigitsAfterDecimal.SelectedIndex = 0
			End If

			cboLeadingDigit.DisplayMember = "Text"
			cboGroupDigits.DisplayMember = "Text"
			cboNegativeNumbers.DisplayMember = "Text"
			cboWindow.DisplayMember = "Text"
			lstStatistic.DisplayMember = "Text"

			'Leading digits (default = Use Default)
			With cboLeadingDigit
				.Items.Add(New FormatSetting(mainres.GetString("TriState.True"), TriState.True))
				.Items.Add(New FormatSetting(mainres.GetString("TriState.False"), TriState.False))
				.Items.Add(New FormatSetting(mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
				' Index 2 is the third item added, UseDefault.
				.SelectedIndex = 2
			End With

			'Group digits (default = Use Default)
			With cboGroupDigits
				.Items.Add(New FormatSetting(mainres.GetString("TriState.True"), TriState.True))
				.Items.Add(New FormatSetting(mainres.GetString("TriState.False"), TriState.False))
				.Items.Add(New FormatSetting(mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
				.SelectedIndex = 2
			End With

			'Negative numbers (default = Use Default)
			With cboNegativeNumbers
				.Items.Add(New FormatSetting(mainres.GetString("TriState.True"), TriState.True))
				.Items.Add(New FormatSetting(mainres.GetString("TriState.False"), TriState.False))
				.Items.Add(New FormatSetting(mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
				.SelectedIndex = 2
			End With

			lstVariable.DisplayMember = "Text"
			lstData.DisplayMember = "Text"

			With CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
				Dim ACol As FarPoint.Win.Spread.Column
				For Each ACol In .Columns
					' Listing stops at the first column whose index reaches NonEmptyColumnCount;
					' with a count of 3, only columns 0 to 2 become variables.
					If ACol.Index >= .NonEmptyColumnCount Then
						Exit For
					End If
					lstVariable.Items.Add(New Variable(ACol, aSheet))
				Next ACol
			End With
			' Removing "*" turns a caption such as "Book1*" into "Book1".
			txtTitle.Text = Me.Text & " - " & CType(VST.fMainForm.ActiveMdiChild, Form).Text.Replace("*", "")
			'Select the first variable
			With lstVariable
				If .Items.Count > 0 Then
					.SetSelected(0, True)
				End If
			End With

			If Not STAT.StatisticActivated Then
				STAT.InitializeStatistic()
			End If
			With lstStatistic
				Dim C As Statistic
				For Each C In STAT.Statistics
					' Items.Add returns the new item's index, which is used at once to restore its
					' checked state from MRUStat.
					.SetItemChecked(.Items.Add(C), C.MRUStat)
				Next C
			End With
			lstStatistic.CheckOnClick = optCheckOnClickStatistic
			' Val gives the Double 0.05, and ToString formats it with the current culture's
			' decimal separator.
			txtLevel.Text = Val("0.05").ToString 'Level = 95%
			STAT.GetListReport(cboWindow)

			If optSetDefaultTabStop Then
				'Set Tabstop
				cboTabStop.Items.AddRange(STAT.TabStopRegression)
			End If
		Catch ex As Exception
			SetMessage(ex)
		End Try
	End Sub


	Private Sub cmdTabClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTabClear.Click
		With cboTabStop
			If .SelectedIndex = -1 Then
				' SelectedIndex is -1 when the text was typed rather than picked from the list.
				Exit Sub 'No item selected because ComboBox.Text <> ""
			End If
			.Items.Remove(.SelectedItem)
			.Text = ""
			.Focus()
		End With
		cmdTabSet.Enabled = False
		' Called directly so the Clear button's state reflects the removal.
		cboTabStop_SelectedIndexChanged(Nothing, Nothing)
	End Sub

	Private Sub cboTabStop_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTabStop.TextChanged
		cmdTabSet.Enabled = Not (cboTabStop.Text = "")
	End Sub

	Private Sub cmdTabSet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTabSet.Click
		If STAT.SetTabStop(cboTabStop) Then
			' Clear is refreshed only when SetTabStop reports success.
			cboTabStop_SelectedIndexChanged(Nothing, Nothing)
		End If
	End Sub

	Private Sub cboTabStop_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTabStop.KeyUp
		If e.KeyCode = Keys.Enter Then
			' Pressing Enter in the combo box behaves like clicking Set.
			cmdTabSet_Click(Nothing, Nothing)
		End If
	End Sub

	Private Sub cboTabStop_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTabStop.SelectedIndexChanged
		cmdTabClear.Enabled = (cboTabStop.SelectedIndex <> -1)
	End Sub

	Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub

End Class
