' Runs a Wilcoxon-style signed-rank test on paired samples from the active data book when the
' dialog's OK button is pressed, and appends a formatted report to a report window. The handler
' first validates the dialog selections and stops at the first problem, pointing the user at the
' offending control. It then builds one analysis per pair: every variable of the first column list
' crossed with every variable of the second, followed by one analysis per data variable split by
' two levels of a factor column. Each analysis copies the paired values into a scratch sheet and
' uses spreadsheet formulas for the median and descriptive statistics. The output is collected in
' an off-screen rich text box and is copied to the report only after every analysis succeeds.
Imports EntisoftTools2_0.MathProbabilityClass
Imports FarPoint.Win.Spread

Partial Public Class frmNonParamWPair
	Inherits System.Windows.Forms.Form

#Region "Events"

	''' <summary>
	''' Any failed check exits without closing the dialog, so the user can correct the input; past
	''' the checks, the form always closes.
	''' </summary>
	Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

		If VST.CurrentLicense.Expired Then Exit Sub

		' The column lists must be filled together and the factor lists must be filled together;
		' selecting only one side of either pair is rejected.
		If lstVariable1.Items.Count = 0 And lstVariable2.Items.Count > 0 Then
			tabOptions.SelectedTab = tbpData
			exbData.Groups("egpColumn").Selected = True
			lstVariable1.Focus()
			MsgBox(mainres.GetString("select.one.atleast"), MsgBoxStyle.OKOnly + MsgBoxStyle.Critical)
			ActivateTimer(Me.lstVariable1)
			Exit Sub
		End If
		If lstVariable2.Items.Count = 0 And lstVariable1.Items.Count > 0 Then
			tabOptions.SelectedTab = tbpData
			exbData.Groups("egpColumn").Selected = True
			lstVariable2.Focus()
			MsgBox(mainres.GetString("select.one.atleast"), MsgBoxStyle.OKOnly + MsgBoxStyle.Critical)
			ActivateTimer(Me.lstVariable2)
			Exit Sub
		End If
		If lstData.Items.Count = 0 And lstFactor.Items.Count > 0 Then
			tabOptions.SelectedTab = tbpData
			exbData.Groups("egpFactor").Selected = True
			lstData.Focus()
			MsgBox(mainres.GetString("select.one.atleast"), MsgBoxStyle.OKOnly + MsgBoxStyle.Critical)
			ActivateTimer(Me.lstData)
			Exit Sub
		End If
		If lstData.Items.Count > 0 And lstFactor.Items.Count = 0 Then
			tabOptions.SelectedTab = tbpData
			exbData.Groups("egpFactor").Selected = True
			lstFactor.Focus()
			MsgBox(mainres.GetString("select.one.atleast"), MsgBoxStyle.OKOnly + MsgBoxStyle.Critical)
			ActivateTimer(Me.lstFactor)
			Exit Sub
		End If
		' The significance level must lie in the closed range 0 to 1; CVal is applied to the text
		' before comparing.
		If CVal(txtLevel.Text) < 0 Or CVal(txtLevel.Text) > 1 Then
			tabOptions.SelectedTab = tbpHypothesis
			MsgBox(mainres.GetString("value.nonvalid"), MsgBoxStyle.Information)
			txtLevel.Focus()
			txtLevel.SelectAll()
			ActivateTimer(Me.txtLevel, Nothing)
			Exit Sub
		End If

		Dim vVariable As Variable
		' Variables that are selected but contain no data are rejected before any output is built,
		' and the first empty one is selected in its list.
		If Not lstVariable1.Items.Count = 0 Then
			For Each vVariable In lstVariable1.Items
				If vVariable.IsEmpty Then
					tabOptions.SelectedTab = tbpData
					exbData.Groups("egpColumn").Selected = True
					MsgBox(mainres.GetString("variable.is.empty"), MsgBoxStyle.OKOnly + MsgBoxStyle.Critical)
					lstVariable1.SelectedItem = vVariable
					ActivateTimer(Me.lstVariable1)
					Exit Sub
				End If
			Next
		End If

		If Not lstVariable2.Items.Count = 0 Then
			For Each vVariable In lstVariable2.Items
				If vVariable.IsEmpty Then
					tabOptions.SelectedTab = tbpData
					exbData.Groups("egpColumn").Selected = True
					MsgBox(mainres.GetString("variable.is.empty"), MsgBoxStyle.OKOnly + MsgBoxStyle.Critical)
					lstVariable2.SelectedItem = vVariable
					ActivateTimer(Me.lstVariable2)
					Exit Sub
				End If
			Next
		End If

		If Not lstData.Items.Count = 0 Then
			For Each vVariable In lstData.Items
				If vVariable.IsEmpty Then
					tabOptions.SelectedTab = tbpData
					exbData.Groups("egpFactor").Selected = True
					MsgBox(mainres.GetString("variable.is.empty"), MsgBoxStyle.OKOnly + MsgBoxStyle.Critical)
					lstData.SelectedItem = vVariable
					ActivateTimer(Me.lstData)
					Exit Sub
				End If
			Next
		End If

		' Only the first item of the factor list is ever used as the grouping column.
		If Not lstFactor.Items.Count = 0 Then
			vVariable = lstFactor.Items(0)
			If vVariable.IsEmpty Then
				tabOptions.SelectedTab = tbpData
				exbData.Groups("egpFactor").Selected = True
				MsgBox(mainres.GetString("variable.is.empty"), MsgBoxStyle.OKOnly + MsgBoxStyle.Critical)
				lstFactor.SelectedItem = vVariable
				ActivateTimer(Me.lstFactor)
				Exit Sub
			Else
				If cboSample1.Items.Count = 0 Then
					tabOptions.SelectedTab = tbpData
					exbData.Groups("egpFactor").Selected = True
					MsgBox(mainres.GetString("variable.sample1.empty"), MsgBoxStyle.Information)
					cboSample1.Focus()
					ActivateTimer(Me.cboSample1, Nothing)
					Exit Sub
				End If
				If cboSample2.Items.Count = 0 Then
					tabOptions.SelectedTab = tbpData
					exbData.Groups("egpFactor").Selected = True
					MsgBox(mainres.GetString("variable.sample2.empty"), MsgBoxStyle.Information)
					cboSample2.Focus()
					ActivateTimer(Me.cboSample2, Nothing)
					Exit Sub
				End If
				' Comparing indexes rather than text rejects choosing the same factor level as
				' both samples.
				If cboSample1.SelectedIndex = cboSample2.SelectedIndex Then
					tabOptions.SelectedTab = tbpData
					exbData.Groups("egpFactor").Selected = True
					MsgBox(mainres.GetString("variable.sample2=sample1"), MsgBoxStyle.Information)
					cboSample2.Focus()
					ActivateTimer(Me.cboSample2, Nothing)
					Exit Sub
				End If
			End If
		End If

		' Held outside the Try so the Finally block can resume layout on the same book that was
		' suspended.
		Dim SuspendedBook As frmBook = Nothing
		Try

			' Progress
			Cursor.Current = Cursors.WaitCursor
			Dim rtbOutput As New RichTextBox
			fMainForm.stbMain.Panels("cbtStatusMsg").Text = Me.Text.Trim.ToUpper & " running..."

			' The active MDI child must be a data book; if it is not, the cast throws and the
			' Catch block reports it and cancels the dialog.
			SuspendedBook = CType(fMainForm.ActiveMdiChild, frmBook)
			SuspendedBook.vspBook.SuspendLayout()


			'Format options
			Dim iDigitsAfterDecimal As Integer = cboDigitsAfterDecimal.SelectedIndex - 1
			Dim tLeadingDigit As TriState = CType(cboLeadingDigit.SelectedItem, FormatSetting).Constant
			Dim tGroupDigits As TriState = CType(cboGroupDigits.SelectedItem, FormatSetting).Constant
			Dim tNegativeNumbers As TriState = CType(cboNegativeNumbers.SelectedItem, FormatSetting).Constant

			Dim Probability As New EntisoftTools2_0.MathProbabilityClass
			Dim Serie As SERIE, Series As New ArrayList

			' Hypothesized median difference; it is subtracted from every paired difference before
			' ranking and is shown in the null hypothesis.
			Dim dEx As Double = CVal(txtMean.Text)

			Dim sBuffer As String = ""

			With rtbOutput

				If cboTabStop.Items.Count > 0 Then
					.LoadFile(GaldaNex.Library.RichText.VST.TabStopConvert(cboTabStop))
				End If

				' Each report block starts with this marker line, followed by the optional log
				' header.
				.SelectedText = "¤" & ControlChars.NewLine

				'Header log
				If optLogVSTHeader Then
					.SelectedText = SetLogHeader() & ControlChars.NewLine
				End If

				.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
				.SelectedText = ">>>>>>>>>>>>>>>>  " & Me.Text.ToUpper & "  <<<<<<<<<<<<<<<<"
				.SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
				.SelectedText = ControlChars.NewLine & ControlChars.NewLine
				.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
				If txtTitle.Text <> "" Then
					.SelectedText = mainres.GetString("dialog.title")
					.SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
					.SelectedText = txtTitle.Text & ControlChars.NewLine
				End If

				.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
				.SelectedText = mainres.GetString("dialog.databook")
				.SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
				.SelectedText = CType(fMainForm.ActiveMdiChild, frmBook).FileName & ControlChars.NewLine
				.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
				.SelectedText = mainres.GetString("dialog.activesheet")
				.SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
				.SelectedText = CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.SheetName & ControlChars.NewLine
				.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
				.SelectedText = mainres.GetString("dialog.variable.selected") & ControlChars.NewLine
				.SelectionFont = New Font(.SelectionFont, FontStyle.Regular)

				sBuffer = ""
				' Column mode lists the first-list variables with one tab and the second-list
				' variables with two tabs; factor mode lists the data variables and then the
				' factor with both chosen levels.
				If lstVariable1.Items.Count > 0 Then
					sBuffer &= mainres.GetString("dialog.groups-by-column") & ControlChars.NewLine
					For Each vVariable In lstVariable1.Items
						sBuffer &= ControlChars.Tab & vVariable.ColumnLabel & ControlChars.NewLine
					Next
					For Each vVariable In lstVariable2.Items
						sBuffer &= vbTab & vbTab & vVariable.ColumnLabel & ControlChars.NewLine
					Next
				ElseIf lstData.Items.Count > 0 Then
					sBuffer &= mainres.GetString("dialog.groups-by-factor") & ControlChars.NewLine
					For Each vVariable In lstData.Items
						sBuffer &= vbTab & vVariable.ColumnLabel & ControlChars.NewLine
					Next
					vVariable = CType(lstFactor.Items(0), Variable)
					sBuffer &= vbTab & vbTab & vVariable.ColumnLabel & ": " & cboSample1.SelectedItem.ToString & ControlChars.NewLine
					sBuffer &= vbTab & vbTab & vVariable.ColumnLabel & ": " & cboSample2.SelectedItem.ToString & ControlChars.NewLine
				End If

				.SelectedText = sBuffer
				sBuffer = ""

			End With

			' ***
			Dim nCol1 As Integer, nCol2 As Integer

			Dim iCol1 As Integer
			Dim iCol2 As Integer

			' Example: 2 variables in the first list and 3 in the second give 6 column pairs; with
			' 4 factor data variables the main loop runs over 10 analyses, indexes 0 to 5 for
			' pairs and 6 to 9 for factor data.
			nCol1 = lstVariable1.Items.Count * lstVariable2.Items.Count
			nCol2 = nCol1 + lstData.Items.Count

			' Convert listbox items to Series
			For iCol1 = 0 To lstVariable1.Items.Count - 1
				' Load variables in Series
				For iCol2 = 0 To lstVariable2.Items.Count - 1
					Serie.i = CType(lstVariable1.Items(iCol1), Variable)
					Serie.j = CType(lstVariable2.Items(iCol2), Variable)
					Series.Add(Serie)
				Next
			Next

			Dim iTails As Integer, nTails As STAT.Tails
			Dim eHypothesis As AlternativeHypothesis
			' If no hypothesis button were checked, eHypothesis would keep its default enum value.
			If rdbHypLeftSided.Checked Then
				eHypothesis = AlternativeHypothesis.LeftSided
				iTails = 1
				nTails = STAT.Tails.OneTailed
			ElseIf rdbHypRightSided.Checked Then
				eHypothesis = AlternativeHypothesis.RightSided
				iTails = 1
				nTails = STAT.Tails.OneTailed
			ElseIf rdbHypTwoSided.Checked Then
				eHypothesis = AlternativeHypothesis.TwoSided
				iTails = 2
				nTails = STAT.Tails.TwoTailed
			End If

			Dim dLevel As Double = CVal(txtLevel.Text)
			Dim sCI As String = FormatPercent(1 - dLevel, 0) & mainres.GetString("test.ci")


			Dim iCol As Integer, iColNotNull As Integer, iRow As Integer, fRow As Integer
			Dim dValue1 As Double, dValue2 As Double, dMedian As Double
			Dim sTitle As String, sName As String, sMu As String, sError As String
			Dim sAutoText As String
			Dim vValue1 As Object, vValue2 As Object
			Dim dMSum As Double, dRSum As Double, dZ As Double, dP As Double
			Dim bCI As Boolean, sFinding As String
			Dim cTest As STAT.CommonStatistic
			Dim sVariable As String
			Dim Cell As FarPoint.Win.Spread.Cell
			Dim bSheet As FarPoint.Win.Spread.SheetView, lSheet As FarPoint.Win.Spread.SheetView

			Dim starRow() As Integer
			Dim saVariable() As String
			Dim RankColumn()() As Double

			bSheet = CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet

			For iCol = 0 To nCol2 - 1

				' A fresh scratch sheet per analysis: column 0 holds sample 1, column 1 sample 2,
				' column 2 their difference, and column 9 row 0 is the formula cell.
				lSheet = New FarPoint.Win.Spread.SheetView
				' Sized to the book's last data row so every candidate row fits; it is trimmed to
				' the valid row count after loading.
				lSheet.RowCount = bSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
				lSheet.ColumnCount = 10
				Cell = lSheet.Cells(0, 9) 'Used for statistical functions necessity
				starRow = New Integer() {0, 0}
				saVariable = New String() {"", ""}
				' RankColumn(0) holds absolute differences, RankColumn(1) their signs, and
				' RankColumn(2) receives the ranks.
				ReDim RankColumn(2)
				For iCol2 = 0 To 2
					ReDim RankColumn(iCol2)(lSheet.RowCount - 1)
				Next

				iRow = 0
				If iCol < nCol1 Then
					Serie = CType(Series(iCol), SERIE)

					iColNotNull = Serie.i.ColumnIndex
					iCol2 = Serie.j.ColumnIndex
					saVariable(0) = Serie.i.ColumnLabel
					saVariable(1) = Serie.j.ColumnLabel

					'Load group arrays
					For fRow = 0 To bSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data)

						vValue1 = bSheet.GetValue(fRow, iColNotNull)
						vValue2 = bSheet.GetValue(fRow, iCol2)

						If IsNumeric(vValue1) And IsNumeric(vValue2) Then

							dValue1 = CDbl(vValue1)
							dValue2 = CDbl(vValue2)

							lSheet.SetText(iRow, 0, dValue1)
							lSheet.SetText(iRow, 1, dValue2)
							lSheet.SetText(iRow, 2, dValue1 - dValue2)

							' Example: values 7 and 4 with an expected value of 1 give a stored
							' difference of 3 and a ranked value of 2, absolute value 2, sign +1;
							' a zero gets sign 0.
							dValue1 = dValue1 - dValue2 - dEx
							RankColumn(0)(iRow) = Math.Abs(dValue1)
							RankColumn(1)(iRow) = Math.Sign(dValue1)
							iRow += 1

						End If
					Next
				Else
					' Factor mode uses the label text of the chosen levels as the sample names and
					' compares them with the factor cell text.
					iColNotNull = CType(lstData.Items(iCol - nCol1), Variable).ColumnIndex
					iCol2 = CType(lstFactor.Items(0), Variable).ColumnIndex
					saVariable(0) = cboSample1.SelectedItem.ToString
					saVariable(1) = cboSample2.SelectedItem.ToString

					'Array type load group
					For fRow = 0 To bSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data)

						vValue1 = bSheet.GetValue(fRow, iColNotNull)

						If IsNumeric(vValue1) Then

							dValue1 = CDbl(vValue1)
							sVariable = Convert.ToString(bSheet.GetValue(fRow, iCol2))

							If sVariable = saVariable(0) Then
								lSheet.SetText(starRow(0), 0, dValue1)
								starRow(0) += 1
							ElseIf sVariable = saVariable(1) Then
								lSheet.SetText(starRow(1), 1, dValue1)
								starRow(1) += 1
							End If

						End If
					Next

					' Pairing by position needs equal group sizes; otherwise the raised error ends
					' the whole run through the outer Catch and no report is written.
					If starRow(0) = starRow(1) Then
						iRow = starRow(0)

						With lSheet
							For fRow = 0 To iRow - 1

								dValue1 = CType(.GetValue(fRow, 0), Double)
								dValue2 = CType(.GetValue(fRow, 1), Double)
								.SetText(fRow, 2, dValue1 - dValue2)
								dValue1 = dValue1 - dValue2 - dEx
								RankColumn(0)(fRow) = Math.Abs(dValue1)
								RankColumn(1)(fRow) = Math.Sign(dValue1)

							Next
						End With

					Else
						MsgBox(mainres.GetString("error.sample1=sample2"), MsgBoxStyle.OKOnly + MsgBoxStyle.Critical)
						Err.Raise(-2147221503, , mainres.GetString("error.group.empty") & " : " & CStr(starRow(0)) & "<>" & CStr(starRow(1)))
					End If

				End If

				' Trimming the row count makes the formula ranges below cover exactly the valid
				' pairs, so a range built from RowCount with 3 pairs ends at row 3.
				lSheet.RowCount = iRow

				sTitle = "mu `" & saVariable(0) & "´ - `" & saVariable(1) & "´ = " & dEx.ToString

				With rtbOutput

					.SelectedText = ControlChars.NewLine & ControlChars.NewLine & Me.Text.Trim & mainres.GetString("out.for")
					.SelectedText = saVariable(0) & " vs " & saVariable(1) & " "
					.SelectedText = New String("-"c, 80) & ControlChars.NewLine
					.SelectedText = mainres.GetString("test.hypothesis.null") & sTitle

				End With

				' Median
				Try
					' The median is taken over the raw differences in column 2, before the
					' expected value is subtracted.
					sAutoText = (lSheet.GetColumnAutoText(2)) & "1:" & lSheet.GetColumnAutoText(2) & CType(lSheet, SheetView).RowCount.ToString
					Cell.Formula = "MEDIAN(" & sAutoText & ")" ' Median
					dMedian = Val(Cell.Value)
				Catch exc As Exception
					Err.Raise(-2147221503, , "MEDIAN" & " ***ERROR*** " & Cell.Value.ToString)
				End Try

				' At least two pairs are required; this also keeps the ReDim Preserve below from
				' getting a negative upper bound.
				If iRow < 2 Then
					MsgBox(mainres.GetString("out.sample.empty"), MsgBoxStyle.OKOnly + MsgBoxStyle.Critical)
					Err.Raise(-2147221503, , saVariable(0) & " :: " & saVariable(1) & " :: " & mainres.GetString("out.sample.empty"))
				End If

				ReDim Preserve RankColumn(0)(iRow - 1) ' Reduce using IRow sample
				ReDim Preserve RankColumn(1)(iRow - 1)
				ReDim Preserve RankColumn(2)(iRow - 1)

				' The rows are sorted by absolute difference, and the ranks are written into
				' column 2 of the jagged array; either helper reporting failure aborts the run.
				If Not Matrix.SortMatrix(RankColumn, 0) Then Err.Raise(-2147221503)
				If Not Matrix.SortMatrixRank(RankColumn, 0, 2) Then Err.Raise(-2147221503)

				' sort array, rank the obs, average the tied ranks

				If lstStatistic.CheckedItems.Count > 0 Then

					sBuffer = ""

					With rtbOutput
						.SelectedText = ControlChars.NewLine
						.SelectedText = ControlChars.NewLine
						.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
						.SelectedText = mainres.GetString("test.stat") & ControlChars.NewLine
						.SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
						.SelectedText = ControlChars.Tab & saVariable(0) & ControlChars.Tab & saVariable(1) & ControlChars.NewLine
					End With

					' Each checked statistic becomes one output row with a value for sample 1 and
					' sample 2; composite statistics compute their value, clear the formula and
					' store the number in the cell, so the formatting step always reads
					' Cell.Value.
					For Each vStatistic As Statistic In lstStatistic.CheckedItems
						sBuffer &= vStatistic.Text & ControlChars.Tab

						For iCol2 = 0 To 1
							sAutoText = (lSheet.GetColumnAutoText(iCol2)) & "1:" & lSheet.GetColumnAutoText(iCol2) & CType(lSheet, SheetView).RowCount.ToString

							Try
								Select Case vStatistic.Name
									Case CommonStatistic.CSS
										Cell.Formula = "DEVSQ(" & sAutoText & ")"
									Case CommonStatistic.CV 'Coefficient of Variation
										Cell.Formula = "STDEV(" & sAutoText & ")"
										dValue1 = Val(Cell.Value)
										Cell.Formula = "AVERAGE(" & sAutoText & ")"
										' The coefficient of variation is the standard deviation
										' divided by the mean times 100: a deviation of 2 and a
										' mean of 8 give 25.
										dValue1 = (dValue1 / Val(Cell.Value)) * 100
										Cell.Formula = ""
										Cell.Value = dValue1
									Case CommonStatistic.GMEAN ' Geometric mean
										Cell.Formula = "GEOMEAN(" & sAutoText & ")"
									Case CommonStatistic.HMEAN 'Harmonic mean
										Cell.Formula = "HARMEAN(" & sAutoText & ")"
									Case CommonStatistic.KURT 'Kurtosis
										Cell.Formula = "KURT(" & sAutoText & ")"
									Case CommonStatistic.MAX ' Maximum
										Cell.Formula = "MAX(" & sAutoText & ")"
									Case CommonStatistic.MEAN ' Arithmetic mean
										Cell.Formula = "AVERAGE(" & sAutoText & ")"
									Case CommonStatistic.MEDIAN
										Cell.Formula = "MEDIAN(" & sAutoText & ")"
									Case CommonStatistic.MIN ' Minimum
										Cell.Formula = "MIN(" & sAutoText & ")"
									Case CommonStatistic.MODE ' Mode
										Cell.Formula = "MODE(" & sAutoText & ")"
									Case CommonStatistic.N ' Number of rows with values (not missing)
										Cell.Formula = "COUNTBLANK(" & sAutoText & ")"
										' Counts non-blank cells as the row count minus the blank
										' cells in the range.
										dValue1 = lSheet.RowCount - CInt(Val(Cell.Value))
										Cell.Formula = ""
										Cell.Value = dValue1
									Case CommonStatistic.NMISS ' Number of missing rows
										Cell.Formula = "COUNTBLANK(" & sAutoText & ")"
									Case CommonStatistic.NOBS 'Number of observations does not exclude missing observations
										Cell.Formula = ""
										Cell.Value = Val(lSheet.RowCount)
									Case CommonStatistic.P1 ' Percentile 1
										Cell.Formula = "PERCENTILE(" & sAutoText & ",0.01)"
									Case CommonStatistic.P10 'Percentile 10
										Cell.Formula = "PERCENTILE(" & sAutoText & ",0.1)"
									Case CommonStatistic.P5 ' Percentile 5
										Cell.Formula = "PERCENTILE(" & sAutoText & ",0.05)"
									Case CommonStatistic.P90 ' Percentile 90
										Cell.Formula = "PERCENTILE(" & sAutoText & ",0.90)"
									Case CommonStatistic.P95 ' Percentile 95
										Cell.Formula = "PERCENTILE(" & sAutoText & ",0.95)"
									Case CommonStatistic.P99 ' Percentile 99
										Cell.Formula = "PERCENTILE(" & sAutoText & ",0.99)"
									Case CommonStatistic.Q1 ' Quartile 1
										Cell.Formula = "QUARTILE(" & sAutoText & ",1)"
									Case CommonStatistic.Q3 ' Quartile 3
										Cell.Formula = "QUARTILE(" & sAutoText & ",3)"
									Case CommonStatistic.RANGE ' Range
										Cell.Formula = "MAX(" & sAutoText & ")"
										dValue1 = Val(Cell.Value)
										Cell.Formula = "MIN(" & sAutoText & ")"
										dValue1 -= Val(Cell.Value)
										Cell.Formula = ""
										Cell.Value = dValue1
									Case CommonStatistic.SKEW ' Skewness
										Cell.Formula = "SKEW(" & sAutoText & ")"
									Case CommonStatistic.STDDEV ' Standard deviation
										Cell.Formula = "STDEV(" & sAutoText & ")"
									Case CommonStatistic.STDDEVP ' Population Standard deviation
										Cell.Formula = "STDEVP(" & sAutoText & ")"
									Case CommonStatistic.STDERR ' Standard error
										' SUM divided by AVERAGE gives the count n; for example a
										' sum of 30 and a mean of 6 give n = 5, so the result is
										' STDEV / sqrt(5).
										Cell.Formula = "SUM(" & sAutoText & ")"
										dValue1 = Val(Cell.Value)
										Cell.Formula = "AVERAGE(" & sAutoText & ")"
										dValue1 /= Val(Cell.Value)
										Cell.Formula = "STDEV(" & sAutoText & ")"
										dValue1 = Val(Cell.Value) / Math.Sqrt(dValue1)
										Cell.Formula = ""
										Cell.Value = dValue1
									Case CommonStatistic.SUM ' Sum
										Cell.Formula = "SUM(" & sAutoText & ")"
									Case CommonStatistic.USS 'Uncorrected sum of squares
										Cell.Formula = "SUMSQ(" & sAutoText & ")"
									Case CommonStatistic.VAR ' Variance
										Cell.Formula = "VAR(" & sAutoText & ")"
									Case CommonStatistic.VARP 'Population Variance
										Cell.Formula = "VARP(" & sAutoText & ")"
								End Select

								If vStatistic.IsInteger Then
									sBuffer &= FormatNumber(Val(Cell.Value), 0) & ControlChars.Tab
								Else
									sBuffer &= FormatNumber(Val(Cell.Value), iDigitsAfterDecimal, tLeadingDigit, tNegativeNumbers, tGroupDigits) & ControlChars.Tab
								End If

							Catch exc As Exception
								If TypeOf Cell.Value Is FarPoint.CalcEngine.CalcError Then
									sBuffer &= Cell.Value.ToString & ControlChars.Tab
								Else
									sBuffer &= "**ERROR**" & ControlChars.Tab
								End If
							End Try
						Next
						sBuffer &= ControlChars.NewLine
					Next

					rtbOutput.SelectedText = sBuffer
					sBuffer = ""

				End If

				With rtbOutput
					.SelectedText = ControlChars.NewLine & ControlChars.NewLine
					.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
					.SelectedText = Me.Text & ControlChars.NewLine
					.SelectedText = ControlChars.Tab & saVariable(0) & " - " & saVariable(1) & ControlChars.NewLine
				End With

				sBuffer = ""
				sBuffer &= localres.GetString("expected.value") & ControlChars.Tab & FormatNumber(dEx, iDigitsAfterDecimal, tLeadingDigit, tNegativeNumbers, tGroupDigits) & ControlChars.NewLine
				sBuffer &= mainres.GetString("test.nb") & ControlChars.Tab & CStr(iRow) & ControlChars.NewLine
				sBuffer &= localres.GetString("median.difference") & ControlChars.Tab & FormatNumber(dMedian, iDigitsAfterDecimal, tLeadingDigit, tNegativeNumbers, tGroupDigits) & ControlChars.NewLine

				' For each pair, dValue1 accumulates the signed rank, sign times rank, and dValue2
				' accumulates the squared rank.
				dValue1 = 0 : dValue2 = 0
				For iCol2 = 0 To iRow - 1
					dValue1 += RankColumn(1)(iCol2) * RankColumn(2)(iCol2)
					dValue2 += RankColumn(2)(iCol2) * RankColumn(2)(iCol2)
				Next
				dMSum = dValue1 / iRow
				sBuffer &= mainres.GetString("test.rank.mean") & ControlChars.Tab & FormatNumber(dMSum, iDigitsAfterDecimal, tLeadingDigit, tNegativeNumbers, tGroupDigits) & ControlChars.NewLine
				dRSum = dValue1
				sBuffer &= mainres.GetString("test.rank.sum") & ControlChars.Tab & FormatNumber(dRSum, iDigitsAfterDecimal, tLeadingDigit, tNegativeNumbers, tGroupDigits) & ControlChars.NewLine
				' The normal approximation divides the signed-rank sum by the square root of the
				' summed squared ranks; for differences 3, -1 and 2 the ranks are 3, 1 and 2, the
				' sum is 3 - 1 + 2 = 4, and Z = 4 / sqrt(14), about 1.07.
				dZ = dValue1 / Math.Sqrt(dValue2)
				sBuffer &= mainres.GetString("test.stat.z") & ControlChars.Tab & FormatNumber(dZ, iDigitsAfterDecimal, tLeadingDigit, tNegativeNumbers, tGroupDigits) & ControlChars.NewLine

				sBuffer &= "Distribution" & ControlChars.Tab & mainres.GetString("test.approx.normal") & ControlChars.NewLine

				sMu = "mu `" & saVariable(0) & "´ - `" & saVariable(1) & "´"

				' The p-value comes from the standard normal CDF: twice the lower tail of -|Z| for
				' two-sided, the upper tail for right-sided, and the lower tail for left-sided; Z
				' = 2.1 two-sided gives about 2 × 0.018 = 0.036.
				Select Case eHypothesis
					Case AlternativeHypothesis.TwoSided
						dP = CDbl(Probability.NormalCDF(-Math.Abs(dZ), 0, 1))
						dP = 2 * dP
						' bCI is true when the p-value exceeds the level; it decides which
						' conclusion text is printed below.
						bCI = dP > dLevel
						sMu &= " <> "
						sError = mainres.GetString("test.mean.different")
					Case AlternativeHypothesis.RightSided
						dP = CDbl(Probability.NormalCDF(-dZ, 0, 1))
						bCI = dP > dLevel
						sMu &= " > "
						sError = mainres.GetString("test.mean.greater")
					Case AlternativeHypothesis.LeftSided
						dP = CDbl(Probability.NormalCDF(dZ, 0, 1))
						bCI = dP > dLevel
						sMu &= " < "
						sError = mainres.GetString("test.mean.less")
				End Select

				sBuffer &= mainres.GetString("test.p-value") & ControlChars.Tab & FormatNumber(dP, iDigitsAfterDecimal, tLeadingDigit, tNegativeNumbers, tGroupDigits) & ControlChars.NewLine
				sBuffer &= mainres.GetString("test.alpha") & ControlChars.Tab & FormatPercent(dLevel, 0) & ControlChars.NewLine

				' The critical value uses the upper alpha/2 quantile for two-sided tests and the
				' upper alpha quantile otherwise; a level of 0.05 gives about 1.96 and 1.645.
				If eHypothesis = AlternativeHypothesis.TwoSided Then
					dZ = CDbl(Probability.NormalInverse(1 - dLevel / 2, 0, 1))
				Else
					dZ = CDbl(Probability.NormalInverse(1 - dLevel, 0, 1))
				End If

				sBuffer &= mainres.GetString("test.critical.z") & ControlChars.Tab & FormatNumber(dZ, iDigitsAfterDecimal, tLeadingDigit, tNegativeNumbers, tGroupDigits) & ControlChars.NewLine

				' sMu now holds the full alternative hypothesis, for example "mu `A´ - `B´ > 1".
				sMu &= dEx.ToString

				sBuffer &= mainres.GetString("test.hypothesis.alternative") & ControlChars.Tab & sMu & ControlChars.NewLine
				If bCI Then
					sBuffer &= "Conclusion" & ControlChars.Tab & mainres.GetString("test.hypothesis.alternative.reject") & ControlChars.NewLine
				Else
					sBuffer &= "Conclusion" & ControlChars.Tab & mainres.GetString("test.hypothesis.alternative.accept") & ControlChars.NewLine
					' The resource text has placeholders: \h takes the hypothesis wording, \0 and
					' \1 take the sample names, and \n becomes a space.
					sError = mainres.GetString("test.comment.3").Replace("\h", sError).Replace("\0", saVariable(0)).Replace("\1", saVariable(1)).Replace("\n", " ")
					sBuffer &= ControlChars.Tab & sError & FormatPercent(dLevel, 0) & mainres.GetString("test.level") & ControlChars.NewLine
					sBuffer &= ControlChars.Tab & mainres.GetString("test.comment.another") & sTitle & "  vs  " & sMu & mainres.GetString("test.comment.another.2") & Val(dLevel).ToString
				End If

				rtbOutput.SelectedText = sBuffer
				sBuffer = ""

			Next

			' The report target is resolved only after every analysis finishes, so an error in any
			' analysis leaves the report unchanged.
			bSheet = Nothing
			rtbOutput.SelectedText = ControlChars.NewLine


			Report = CType(cboWindow.SelectedItem, XData).Data
			' Uses the report window chosen in the combo, or creates a new report when its entry
			' carries no report.
			If Report Is Nothing Then Report = fMainForm.NewReport(False)

			With Report
				If optReportRTF Then
					' Selects all of the built text so the indents apply to the whole block before
					' it is copied as RTF.
					rtbOutput.SelectionStart = 0
					rtbOutput.SelectionLength = Len(rtbOutput.Rtf)
					rtbOutput.SelectionIndent = CShort(567 * .LeftMargin / 10)
					rtbOutput.SelectionRightIndent = CShort(567 * .LeftMargin / 10)
					' The output is appended at the end of the existing report text rather than
					' replacing it.
					.rtfReport.SelectionStart = .rtfReport.TextLength
					.rtfReport.SelectedRtf = rtbOutput.Rtf
				Else
					.rtfReport.SelectionStart = .rtfReport.TextLength
					.rtfReport.SelectedText = rtbOutput.Text
				End If

				' Marks the report as changed.
				.ChangeMade = True
			End With

			If optNotificationNewReport Then PlaySound(gsNotificationNewReport, 1, 3)

			Me.DialogResult = DialogResult.OK

		Catch exc As Exception
			' Any error raised above, including the validation errors raised inside the loop, is
			' shown here and the dialog result becomes Cancel.
			SetMessage(exc)
			Me.DialogResult = DialogResult.Cancel
		Finally
			' Layout is resumed on every path once the book has been suspended, and the dialog
			' closes after both success and failure.
			If SuspendedBook IsNot Nothing Then SuspendedBook.vspBook.ResumeLayout()
			Me.Close()
		End Try

	End Sub

#End Region

End Class
