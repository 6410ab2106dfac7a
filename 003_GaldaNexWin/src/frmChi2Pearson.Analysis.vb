' Runs a Pearson chi-square test of independence for each pairing of a row-category variable with
' a column-category variable chosen in the dialog, reading raw category values from the active
' sheet of the active book window. The OK handler first validates the two variable lists and the
' significance level. It then builds all output in a temporary RichTextBox: a header, then for
' each pair a count table with margin totals, the chi-square statistic with optional continuity
' correction, optional detail tables and association measures, the p-value, the critical value and
' a conclusion. The finished text is appended to the report window picked in cboWindow, or to a
' new one, and the dialog closes whether the run succeeds or throws.
Partial Public Class frmChi2Pearson
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Output collects in rtfReport and is copied to the report window in one step after every pair
	''' is done, so an exception partway through leaves the target report unchanged.
	''' </summary>
	Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
		
		' With an expired license the click does nothing; the dialog stays open and shows no
		' message.
		If VST.CurrentLicense.Expired Then Exit Sub
		
		Dim vsp As FarPoint.Win.Spread.SheetView = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
		
		' Each failing check shows its tab, focuses the offending control, starts the highlight
		' timer and shows a message, then exits before any sheet data is read.
		If lstRowCategoryList.Items.Count = 0 Then
			tabOptions.SelectedTab = tabOptions.TabPages.Item(0)
			lstRowCategoryList.Focus()
			STAT.ActivateTimer(lstRowCategoryList)
			MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
			Exit Sub
			
		ElseIf lstColumnCategoryList.Items.Count = 0 Then 
			tabOptions.SelectedTab = tabOptions.TabPages.Item(0)
			lstColumnCategoryList.Focus()
			STAT.ActivateTimer(lstColumnCategoryList)
			MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
			Exit Sub
			
		ElseIf STAT.CVal(txtLevel.Text) < 0 Or STAT.CVal(txtLevel.Text) > 1 Then 
			tabOptions.SelectedTab = tbpData
			txtLevel.Focus()
			txtLevel.SelectAll()
			STAT.ActivateTimer(txtLevel, Nothing)
			MsgBox(VST.mainres.GetString("value.nonvalid"), MsgBoxStyle.Information)
			Exit Sub
			
		End If
		
		Dim objVariable As Variable
		' A selected variable reported as empty stops the run and is selected in its list so the
		' user can see which one it is.
		For Each objVariable In lstRowCategoryList.Items
			If objVariable.IsEmpty Then
				tabOptions.SelectedTab = tabOptions.TabPages.Item(0)
				lstRowCategoryList.SelectedItem = objVariable
				STAT.ActivateTimer(lstRowCategoryList)
				MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
				Exit Sub
			End If
		Next
		For Each objVariable In lstColumnCategoryList.Items
			If objVariable.IsEmpty Then
				tabOptions.SelectedTab = tabOptions.TabPages.Item(0)
				lstColumnCategoryList.SelectedItem = objVariable
				STAT.ActivateTimer(lstColumnCategoryList)
				MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
				Exit Sub
			End If
		Next objVariable
		
		Dim book As frmBook = CType(VST.fMainForm.ActiveMdiChild, frmBook)
		Dim rtfReport As New RichTextBox
		
		Try
			
			Cursor.Current = Cursors.WaitCursor
			' The status bar shows the dialog's caption followed by "running..." while the tests
			' run.
			VST.fMainForm.stbMain.Panels("cbtStatusMsg").Text = Me.Text.Trim.ToUpper & " running..."
			' Layout is suspended here and resumed in the Finally block, so it is resumed even
			' when the run fails.
			book.vspBook.SuspendLayout()
			
			Dim levels() As String, levels_Column() As String, matrix()() As Integer
			Dim strTitle As String, strTmp As String
			Dim obs As Double, diff As Double, p As Double, seuil As Double
			
			' The first digits entry maps to -1, which makes FormatNumber use the regional default
			' number of decimals; later entries give 0, 1, 2 and so on.
			Dim Res_Decimal As Integer = cboDigitsAfterDecimal.SelectedIndex - 1
			
			Dim Arg_LeadingDigit As TriState = CType(Me.cboLeadingDigit.SelectedItem, FormatSetting).Constant
			Dim Arg_GroupDigits As TriState = CType(Me.cboGroupDigits.SelectedItem, FormatSetting).Constant
			Dim Arg_Negative As TriState = CType(Me.cboNegativeNumbers.SelectedItem, FormatSetting).Constant
			
			' Used near the end of each pair's section for the p-value and the critical value.
			Dim myMath As New EntisoftTools2_0.MathProbabilityClass
			seuil = STAT.CVal(txtLevel.Text)
			
			With rtfReport
				
				' When tab stops are defined, the converted tab-stop document is loaded first so
				' the tab-separated tables below line up.
				If cboTabStop.Items.Count > 0 Then .LoadFile(GaldaNex.Library.RichText.VST.TabStopConvert(cboTabStop))
				
				.SelectedText = "¤" & vbCrLf
                   If VST.optLogVSTHeader Then .SelectedText = STAT.SetLogHeader & ControlChars.NewLine
                   .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                   .SelectedText = ">>>>>>>>>>>>>>>>  " & Me.Text.ToUpper & "  <<<<<<<<<<<<<<<<"
                   .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                   .SelectedText = ControlChars.NewLine & ControlChars.NewLine
                   .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                   If txtTitle.Text <> "" Then
                       .SelectedText = VST.mainres.GetString("dialog.title")
                       .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                       .SelectedText = txtTitle.Text & ControlChars.NewLine
                   End If
                   .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                   .SelectedText = VST.mainres.GetString("dialog.databook")
                   .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                   .SelectedText = CType(VST.fMainForm.ActiveMdiChild, frmBook).FileName & ControlChars.NewLine
                   .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                   .SelectedText = VST.mainres.GetString("dialog.activesheet")
                   .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
				.SelectedText = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.SheetName & ControlChars.NewLine
				
				.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
				.SelectedText = VST.mainres.GetString("dialog.variable.selected") & ControlChars.NewLine
				.SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
				
				strTitle = ""
				' The header lists row variables indented one tab and column variables two tabs,
				' so the two groups can be told apart.
				For Each objVariable In lstRowCategoryList.Items
                       strTitle &= ControlChars.Tab & objVariable.ColumnLabel & ControlChars.NewLine
				Next objVariable
				
				For Each objVariable_Column As Variable In lstColumnCategoryList.Items
					strTitle &= ControlChars.Tab & ControlChars.Tab & objVariable_Column.ColumnLabel & ControlChars.NewLine
				Next objVariable_Column
				
				.SelectedText = strTitle
				strTitle = ""
				
			End With
			
			Dim i As Integer, j As Integer
			Dim ColIndex_Line As Integer, ColIndex_Column As Integer
			Dim IndexLine As Integer, IndexColumn As Integer
			Dim PosLine As Integer, PosColumn As Integer
			
			Dim vspOrigin As FarPoint.Win.Spread.SheetView = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
			
			' LastRow is a row count, one past the last row holding data; if the last data row has
			' index 99, rows 0 to 99 are scanned.
			Dim LastRow As Integer = vspOrigin.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
			
			Dim Variable_Line As Variable, Variable_Column As Variable
			
			' Every row variable is paired with every column variable. With 2 row and 3 column
			' variables, six separate tests are written.
			For Each Variable_Line In lstRowCategoryList.Items
				
				ColIndex_Line = Variable_Line.ColumnIndex
				levels = Variable_Line.Levels
				IndexLine = levels.Length
				
				For Each Variable_Column In lstColumnCategoryList.Items
					
					ColIndex_Column = Variable_Column.ColumnIndex
					levels_Column = Variable_Column.Levels
					IndexColumn = levels_Column.Length
					
					' The matrix gets one extra row and column for totals; with 3 row levels and 2
					' column levels it is 4 by 3. It is reallocated for each pair, so counts start
					' at zero.
					ReDim matrix(IndexLine)
					For i = 0 To IndexLine : ReDim matrix(i)(IndexColumn) : Next
					
					strTitle = ""
					' The null-hypothesis text is written once per pair, at the top of its
					' section.
					strTmp = VST.mainres.GetString("test.hypothesis.null.text.4")
					
					With rtfReport
						.SelectedText = ControlChars.NewLine & ControlChars.NewLine & Me.Text.Trim & VST.mainres.GetString("out.for")
						.SelectedText = Variable_Line.ColumnLabel & " vs " & Variable_Column.ColumnLabel
						.SelectedText = New String("-"c, 80) & ControlChars.NewLine
						.SelectedText = VST.mainres.GetString("test.hypothesis.null") & strTmp
					End With
					
					For i = 0 To LastRow - 1
						
						' Sheet values are matched to levels by their string form. A row whose
						' value matches no level in either variable (a blank cell, for example) is
						' left out of the table and of N.
						PosLine = Array.IndexOf(levels, CStr(vspOrigin.GetValue(i, ColIndex_Line)))
						PosColumn = Array.IndexOf(levels_Column, CStr(vspOrigin.GetValue(i, ColIndex_Column)))
						
						If Not (PosLine = -1) And Not (PosColumn = -1) Then
							matrix(PosLine)(PosColumn) = matrix(PosLine)(PosColumn) + 1
						End If
						
					Next
					
					' Row totals go in the last column, column totals in the last row, and N in
					' the corner cell. For counts {{3,1},{2,4}} the row totals are 4 and 6, the
					' column totals 5 and 5, and N is 10.
					For i = 0 To IndexLine - 1
						For j = 0 To IndexColumn - 1
							matrix(i)(IndexColumn) = matrix(i)(IndexColumn) + matrix(i)(j)
							matrix(IndexLine)(j) = matrix(IndexLine)(j) + matrix(i)(j)
							matrix(IndexLine)(IndexColumn) = matrix(IndexLine)(IndexColumn) + matrix(i)(j)
						Next
					Next
					
					' A zero row total would make the expected count zero and divide by zero
					' below. The pair is reported as an error instead and the loop moves to the
					' next column variable.
					For i = 0 To IndexLine - 1
						
						If matrix(i)(IndexColumn) = 0 Then
							
							strTitle = vbCrLf & New String("*"c, 15) & " ERROR " & New String("*"c, 15) & vbCrLf
                               strTitle &= VST.mainres.GetString("crosstab.nul.total") & ControlChars.NewLine
							strTitle &= "Variable: " & Variable_Line.ColumnLabel & ControlChars.NewLine
							strTitle &= VST.mainres.GetString("out.level") & levels(i)
							
							rtfReport.SelectedText = strTitle & vbCrLf & vbCrLf
							strTitle = ""
							
							GoTo l_continue
							
						End If 'matrix(i)(IndexColumn) = 0
					Next i
					
					' The same guard for an empty column level; the error names the column
					' variable and its level.
					For j = 0 To IndexColumn - 1
						
						If matrix(IndexLine)(j) = 0 Then
							
							strTitle = vbCrLf & New String("*"c, 15) & " ERROR " & New String("*"c, 15) & vbCrLf
                               strTitle &= VST.mainres.GetString("crosstab.nul.total") & ControlChars.NewLine
							strTitle &= "Variable: " & Variable_Column.ColumnLabel & ControlChars.NewLine
							strTitle &= VST.mainres.GetString("out.level") & levels_Column(j)
							
							rtfReport.SelectedText = strTitle & ControlChars.NewLine & ControlChars.NewLine
							strTitle = ""
							
							GoTo l_continue
							
						End If 'matrix(IndexLine)(j) = 0
					Next j
					
					obs = 0
					
					' With the correction, 0.5 is taken off each |O - E| before squaring. For O =
					' 12 and E = 10 this gives 1.5, and the cell adds 2.25 / 10 = 0.225 to the
					' statistic.
					If chkCorrection.Checked = True Then
						
						For i = 0 To IndexLine - 1
							For j = 0 To IndexColumn - 1
								
								diff = Math.Abs(Math.Abs(matrix(i)(j) - CDbl(matrix(i)(IndexColumn)) * matrix(IndexLine)(j) / matrix(IndexLine)(IndexColumn)) - 0.5)
								obs += (diff * diff) / (CDbl(matrix(i)(IndexColumn)) * matrix(IndexLine)(j) / matrix(IndexLine)(IndexColumn))
								
							Next
						Next
						
					Else
						
						For i = 0 To IndexLine - 1
							For j = 0 To IndexColumn - 1
								
								' Expected count E = row total * column total / N. For
								' example, a row total of 20, a column total of 30 and N = 60
								' give E = 10. Both totals are Integer; their product is
								' computed in Double, so large totals do not overflow.
								diff = matrix(i)(j) - (CDbl(matrix(i)(IndexColumn)) * matrix(IndexLine)(j) / matrix(IndexLine)(IndexColumn))
								obs = obs + (diff * diff) / (CDbl(matrix(i)(IndexColumn)) * matrix(IndexLine)(j) / matrix(IndexLine)(IndexColumn))
								
							Next
						Next
						
					End If
					
					' The observed table shows the margin totals and N. The expected, per-cell and
					' percent tables below show only the level cells.
					If chkCountObserved.Checked Then
						With rtfReport
							.SelectedText = vbCrLf & vbCrLf
							.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
							.SelectedText = VST.mainres.GetString("crosstab.count.observed") & ControlChars.NewLine
						End With
						
						strTitle = ""
                           For j = 0 To IndexColumn - 1
                               strTitle &= ControlChars.Tab & levels_Column(j)
                           Next j
                           strTitle = strTitle & ControlChars.Tab & "Total" & ControlChars.NewLine
                           For i = 0 To IndexLine - 1
                               strTitle = strTitle & levels(i)
                               For j = 0 To IndexColumn - 1
                                   strTitle &= ControlChars.Tab & CStr(matrix(i)(j))
                               Next j
                               strTitle &= ControlChars.Tab & CStr(matrix(i)(IndexColumn)) & ControlChars.NewLine
                           Next i
						strTitle = strTitle & "Total"
                           For j = 0 To IndexColumn - 1
                               strTitle &= ControlChars.Tab & CStr(matrix(IndexLine)(j))
                           Next j
                           strTitle &= ControlChars.Tab & CStr(matrix(IndexLine)(IndexColumn))
                           rtfReport.SelectedText = strTitle & vbCrLf & vbCrLf
						strTitle = ""
                       End If         'ChkCountObserved.Checked
					
					If chkCountExpected.Checked Then
						With rtfReport
							.SelectedText = vbCrLf & vbCrLf
							.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
							.SelectedText = VST.mainres.GetString("crosstab.count.expected") & ControlChars.NewLine
						End With
						
						strTitle = ""
                           For j = 0 To IndexColumn - 1
                               strTitle &= ControlChars.Tab & levels_Column(j)
                           Next j
                           strTitle &= ControlChars.NewLine
                           For i = 0 To IndexLine - 1
                               strTitle = strTitle & levels(i)
                               For j = 0 To IndexColumn - 1
                                   ' Expected counts use the same row total times column total
                                   ' over N as the statistic, formatted with the user's number
                                   ' settings.
                                   diff = (CDbl(matrix(i)(IndexColumn)) * matrix(IndexLine)(j)) / matrix(IndexLine)(IndexColumn)
                                   strTitle &= ControlChars.Tab & FormatNumber(diff, Res_Decimal, Arg_LeadingDigit, Arg_Negative, Arg_GroupDigits)
                               Next j
                               strTitle &= ControlChars.NewLine
                           Next i
						rtfReport.SelectedText = strTitle & vbCrLf & vbCrLf
						strTitle = ""
                       End If         'ChkCountExpected.Checked
					
					If chkCellChi2.Checked Then
						With rtfReport
							.SelectedText = vbCrLf & vbCrLf
							.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
							.SelectedText = VST.mainres.GetString("test.chi2.cell") & ControlChars.NewLine
							.SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
						End With
						
                           For j = 0 To IndexColumn - 1
                               strTitle &= ControlChars.Tab & levels_Column(j)
                           Next j
                           strTitle &= ControlChars.NewLine
                           For i = 0 To IndexLine - 1
                               strTitle = strTitle & levels(i)
                               For j = 0 To IndexColumn - 1
                                   ' Each cell's contribution is always computed without
                                   ' continuity correction, even when the statistic above used it.
                                   diff = matrix(i)(j) - CDbl(matrix(i)(IndexColumn)) * matrix(IndexLine)(j) / matrix(IndexLine)(IndexColumn)
                                   diff = (diff * diff) / (CDbl(matrix(i)(IndexColumn)) * matrix(IndexLine)(j) / matrix(IndexLine)(IndexColumn))
                                   strTitle &= ControlChars.Tab & FormatNumber(diff, Res_Decimal, Arg_LeadingDigit, Arg_Negative, Arg_GroupDigits)
                               Next j
                               strTitle &= ControlChars.NewLine
                           Next i
						rtfReport.SelectedText = strTitle & vbCrLf & vbCrLf
						strTitle = ""
                       End If         'ChkCellChi2.Checked
					
					If chkCellChi2Percent.Checked Then
						With rtfReport
							.SelectedText = vbCrLf & vbCrLf
							.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
							.SelectedText = VST.mainres.GetString("test.chi2.partial") & ControlChars.NewLine
						End With
						
						strTitle = ""
                           For j = 0 To IndexColumn - 1
                               strTitle &= ControlChars.Tab & levels_Column(j)
                           Next j
                           strTitle &= ControlChars.NewLine
                           For i = 0 To IndexLine - 1
                               strTitle = strTitle & levels(i)
                               For j = 0 To IndexColumn - 1
                                   diff = matrix(i)(j) - CDbl(matrix(i)(IndexColumn)) * matrix(IndexLine)(j) / matrix(IndexLine)(IndexColumn)
                                   ' Each cell's contribution is shown as a signed percentage of
                                   ' the total statistic, negative where fewer cases were observed
                                   ' than expected. The obs = 0 guard avoids dividing by zero. For
                                   ' a contribution of 2.5 and a total of 10 the cell shows 25.
                                   diff = (Math.Sign(diff) * diff * diff) / (CDbl(matrix(i)(IndexColumn)) * matrix(IndexLine)(j) / matrix(IndexLine)(IndexColumn)) / IIf(obs = 0, 1, obs) * 100
                                   ' CInt rounds to the nearest integer, with ties going to the
                                   ' even value, so the percentages need not add up to exactly
                                   ' 100.
                                   strTitle &= ControlChars.Tab & CStr(CInt(diff))
                               Next j
                               strTitle &= ControlChars.NewLine
                           Next i
						
						rtfReport.SelectedText = strTitle & vbCrLf & vbCrLf
						strTitle = ""
                       End If         'ChkCellChi2Percent.Checked
					
					If chkStatContingency.Checked Or chkStatCramer.Checked Or chkStatKappa.Checked Or chkStatPhi.Checked Then
						With rtfReport
							.SelectedText = ControlChars.NewLine & ControlChars.NewLine
							.SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
							.SelectedText = VST.mainres.GetString("test.stat.asso") & ControlChars.NewLine
							.SelectionFont = New Font(.SelectionFont, FontStyle.Italic)
							.SelectedText = ControlChars.Tab & VST.mainres.GetString("test.stat.asso.value") & ControlChars.NewLine
						End With
						
						If chkStatCramer.Checked Then
							' For 2x2 tables this is the signed phi (ad - bc) / sqrt(product
							' of the four margins), so it can be negative. The four margins
							' are multiplied in Double, because four totals of 216 already
							' exceed Integer.MaxValue (216^4 = 2,176,782,336).
							If IndexLine = 2 And IndexColumn = 2 Then
								' For 2x2 tables
								diff = Convert.ToDouble((matrix(0)(0) * matrix(1)(1)) - (matrix(0)(1) * matrix(1)(0))) / Math.Sqrt(Convert.ToDouble(matrix(0)(IndexColumn)) * Convert.ToDouble(matrix(1)(IndexColumn)) * Convert.ToDouble(matrix(IndexLine)(0)) * Convert.ToDouble(matrix(IndexLine)(1)))
							Else
								' For larger tables this is sqrt(chi2 / N / (min(rows, columns) -
								' 1)). For a 3 by 4 table with chi2 = 12 and N = 100 it gives
								' sqrt(0.12 / 2) ≈ 0.245.
								diff = Math.Sqrt(obs / matrix(IndexLine)(IndexColumn) / CDbl(IIf((IndexLine < IndexColumn), IndexLine - 1, IndexColumn - 1)))
							End If
                               strTitle = strTitle & VST.mainres.GetString("test.stat.asso.cramer") & ControlChars.Tab & FormatNumber(diff, Res_Decimal, Arg_LeadingDigit, Arg_Negative, Arg_GroupDigits) & ControlChars.NewLine
                           End If
						
						If chkStatPhi.Checked Then
							If IndexLine = 2 And IndexColumn = 2 Then
								' For 2x2 tables
								diff = Convert.ToDouble((matrix(0)(0) * matrix(1)(1)) - (matrix(0)(1) * matrix(1)(0))) / Math.Sqrt(Convert.ToDouble(matrix(0)(IndexColumn)) * Convert.ToDouble(matrix(1)(IndexColumn)) * Convert.ToDouble(matrix(IndexLine)(0)) * Convert.ToDouble(matrix(IndexLine)(1)))
							Else
								' sqrt(chi2 / N); for chi2 = 9 and N = 100 it gives 0.3. The 2x2
								' branch above uses the same signed formula as the Cramer entry.
								diff = Math.Sqrt(obs / matrix(IndexLine)(IndexColumn))
							End If
							strTitle = strTitle & VST.mainres.GetString("test.stat.asso.phi") & ControlChars.Tab & FormatNumber(diff, Res_Decimal, Arg_LeadingDigit, Arg_Negative, Arg_GroupDigits) & ControlChars.NewLine
						End If
						
						If chkStatContingency.Checked Then
							' Contingency coefficient sqrt(chi2 / (chi2 + N)); for chi2 = 9 and N
							' = 91 it gives 0.3.
							diff = Math.Sqrt(obs / (obs + matrix(IndexLine)(IndexColumn)))
							strTitle = strTitle & VST.mainres.GetString("test.stat.asso.contingence") & ControlChars.Tab & FormatNumber(diff, Res_Decimal, Arg_LeadingDigit, Arg_Negative, Arg_GroupDigits) & ControlChars.NewLine
						End If
						
						If chkStatKappa.Checked Then
							
							' Kappa pairs row level i with column level i by position in the two
							' Levels arrays, so it needs a square table. A non-square table gets
							' an error line instead.
							If IndexLine = IndexColumn Then
								
								Dim sum1 As Double = 0, sum2 As Double = 0
								
								For i = 0 To IndexLine - 1
									sum1 += matrix(i)(i)
									sum2 += CDbl(matrix(i)(IndexColumn)) * matrix(IndexLine)(i)
								Next i
								
								' sum1 becomes the observed agreement, the diagonal total over N.
								' sum2 becomes the chance agreement, the sum of row total times
								' column total over N squared. With agreement 0.8 and chance 0.5,
								' kappa is 0.3 / 0.5 = 0.6.
								sum1 = sum1 / matrix(IndexLine)(IndexColumn)
								sum2 = (sum2 / matrix(IndexLine)(IndexColumn)) / matrix(IndexLine)(IndexColumn)
								
								diff = (sum1 - sum2) / (1 - sum2)
								
								strTitle = strTitle & VST.mainres.GetString("test.stat.asso.kappa") & ControlChars.Tab & FormatNumber(diff, Res_Decimal, Arg_LeadingDigit, Arg_Negative, Arg_GroupDigits) & ControlChars.NewLine
								
							Else
								
								strTitle = strTitle & VST.mainres.GetString("test.stat.asso.kappa") & ControlChars.Tab & "***** " & VST.mainres.GetString("test.stat.asso.kappa.error") & ControlChars.NewLine
							End If
						End If
						
						rtfReport.SelectedText = strTitle & ControlChars.NewLine & ControlChars.NewLine
						strTitle = ""
					End If
					
					rtfReport.SelectedText = ControlChars.NewLine & ControlChars.NewLine
					rtfReport.SelectionFont = New Font(rtfReport.SelectionFont, FontStyle.Bold)
                       rtfReport.SelectedText = Me.Text & ControlChars.NewLine
					' The summary states whether the continuity correction was applied, because
					' the statistic and p-value depend on it.
					If chkCorrection.Checked Then
                           rtfReport.SelectedText = ControlChars.Tab & VST.mainres.GetString("out.correction.continuity.yes") & ControlChars.NewLine
                       Else
                           rtfReport.SelectedText = ControlChars.Tab & VST.mainres.GetString("out.correction.continuity.no") & ControlChars.NewLine
                       End If
					
					strTitle = ""
                       strTitle &= VST.mainres.GetString("test.nb") & ControlChars.Tab & CStr(matrix(IndexLine)(IndexColumn)) & ControlChars.NewLine
					diff = obs
                       strTitle &= VST.mainres.GetString("test.stat.pearson") & ControlChars.Tab & FormatNumber(diff, Res_Decimal, Arg_LeadingDigit, Arg_Negative, Arg_GroupDigits) & ControlChars.NewLine
                       ' Degrees of freedom are (rows - 1) * (columns - 1); a 3 by 2 table has 2.
                       strTitle &= VST.mainres.GetString("test.df") & ControlChars.Tab & CStr((IndexLine - 1) * (IndexColumn - 1)) & ControlChars.NewLine
					
					' The p-value is one minus the value returned for the statistic and the
					' degrees of freedom. The hypothesis is rejected only when p is strictly below
					' the chosen level.
					p = 1 - CDbl(myMath.ChiSquareCDF(obs, (IndexLine - 1) * (IndexColumn - 1)))
					
					Dim Rejected As Boolean = (p < seuil)
                       strTitle &= VST.mainres.GetString("test.p-value") & ControlChars.Tab & FormatNumber(p, Res_Decimal, Arg_LeadingDigit, Arg_Negative, Arg_GroupDigits) & ControlChars.NewLine
					strTitle = strTitle & VST.mainres.GetString("test.alpha") & ControlChars.Tab & FormatPercent(seuil, 0) & ControlChars.NewLine
					
					' The critical value is requested at probability 1 - level, with the same
					' degrees of freedom as the p-value.
					diff = CDbl(myMath.ChiSquareInverse(1 - seuil, CDbl((IndexLine - 1) * (IndexColumn - 1))))
                       strTitle &= VST.mainres.GetString("test.critical.ch2") & ControlChars.Tab & FormatNumber(diff, Res_Decimal, Arg_LeadingDigit, Arg_Negative, Arg_GroupDigits) & ControlChars.NewLine

                       ' The resource key for the conclusion is chosen from the rejection flag, so
                       ' only one of the two texts is looked up.
                       strTitle &= "Conclusion" & ControlChars.Tab & VST.mainres.GetString(IIf(Rejected, "test.hypothesis.reject", "test.hypothesis.accept").ToString) & ControlChars.NewLine

                       ' Literal "\n" sequences in the resource text become real line breaks
                       ' before the level is appended as a whole percentage.
                       If Rejected Then strTitle &= ControlChars.Tab & VST.mainres.GetString("crosstab.conclusion").Replace("\n", ControlChars.NewLine) & FormatPercent(seuil, 0) & VST.mainres.GetString("test.level") & ControlChars.NewLine

					
					rtfReport.SelectedText = strTitle
					strTitle = ""
					
