' Runs a one-sample t-test for each variable listed in the dialog against a hypothesised mean
' typed by the user, and appends a formatted report to a report window, optionally adding an
' error-bar chart and a box-plot chart per variable. cmdOK_Click first validates the inputs. For
' each variable it then copies that column of the active sheet into a scratch SheetView. It
' evaluates spreadsheet formulas in a single scratch cell to get the mean, standard deviation,
' count and any checked descriptive statistics, and gets the p-value and critical t from
' MathProbabilityClass. All text accumulates in an off-screen RichTextBox and is copied into the
' report in one step at the end. The book's spread layout is suspended for the run and resumed in
' Finally, where the dialog also closes on success and on error alike.
Imports GaldaNex.Library
Imports GaldaNex.ChartTools
Imports STAT = GaldaNex.Library.Statistics
Imports FarPoint.CalcEngine
Imports FarPoint.Win.Spread
Imports EntisoftTools2_0
Imports C1.Win.C1Chart

Partial Public Class frmParamTTestOne
	Inherits System.Windows.Forms.Form

#Region " Control Event "

	Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
		Dim iVar As Variable
		Dim MStr As String
		Dim sRange As String
		Dim sHypNull As String
		Dim sHyp As String
		Dim sMMsg As String
		Dim iTail As Object
		Dim iLow As Double
		Dim iHigh As Double

		' An expired license ends the click silently, with no message and the dialog left open.
		If VST.CurrentLicense.Expired Then
			Return
		End If

		' Each failed validation below switches to the relevant tab, focuses the offending
		' control, shows a message, starts ActivateTimer on a control and returns before any
		' output is produced.
		With Me.lstData
			If .Items.Count = 0 Then
				Me.tabOptions.SelectedTab = Me.tabOptions.TabPages(0)
				Me.lstData.Focus()
				MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
				Call ActivateTimer(Me.lstData)
				Return
			End If
		End With

		' The multiplier sets the error-bar width in the stdev and stderr modes and must lie in 0
		' to 999 inclusive.
		If CVal(txtMultiplier.Text) < 0 _
		 Or CVal(txtMultiplier.Text) > 999 Then
			Me.tabOptions.SelectedIndex = Me.tabOptions.TabPages.IndexOf(Me.tbpPlot)
			Me.txtMultiplier.Focus()
			MsgBox(VST.mainres.GetString("value.nonvalid"), MsgBoxStyle.Information)
			Call ActivateTimer(txtMultiplier)
			Return
		End If

		' The significance level must lie in 0 to 1 inclusive; a value such as 1.5 is rejected
		' here before any computation.
		If CVal(Me.txtLevel.Text) < 0 _
		 Or CVal(Me.txtLevel.Text) > 1 Then
			Me.tabOptions.SelectedTab = Me.tbpHypothesis
			Me.lstData.SelectedItem = iVar
			Me.txtLevel.Focus()
			MsgBox(VST.mainres.GetString("value.nonvalid"), MsgBoxStyle.Information)
			Call ActivateTimer(txtLevel)
			Return
		End If

		For Each iVar In Me.lstData.Items
			If iVar.IsEmpty Then
				Me.tabOptions.SelectedTab = Me.tabOptions.TabPages(0)
				Me.lstData.SelectedItem = iVar
				Me.lstData.Focus()
				Call ActivateTimer(Me.lstVariable)
				MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
				Return
			End If
		Next

		' SuspendedBook is declared outside the Try so the Finally block can resume layout; it
		' stays Nothing if the cast below throws.
		Dim SuspendedBook As frmBook = Nothing
		Try
			Windows.Forms.Cursor.Current = Cursors.WaitCursor
			' Off-screen buffer: text inserted through SelectedText takes the SelectionFont set
			' just before it, which is how the bold and regular runs are produced.
			Dim RTBResult As New RichTextBox
			VST.fMainForm.stbMain.Panels("cbtStatusMsg").Text = Me.Text.Trim.ToUpper & " running..."
			' If the active MDI child is not a frmBook, CType throws here and control goes
			' straight to the Catch, which reports the error and cancels.
			SuspendedBook = CType(VST.fMainForm.ActiveMdiChild, frmBook)
			SuspendedBook.vspBook.SuspendLayout()

			' The first entry of the digits combo gives -1, which FormatNumber treats as the
			' regional default number of decimals; entry 3 gives 2 decimals.
			Dim iro As Integer = cboDigitsAfterDecimal.SelectedIndex - 1
			Dim inn As TriState = CType(cboLeadingDigit.SelectedItem, FormatSetting).Constant
			Dim isn As TriState = CType(cboGroupDigits.SelectedItem, FormatSetting).Constant
			Dim pcn As TriState = CType(cboNegativeNumbers.SelectedItem, FormatSetting).Constant

			Dim mpcObj As New EntisoftTools2_0.MathProbabilityClass
			Dim xDaTe As New XDataTest

			With RTBResult
				If cboTabStop.Items.Count > 0 Then
					' Starts the buffer from the file that TabStopConvert derives from the chosen
					' tab stop, so later text is appended after it.
					.LoadFile(GaldaNex.Library.RichText.VST.TabStopConvert(cboTabStop))
				End If
				'application header
				.SelectedText = VST.NEW_BLOCK & vbCrLf
				'set log header
				If VST.optLogVSTHeader Then
					.SelectedText = STAT.SetLogHeader & vbCrLf
				End If
				' analysis name
				.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
				.SelectedText = ">>>>>>>>>>>>>>>>  " & Me.Text.ToUpper & "  <<<<<<<<<<<<<<<<"
				.SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
				.SelectedText = vbCrLf & vbCrLf
				' analysis title
				.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
				If Me.txtTitle.Text <> "" Then
					.SelectedText = mainres.GetString("dialog.title")
					.SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
					.SelectedText = Me.txtTitle.Text & vbCrLf
				End If
				' datafile name
				.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
				.SelectedText = mainres.GetString("dialog.databook")
				.SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
				.SelectedText = CType(VST.fMainForm.ActiveMdiChild, frmBook).FileName & vbCrLf
				' activesheet name
				.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
				.SelectedText = mainres.GetString("dialog.activesheet")
				.SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
				.SelectedText = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.SheetName & vbCrLf
				' variables
				.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
				.SelectedText = mainres.GetString("dialog.variable.selected") & vbCrLf
				.SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
				MStr = ""
				For Each iVar In Me.lstData.Items
					MStr = MStr & vbTab & iVar.ColumnLabel & vbCrLf
				Next
				.SelectedText = MStr
				MStr = ""
			End With
			''''''''''
			Dim dSig As Double = CVal(Me.txtLevel.Text)
			Dim iRes As Double
			Dim iCSS As Double
			Dim iMean As Double
			Dim iStd As Double
			Dim iCount1 As Integer
			Dim iHyp As Double
			Dim iMSD As Double
			Dim bIsReject As Boolean
			Dim sCfLevel As String
			Dim dCriticalT As Double

			''''''''''''''''''''''''''''''''''''''''''''''
			' Determine test statistics
			With xDaTe
				.Mean = CVal(Me.txtMean.Text)
				' One-sided alternatives use one tail and two-sided uses two; iTail is passed
				' unchanged to both tCDF and tInverse.
				If Me.rdbHypLeftSided.Checked Then
					.Hypothesis = STAT.AlternativeHypothesis.LeftSided
					iTail = 1
				ElseIf Me.rdbHypRightSided.Checked Then
					.Hypothesis = STAT.AlternativeHypothesis.RightSided
					iTail = 1
				ElseIf Me.rdbHypTwoSided.Checked Then
					.Hypothesis = STAT.AlternativeHypothesis.TwoSided
					iTail = 2
				End If
			End With
			''''''''''''''''''''''''''''''''''''''''''''''
			' Process each variable selected
			Dim fs As FarPoint.Win.Spread.SheetView = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
			For Each iVar In Me.lstData.Items
				Dim wrkSheet As FarPoint.Win.Spread.SheetView = New FarPoint.Win.Spread.SheetView
				' The scratch sheet gets as many rows as the source sheet's last non-empty data
				' row plus one, and 10 columns so that column index 9 can hold the scratch cell.
				wrkSheet.RowCount = fs.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
				wrkSheet.ColumnCount = 10
				' Cell (0,9) is the single calculation cell: each statistic is obtained by
				' assigning a formula over column A and reading back Value.
				Dim cellWrkSheet As Cell = wrkSheet.Cells(0, 9)

				' With a level of 0.05 this gives "95%" followed by the localised
				' confidence-interval suffix.
				sCfLevel = FormatPercent((1 - dSig), 0) & VST.mainres.GetString("test.ci")
				' Copies the selected variable's column from the source sheet into column 0 of the
				' scratch sheet, so all formulas below refer to column A only.
				wrkSheet.SetClip(-1, 0, -1, 1, _
												  fs.GetClipValue(0, _
												  iVar.ColumnIndex, _
												  fs.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1, 1))

				' Compute test statistics
				wrkSheet.RowCount = wrkSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
				' Builds an address such as "A1:A17" once the row count has been trimmed to the
				' last non-empty cell of this variable.
				sRange = wrkSheet.GetColumnAutoText(0) & "1:" & wrkSheet.GetColumnAutoText(0) & wrkSheet.RowCount.ToString
				' Mean
				cellWrkSheet.Formula = "AVERAGE(" & sRange & ")"
				iMean = Val(cellWrkSheet.Value)
				' Std deviation
				cellWrkSheet.Formula = "STDEV(" & sRange & ")"
				iStd = Val(cellWrkSheet.Value)
				' Count number of missing values
				cellWrkSheet.Formula = "COUNTBLANK(" & sRange & ")"
				' The sample size is rows minus blanks: 20 rows with 3 blank cells gives n = 17,
				' which is later used for the degrees of freedom and the square roots.
				iCount1 = wrkSheet.RowCount - CInt(Val(cellWrkSheet.Value))

				''''''''''''''''''''''''''''''
				'' Report
				MStr = "" 'clear

				With RTBResult

					.SelectedText = vbCrLf & vbCrLf & Me.Text.Trim() & VST.mainres.GetString("out.for")
					.SelectedText = iVar.ColumnLabel & " "
					.SelectedText = New String("-", 80) & vbCrLf
					' The backtick and acute accent delimit the column label in the
					' null-hypothesis text, which is reused in the conclusion.
					sHypNull = "mu " & "`" & iVar.ColumnLabel & "´ = " & xDaTe.Mean.ToString
					.SelectedText = _
								 VST.mainres.GetString("test.hypothesis.null") _
								 & sHypNull
				End With

				''''''''''''''''''''''''''''''
				'' Report common statistics
				If lstStatistic.CheckedItems.Count > 0 Then
					MStr = ""
					With RTBResult
						.SelectedText = vbCrLf
						.SelectedText = vbCrLf
						.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
						.SelectedText = VST.mainres.GetString("test.stat") & vbCrLf
						.SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
						.SelectedText = vbTab & iVar.ColumnLabel & vbCrLf
					End With
					' Each statistic has its own Try, so an error in one (for example MODE with no
					' repeated value) adds an error line and the remaining statistics still run.
					For Each varStat As Statistic In lstStatistic.CheckedItems
						Try
							Select Case varStat.Name
								Case CommonStatistic.CSS
									cellWrkSheet.Formula = "DEVSQ(" & sRange & ")"
								' Coefficient of variation is stdev divided by mean, times 100:
								' stdev 2 and mean 4 give 50.
								Case CommonStatistic.CV
									cellWrkSheet.Formula = "STDEV(" & sRange & ")"
									iCSS = Val(cellWrkSheet.Value)
									cellWrkSheet.Formula = "AVERAGE(" & sRange & ")"
									iCSS /= Val(cellWrkSheet.Value)
									iCSS *= 100.0
									' The formula is cleared before Value is assigned so the cell
									' keeps the computed number, and the common formatting line
									' below reads it like any formula result.
									cellWrkSheet.Formula = ""
									cellWrkSheet.Value = iCSS
								Case CommonStatistic.GMEAN
									cellWrkSheet.Formula = "GEOMEAN(" & sRange & ")"
								Case CommonStatistic.HMEAN
									cellWrkSheet.Formula = "HARMEAN(" & sRange & ")"
								Case CommonStatistic.KURT
									cellWrkSheet.Formula = "KURT(" & sRange & ")"
								Case CommonStatistic.MAX
									cellWrkSheet.Formula = "MAX(" & sRange & ")"
								Case CommonStatistic.MEAN
									cellWrkSheet.Formula = "AVERAGE(" & sRange & ")"
								Case CommonStatistic.MEDIAN
									cellWrkSheet.Formula = "MEDIAN(" & sRange & ")"
								Case CommonStatistic.MIN
									cellWrkSheet.Formula = "MIN(" & sRange & ")"
								Case CommonStatistic.MODE
									cellWrkSheet.Formula = "MODE(" & sRange & ")"
								' N counts non-blank rows (rows minus blanks), NMISS counts
								' blanks, and NOBS is the total row count of the trimmed range.
								Case CommonStatistic.N
									cellWrkSheet.Formula = "COUNTBLANK(" & sRange & ")"
									iCSS = wrkSheet.RowCount - CInt(Val(cellWrkSheet.Value))
									cellWrkSheet.Formula = ""
									cellWrkSheet.Value = iCSS
								Case CommonStatistic.NMISS
									cellWrkSheet.Formula = "COUNTBLANK(" & sRange & ")"
								Case CommonStatistic.NOBS
									cellWrkSheet.Formula = ""
									cellWrkSheet.Value = Val(wrkSheet.RowCount)
								Case CommonStatistic.P1
									cellWrkSheet.Formula = "PERCENTILE(" & sRange & ",0.01)"
								Case CommonStatistic.P10
									cellWrkSheet.Formula = "PERCENTILE(" & sRange & ",0.1)"
								Case CommonStatistic.P5
									cellWrkSheet.Formula = "PERCENTILE(" & sRange & ",0.05)"
								Case CommonStatistic.P90
									cellWrkSheet.Formula = "PERCENTILE(" & sRange & ",0.90)"
								Case CommonStatistic.P95
									cellWrkSheet.Formula = "PERCENTILE(" & sRange & ",0.95)"
								Case CommonStatistic.P99
									cellWrkSheet.Formula = "PERCENTILE(" & sRange & ",0.99)"
								Case CommonStatistic.Q1
									cellWrkSheet.Formula = "QUARTILE(" & sRange & ",1)"
								Case CommonStatistic.Q3
									cellWrkSheet.Formula = "QUARTILE(" & sRange & ",3)"
								' Range is MAX minus MIN, computed in two evaluations of the same
								' cell and then stored as a plain value.
								Case CommonStatistic.RANGE
									cellWrkSheet.Formula = "MAX(" & sRange & ")"
									iCSS = Val(cellWrkSheet.Value)
									cellWrkSheet.Formula = "MIN(" & sRange & ")"
									iCSS -= Val(cellWrkSheet.Value)
									cellWrkSheet.Formula = ""
									cellWrkSheet.Value = iCSS
								Case CommonStatistic.SKEW
									cellWrkSheet.Formula = "SKEW(" & sRange & ")"
								Case CommonStatistic.STDDEV
									cellWrkSheet.Formula = "STDEV(" & sRange & ")"
								Case CommonStatistic.STDDEVP
									cellWrkSheet.Formula = "STDEVP(" & sRange & ")"
								' SUM divided by AVERAGE yields the count of numeric values, so
								' the result is stdev over the square root of n: values 2, 4, 6
								' give sum 12, average 4, n 3, stdev 2, and 2/sqrt(3) ≈ 1.155.
								Case CommonStatistic.STDERR
									cellWrkSheet.Formula = "SUM(" & sRange & ")"
									iCSS = Val(cellWrkSheet.Value)
									cellWrkSheet.Formula = "AVERAGE(" & sRange & ")"
									iCSS /= Val(cellWrkSheet.Value)
									cellWrkSheet.Formula = "STDEV(" & sRange & ")"
									iCSS = Val(cellWrkSheet.Value) _
													/ Math.Sqrt(iCSS)
									cellWrkSheet.Formula = ""
									cellWrkSheet.Value = iCSS
								Case CommonStatistic.SUM
									cellWrkSheet.Formula = "SUM(" & sRange & ")"
								Case CommonStatistic.USS
									cellWrkSheet.Formula = "SUMSQ(" & sRange & ")"
								Case CommonStatistic.VAR
									cellWrkSheet.Formula = "VAR(" & sRange & ")"
								Case CommonStatistic.VARP
									cellWrkSheet.Formula = "VARP(" & sRange & ")"

							End Select
							' Statistics flagged IsInteger are printed with no decimals; all
							' others use the four format settings read from the combos.
							MStr = MStr _
										 & varStat.Text & vbTab _
										 & IIf(varStat.IsInteger,
													 FormatNumber(Val(cellWrkSheet.Value), 0) & vbCrLf,
													 FormatNumber(Val(cellWrkSheet.Value), iro, inn, pcn, isn) & vbCrLf).ToString
						Catch exc As Exception
							' A formula that fails inside the calc engine leaves a CalcError in
							' Value, whose text is printed in place of the number.
							If TypeOf cellWrkSheet.Value Is CalcError Then
								MStr = MStr & CType(cellWrkSheet.Value, CalcError).ToString & vbCrLf
							Else
								MStr = MStr & "**ERROR**" & vbCrLf
							End If
						End Try
					Next
					MStr = MStr & vbCrLf
					RTBResult.SelectedText = MStr
					MStr = ""
				End If
				With RTBResult
					.SelectedText = vbCrLf & vbCrLf
					.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
					.SelectedText = Me.Text & vbCrLf
					.SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
				End With
				MStr = ""
				MStr = MStr & vbTab & iVar.ColumnLabel & vbCrLf
				MStr = MStr & localres.GetString("value.expected") _
										& vbTab & FormatNumber(xDaTe.Mean, iro, inn, pcn, isn) & vbCrLf
				' Degrees of freedom are n - 1; with n = 17 this prints 16.
				MStr = MStr & VST.mainres.GetString("test.df") & vbTab & iCount1 - 1 & vbCrLf

				' t statistic
				iMSD = (iMean - xDaTe.Mean) / (iStd / Math.Sqrt(iCount1))

				MStr = MStr & VST.mainres.GetString("test.stat.t") _
										& vbTab & FormatNumber(iMSD, iro, inn, pcn, isn) & vbCrLf

				' Compute P(Th > CriticalT)
				iHyp = mpcObj.tCDF(iMSD, iCount1 - 1, iTail)
				' When the statistic points against the one-sided alternative, such as t = -1.5
				' for a right-sided test, the probability is replaced by its complement.
				If xDaTe.Hypothesis = STAT.AlternativeHypothesis.RightSided And iMSD < 0 _
				  Or xDaTe.Hypothesis = STAT.AlternativeHypothesis.LeftSided And iMSD > 0 Then
					iHyp = 1 - iHyp
				End If

				' All three alternatives use the same comparison of the computed probability with
				' the significance level to set bIsReject, which selects the conclusion text
				' below.
				Select Case xDaTe.Hypothesis
					Case STAT.AlternativeHypothesis.TwoSided
						bIsReject = iHyp > dSig
					Case STAT.AlternativeHypothesis.RightSided
						bIsReject = iHyp > dSig
					Case STAT.AlternativeHypothesis.LeftSided
						bIsReject = iHyp > dSig
				End Select
				' P-value
				MStr = MStr & VST.mainres.GetString("test.p-value") _
										& vbTab & FormatNumber(iHyp, iro, inn, pcn, isn) & vbCrLf
				' significance level
				MStr = MStr & VST.mainres.GetString("test.alpha") _
										& vbTab & FormatPercent(dSig, 0) & vbCrLf
				' critical T
				dCriticalT = mpcObj.tInverse(dSig, iCount1 - 1, iTail)
				MStr = MStr & VST.mainres.GetString("test.critical.t") _
										& vbTab & FormatNumber(dCriticalT, iro, inn, pcn, isn) & vbCrLf

				' "equal" graphing item
				iHyp = mpcObj.tInverse(dSig, iCount1 - 1, iTail)

				' alternative hypothesis
				sHyp = "mu " & iVar.ColumnLabel
				' Bounds are mean ± sd · t / sqrt(n); a right-sided test reports only the lower
				' bound and a left-sided test only the upper, printing NA for the other.
				Select Case xDaTe.Hypothesis
					Case STAT.AlternativeHypothesis.TwoSided
						iLow = iMean - iStd * iHyp / Math.Sqrt(iCount1)
						MStr = MStr & VST.mainres.GetString("test.lower") & sCfLevel _
												& vbTab & FormatNumber(iLow, iro, inn, pcn, isn) & vbCrLf
						iHigh = iMean + iStd * iHyp / Math.Sqrt(iCount1)
						MStr = MStr & VST.mainres.GetString("test.upper") & sCfLevel _
																& vbTab & FormatNumber(iHigh, iro, inn, pcn, isn) & vbCrLf
						sHyp &= " <> "
						sMMsg = VST.mainres.GetString("test.mean.different")
					Case STAT.AlternativeHypothesis.RightSided
						iLow = iMean - iStd * iHyp / Math.Sqrt(iCount1)
						MStr = MStr & VST.mainres.GetString("test.lower") & sCfLevel _
																& vbTab & FormatNumber(iLow, iro, inn, pcn, isn) & vbCrLf
						MStr = MStr & VST.mainres.GetString("test.upper") & sCfLevel _
																& vbTab & "NA" & vbCrLf
						sHyp &= " > "
						sMMsg = VST.mainres.GetString("test.mean.greater")
					Case STAT.AlternativeHypothesis.LeftSided
						MStr = MStr & VST.mainres.GetString("test.lower") & sCfLevel _
																& vbTab & "NA" & vbCrLf
						iHigh = iMean + iStd * iHyp / Math.Sqrt(iCount1)
						MStr = MStr & VST.mainres.GetString("test.upper") & sCfLevel _
																& vbTab & FormatNumber(iHigh, iro, inn, pcn, isn) & vbCrLf
						sHyp &= " < "
						sMMsg = VST.mainres.GetString("test.mean.less")
				End Select
				sHyp &= xDaTe.Mean.ToString
				MStr = MStr & VST.mainres.GetString("test.hypothesis.alternative") _
										& vbTab & sHyp & vbCrLf

				' Conclusion
				If bIsReject Then
					MStr = MStr & VST.mainres.GetString("test.conclusion.reject") & vbCrLf
				Else
					MStr = MStr & VST.mainres.GetString("test.conclusion.accept") & vbCrLf
					' VB strings have no escape sequences, so "\h", "\0" and "\n" are literal
					' markers in the resource text, replaced by the direction message, the column
					' label and a space.
					sMMsg = localres.GetString("test.comment").Replace("\h", sMMsg) _
									.Replace("\0", iVar.ColumnLabel).Replace("\n", " ")
					MStr = MStr & vbTab & sMMsg & FormatPercent(dSig, 0) _
											& VST.mainres.GetString("test.level") & vbCrLf
					MStr = MStr & vbTab & VST.mainres.GetString("test.comment.another") _
									 & sHypNull & "  vs  " & sHyp _
									 & VST.mainres.GetString("test.comment.another.2") & Val(dSig).ToString
				End If
				RTBResult.SelectedText = MStr
				MStr = ""

				''''''''''''''''''''''''''''
				' Draw graph
				If Me.chkErrorBar.Checked Then
					'graph the error bar
					Dim frmEB As frmChart = VST.fMainForm.NewChart("", False)
					Dim iPointCount As Integer = 1
					' With fewer than 2 valid values and the irrelevant option checked, the error
					' bar is drawn with no points.
					If iCount1 < 2 And chkIrrelevant.Checked Then
						iPointCount = 0
					End If
					' The selected mean option's Data is cast to AutoError and decides below
					' whether the bar spans a confidence interval, a multiple of the stdev or a
					' multiple of the standard error.
					Dim iEB As New ChartTools.ErrorBar(CType(CType(Me.cboMeanOption.SelectedItem, XData).Data, ChartTools.AutoError))
					With iEB
						.Level = CVal(Me.txtLevel.Text)
						.Multiple = CVal(Me.txtMultiplier.Text)
						.XAxisTitle = ""
						.YAxisTitle = iVar.ColumnLabel
						.PointCount = iPointCount
						.SerieCount = 3
						.ShowLines = chkShowLines.Checked
						' An orientation whose Data is 0 draws the chart inverted; the box plot
						' below uses the same rule.
						.Inverted = (CInt(CType(Me.cboOrientation.SelectedItem, XData).Data) = 0)
					End With
					InitializeErrorBar(frmEB.chtChart, iEB)

					'' load the chart
					ReDim ChartValues(2)
					For sr As Integer = 0 To 2
						ReDim ChartValues(sr)(0)
					Next
					ChartValues(1)(0) = iMean
					Select Case CInt(CType(Me.cboMeanOption.SelectedItem, XData).Data)
						Case ChartTools.AutoError.ci
							' Confidence half-width is critical t · sd / sqrt(n); t 2.131, sd 0.4
							' and n 16 give about 0.213 on each side of the mean.
							iRes = mpcObj.tInverse(dSig, iCount1 - 1, iTail) * iStd / Math.Sqrt(iCount1)
							ChartValues(0)(0) = iMean - iRes
							ChartValues(2)(0) = iMean + iRes
						Case ChartTools.AutoError.stdev
							iRes = iStd * CVal(Me.txtMultiplier.Text)
							ChartValues(0)(0) = iMean - iRes
							ChartValues(2)(0) = iMean + iRes
						Case ChartTools.AutoError.stderr
							iRes = iStd / Math.Sqrt(iCount1) * CVal(Me.txtMultiplier.Text)
							ChartValues(0)(0) = iMean - iRes
							ChartValues(2)(0) = iMean + iRes
					End Select
					' InitializeErrorBar must run before LoadErrorBar because the loader fills the
					' chart the initializer configured for SerieCount 3 and PointCount.
					LoadErrorBar(frmEB.chtChart, ChartValues, iEB)

					frmEB.SetChange(True)
					ChartList.Items.Add(frmEB)
				End If

				If Me.chkBoxplot.Checked Then
					Dim frmBx As frmChart = VST.fMainForm.NewChart("", False)
					Dim iPointCount As Integer = 1
					If iCount1 < 1 And chkIrrelevant.Checked Then
						iPointCount = 0
					End If
					'graph the boxplot
					Dim bpt As New ChartTools.BoxPlot
					With bpt
						.XAxisTitle = ""
						.YAxisTitle = iVar.ColumnLabel
						.ChartTitle = VST.mainres.GetString("chart.title.boxplot") & iVar.ColumnLabel
						.PointCount = iPointCount
						.SerieCount = 6
						.Inverted = (CInt(CType(Me.cboOrientation.SelectedItem, XData).Data) = 0)
					End With
					InitializeBoxPlot(frmBx.chtChart, bpt)

					'' load the chart
					ReDim ChartValues(5)
					For sr As Integer = 0 To 5
						ReDim ChartValues(sr)(0)
					Next
					cellWrkSheet.Formula = "QUARTILE(" & sRange & ",1)"
					ChartValues(3)(0) = CDbl(cellWrkSheet.Value)
					cellWrkSheet.Formula = "QUARTILE(" & sRange & ",3)"
					ChartValues(4)(0) = CDbl(cellWrkSheet.Value)
					cellWrkSheet.Formula = "MEDIAN(" & sRange & ")"
					ChartValues(2)(0) = CDbl(cellWrkSheet.Value)
					cellWrkSheet.Formula = "AVERAGE(" & sRange & ")"
					ChartValues(5)(0) = CDbl(cellWrkSheet.Value)
					cellWrkSheet.Formula = "MAX(" & sRange & ")"
					' Whiskers stop at 1.5 interquartile ranges: Q1 10, Q3 20, max 40 gives an
					' upper whisker of min(40, 35) = 35, while min 12 gives a lower whisker of
					' max(12, -5) = 12.
					ChartValues(1)(0) = Math.Min(CDbl(cellWrkSheet.Value), ChartValues(4)(0) + 1.5 * (ChartValues(4)(0) - ChartValues(3)(0)))
					cellWrkSheet.Formula = "MIN(" & sRange & ")"
					ChartValues(0)(0) = Math.Max(CDbl(cellWrkSheet.Value), ChartValues(3)(0) - 1.5 * (ChartValues(4)(0) - ChartValues(3)(0)))
					' Each finished chart form is flagged as changed and added to ChartList, one
					' per checked chart type per variable.
					LoadBoxPlot(frmBx.chtChart, ChartValues, bpt)

					frmBx.SetChange(True)
					ChartList.Items.Add(frmBx)
				End If
			Next
			fs = Nothing

			RTBResult.SelectedText = vbCrLf

			'' report the output in the msgbox
			Me.Report = CType(CType(Me.cboWindow.SelectedItem, XData).Data, frmReport)

			' A window item whose Data is Nothing means a new report window is created instead of
			' appending to an existing one.
			If Me.Report Is Nothing Then
				' Get new report window
				Me.Report = VST.fMainForm.NewReport(False)
			End If

			With Me.Report
				If VST.optReportRTF Then
					' Selecting the whole buffer makes the indents apply to every paragraph; both
					' indents are computed from LeftMargin, and 567 · 20 / 10 gives 1134.
					RTBResult.SelectionStart = 0
					RTBResult.SelectionLength = Len(RTBResult.Rtf)
					RTBResult.SelectionIndent = CShort(567 * .LeftMargin / 10)
					RTBResult.SelectionRightIndent = CShort(567 * .LeftMargin / 10)
					' Moving the caret to the end makes the new block append after existing report
					' content rather than replace it.
					.rtfReport.SelectionStart = .rtfReport.TextLength
					.rtfReport.SelectedRtf = RTBResult.Rtf
				Else
					.rtfReport.SelectionStart = .rtfReport.TextLength
					.rtfReport.SelectedText = RTBResult.Text
				End If
				' Marks the report as modified.
				.ChangeMade = True
			End With

			If VST.optNotificationNewReport Then
				PlaySound(VST.gsNotificationNewReport, 1, 3)
			End If
			' set dialog result
			Me.DialogResult = Windows.Forms.DialogResult.OK
		Catch ex As Exception
			' Any exception in the run is shown through SetMessage and the dialog result becomes
			' Cancel.
			SetMessage(ex)
			Me.DialogResult = Windows.Forms.DialogResult.Cancel
		Finally
			' Resumes the book's layout whether the run succeeded or failed, then closes the
			' dialog in both cases.
			If SuspendedBook IsNot Nothing Then SuspendedBook.vspBook.ResumeLayout()
			Me.Close()
		End Try
	End Sub

#End Region

End Class
