' Fills the summary-mean dialog's controls from the active workbook and shared settings when the
' form loads, then clears the loading flag once it is activated. Load disables OK on an expired
' license and fills the format, orientation and error-bar combos. It lists the sheet's used
' columns as variables and checks statistics by their MRU state. Any exception inside the Try is
' handed to VST.SetMessage rather than propagated.
#Region " Imports "

Imports GaldaNex.Statistics
Imports GaldaNex.ChartTools
Imports GaldaNex.FormatTools
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports Infragistics.Win

#End Region ' Imports


Partial Public Class frmSummaryMean
	Inherits Form

	'------------------------------------------------
	'Form Optimization and Initialization
	'------------------------------------------------

#Region " Form Optimization and Initialization "

#Region " Designer Variables "

#End Region ' Designer Variables

	''' <summary>
	''' Resets the cursor and clears m_Loading when the form activates; Load itself never sets
	''' m_Loading.
	''' </summary>
	Private Sub frmSummaryMean_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default()
		m_Loading = False
	End Sub

	Private Sub frmSummaryMean_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		cmdOK.Enabled = Not VST.CurrentLicense.Expired

		STAT.Windows9XCheckedListBox(Me)

		'Collect column from current worksheet
		Dim col As FarPoint.Win.Spread.Column
		' Needs the active MDI child to be a frmBook; this cast runs before the Try, so a failure
		' here is not reported through VST.SetMessage.
		Dim dat As New Sheet(CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, CType(VST.fMainForm.ActiveMdiChild, frmBook))

		Try

			m_InsertLayer1 = True
			m_InsertLayer2 = True

			'Combo for all digit after decimal
			If Not STAT.DigitsAfterDecimalActivated Then
				STAT.InitializeDigitsAfterDecimal()
			End If
			Dim c As String
			For Each c In STAT.DigitsAfterDecimals
				cboDigitsAfterDecimal.Items.Add(c)
			Next
			' Selection is guarded because an empty list would make index 0 out of range.
			If cboDigitsAfterDecimal.Items.Count > 0 Then
				cboDigitsAfterDecimal.SelectedIndex = 0
			End If

			'Property DisplayMember
			cboLeadingDigit.DisplayMember = "Text"
			cboGroupDigits.DisplayMember = "Text"
			cboNegativeNumbers.DisplayMember = "Text"
			lstVariable.DisplayMember = "Text"
			lstData.DisplayMember = "Text"
			lstLayer1.DisplayMember = "Text"
			lstLayer2.DisplayMember = "Text"
			lstStatistic.DisplayMember = "Text"
			cboWindow.DisplayMember = "Text"
			cboMeanOption.DisplayMember = "Text"
			cboOrientation.DisplayMember = "Text"

			'Orientation
			With cboOrientation
				.Items.Add(New XData(ChartTools.Orientation.Vertical, VST.mainres.GetString("chart.orientation.vertical")))
				.Items.Add(New XData(ChartTools.Orientation.Horizontal, VST.mainres.GetString("chart.orientation.horizontal")))
				.SelectedIndex = 0
			End With

			'Leading Digit
			With cboLeadingDigit
				.Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
				.Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
				.Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
				' Index 2 is the third item added, so UseDefault is the default; the two combos
				' below follow the same order and default.
				.SelectedIndex = 2
			End With

			'Option
			With cboMeanOption
				.Items.Add(New XData(ChartTools.AutoError.ci, VST.mainres.GetString("mean.option.ci")))
				.Items.Add(New XData(ChartTools.AutoError.stderr, VST.mainres.GetString("mean.option.stderr")))
				.Items.Add(New XData(ChartTools.AutoError.stdev, VST.mainres.GetString("mean.option.stddev")))
				' Index 0 selects the confidence-interval error option.
				.SelectedIndex = 0
			End With

			'Group Digit
			With cboGroupDigits
				.Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
				.Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
				.Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
				.SelectedIndex = 2
			End With

			'Negative Numbers
			With cboNegativeNumbers
				.Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
				.Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
				.Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
				.SelectedIndex = 2
			End With

			'Collect variable columns from worksheet
			CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.SuspendLayout()
			With CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
				For Each col In .Columns
					' Columns are visited in order, so with NonEmptyColumnCount = 3 only columns
					' 0, 1 and 2 become variables before the loop exits.
					If col.Index >= .NonEmptyColumnCount Then
						Exit For
					End If
					lstVariable.Items.Add(New Variable(col, dat))
				Next
			End With
			CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ResumeLayout()

			'Dialog Title
			txtTitle.Text = Me.Text & " - " & VST.fMainForm.ActiveMdiChild.Text.Replace("*", "")

			'Collect statistic
			If Not STAT.StatisticActivated Then
				STAT.InitializeStatistic()
			End If
			With lstStatistic
				Dim i As Statistic
				For Each i In STAT.Statistics
					' Items.Add returns the new item's index, which SetItemChecked uses to
					' pre-check each statistic whose MRUStat is True.
					.SetItemChecked(.Items.Add(i), i.MRUStat)
				Next
			End With

			'Determine default of current list box selection
			With lstVariable
				' Selects the first variable only when at least one column was found.
				If .Items.Count > 0 Then
					.SetSelected(0, True)
				End If
			End With

			'Value: CheckOnClick
			lstStatistic.CheckOnClick = VST.optCheckOnClickStatistic

			'Alpha level
			txtLevel.Text = Val("0.05").ToString

			'Add all report windows to combo window
			STAT.GetListReport(cboWindow)

			'Default Tab Stops
			If VST.optSetDefaultTabStop Then
				' Tab stops are preloaded only when the global default-tab-stop option is on.
				cboTabStop.Items.AddRange(STAT.TabStopSummary)
			End If

		Catch ex As Exception
			VST.SetMessage(ex)
		End Try

	End Sub

#End Region ' Form Optimozation and Initialization

End Class