' Both error branches jump here, which ends the current pair without a summary and continues with
' the next column variable.
l_continue:
				Next
			Next
			
			vspOrigin = Nothing
			
			rtfReport.SelectedText = ControlChars.NewLine
			
			' The report window is carried in the selected combo item's data. When that data is
			' Nothing, a new report window is created.
			Report = CType(CType(cboWindow.SelectedItem, XData).Data, frmReport)
			If Report Is Nothing Then Report = VST.fMainForm.NewReport(False)
			
			With Report
				' In RTF mode the whole temporary document is selected so the indents apply to all
				' of it, then its RTF is inserted at the end of the existing report. Otherwise
				' only the plain text is appended.
				If VST.optReportRTF Then
					rtfReport.SelectionStart = 0
					rtfReport.SelectionLength = Len(rtfReport.Rtf)
					rtfReport.SelectionIndent = CShort(567 * .LeftMargin / 10)
					rtfReport.SelectionRightIndent = CShort(567 * .LeftMargin / 10)
					.rtfReport.SelectionStart = .rtfReport.TextLength
					.rtfReport.SelectedRtf = rtfReport.Rtf
				Else
					.rtfReport.SelectionStart = .rtfReport.TextLength
					.rtfReport.SelectedText = rtfReport.Text
				End If
				
				' Marks the report as modified after the append.
				.ChangeMade = True
				
			End With
			
			If VST.optNotificationNewReport Then VST.PlaySound(VST.gsNotificationNewReport, 1, 3)
			Me.DialogResult = Windows.Forms.DialogResult.OK
			
		Catch eError As System.Exception
			VST.SetMessage(eError)
			Me.DialogResult = Windows.Forms.DialogResult.Cancel
		Finally
			' Runs in every case: layout resumes, the temporary RichTextBox is disposed and the
			' dialog closes, including after a failure.
			book.vspBook.ResumeLayout()
			rtfReport.Dispose()
			Me.Close()
			
		End Try
		
	End Sub
	
End Class
