Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread.Model

Partial Public Class frmSummaryDesc
	Inherits System.Windows.Forms.Form

	Private Sub frmSummaryDesc_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
		' Activated fires after Load, so the flag clears once the controls have been filled.
		m_Loading = False
	End Sub

	Private Sub frmSummaryDesc_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

		' Only OK is disabled on an expired license; Cancel still closes the dialog.
		cmdOK.Enabled = Not VST.CurrentLicense.Expired

		'Perform a check to see if the user is running on a system that
		'only allows 8k of resource space
		Call STAT.Windows9XCheckedListBox(Me)

		' Any failure is reported through SetMessage, and the form still opens with whatever was
		' loaded before the error.
		Try


			Dim l_vr As FarPoint.Win.Spread.Column
			Dim scc As String

			' The active MDI child is cast to frmBook; if no workbook is active the cast or call
			' throws, and the catch below reports it, leaving the dialog only partly filled.
			Dim l_st As New Sheet(CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, CType(VST.fMainForm.ActiveMdiChild, frmBook))
			Dim stc As Statistic


			'Load the digits after decimal list
			If STAT.DigitsAfterDecimalActivated = False Then
				' The list is built once and reused by later openings of the dialog.
				Call STAT.InitializeDigitsAfterDecimal()
			End If

			For Each scc In STAT.DigitsAfterDecimals
				cboDigitsAfterDecimal.Items.Add(scc)
			Next
			'Set the list item 0 as the current selected item
			If cboDigitsAfterDecimal.Items.Count > 0 Then cboDigitsAfterDecimal.SelectedIndex = 0


			'Set the combo box to display "Text" property of the XData data structure.
			With cboLeadingDigit
				' Items keep their values while the lists show each item's Text property.
				.DisplayMember = "Text"
			End With
			With cboGroupDigits
				.DisplayMember = "Text"
			End With
			With cboNegativeNumbers
				.DisplayMember = "Text"
			End With
			With lstVariable
				.DisplayMember = "Text"
			End With
			With lstData
				.DisplayMember = "Text"
			End With
			lstStatistic.DisplayMember = "Text"
			With cboWindow
				.DisplayMember = "Text"
			End With
			With cboMeanOption
				.DisplayMember = "Text"
			End With
			With cboOrientation
				.DisplayMember = "Text"
			End With
			With cboOrientation
				'This combo contains a list of
				'label/values.
				.Items.Add(New XData(ChartTools.Orientation.Vertical, VST.mainres.GetString("chart.orientation.vertical")))
				.Items.Add(New XData(ChartTools.Orientation.Horizontal, VST.mainres.GetString("chart.orientation.horizontal")))
				'Set the index to the item 0 (Vertical)
				.SelectedIndex = 0
			End With
			With cboMeanOption
				'This combo contains a list of
				'label/values.
				.Items.Add(New XData(ChartTools.AutoError.ci, VST.mainres.GetString("mean.option.ci")))
				.Items.Add(New XData(ChartTools.AutoError.stderr, VST.mainres.GetString("mean.option.stderr")))
				.Items.Add(New XData(ChartTools.AutoError.stdev, VST.mainres.GetString("mean.option.stddev")))
				' Index 0 is the confidence interval entry.
				.SelectedIndex = 0
			End With

			'FormatField
			With cboLeadingDigit
				.Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
				.Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
				.Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
				' Index 2 is the UseDefault entry.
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
			'End FormatField


			With CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
				'Iterate through the columns of the active spreadsheet and add to the
				'Variable to available listbox.
				'To Access the contents of the Spreadsheet's Column collection, enumerate
				'The Columns collection.
				For Each l_vr In .Columns

					' Columns are taken in index order, and listing stops at the first index at or
					' past NonEmptyColumnCount; with a count of 3, columns 0, 1 and 2 are listed.
					If l_vr.Index < .NonEmptyColumnCount Then
						lstVariable.Items.Add(New Variable(l_vr, l_st))
					Else
						Exit For
					End If
				Next
			End With

			'Display the worksheet name on the screen as the default title
			txtTitle.Text = Me.Text & " - " & VST.fMainForm.ActiveMdiChild.Text.Replace("*", "")

			'Always display the first variable name in the available list
			With lstVariable
				If .Items.Count > 0 Then .SetSelected(0, True)
			End With

			'Initialize the Statistics master collection
			If STAT.StatisticActivated = False Then STAT.InitializeStatistic()

			With lstStatistic
				'Iterate through the Stat collection and add the statistic
				'descriptions to the listbox
				For Each stc In STAT.Statistics
					' Items.Add returns the new item's index, so each statistic starts checked
					' only if its MRUStat flag is set.
					.SetItemChecked(.Items.Add(stc), stc.MRUStat)
				Next
			End With

			lstStatistic.CheckOnClick = VST.optCheckOnClickStatistic

			'Display the level information
			txtLevel.Text = Val("0.05").ToString
			'Display all the open windows on the listing
			Call STAT.GetListReport(cboWindow)


			'Print the default tab stop
			If VST.optSetDefaultTabStop Then
				' Without this option the tab stop combo is left empty.
				cboTabStop.Items.AddRange(STAT.TabStopSummary)
			End If

		Catch ex As Exception
			VST.SetMessage(ex)
		End Try

	End Sub


	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Close()
	End Sub

End Class
