#Region " Imports "

Imports EntisoftTools2_0
Imports FarPoint.Win.Spread

Imports GaldaNex.Library
Imports VST = GaldaNex.GaldaNexApplication
Imports ChartTools = GaldaNex.Charts.Tools
Imports STAT = GaldaNex.Statistics

#End Region

Partial Public Class frmRegressionLinear
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates the selection and options, fits y = b0 + b1 x1 + ... + bp xp by least squares on
    ''' the complete rows of the active sheet, then writes the report, and optionally saves
    ''' diagnostics and draws residual plots.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

#Region " Initialize "

        ' An expired licence returns silently without any message.
        If VST.CurrentLicense.Expired Then Exit Sub

        'Checks:
        If lstIndependent.Items.Count = 0 Then
            tabOptions.SelectedIndex = 0
            MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.Information)
            lstVariable.Focus()
            STAT.ActivateTimer(lstIndependent)
            Exit Sub
        End If

        If lstDependent.Items.Count = 0 Then
            tabOptions.SelectedIndex = 0
            MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.Information)
            lstVariable.Focus()
            STAT.ActivateTimer(lstDependent)
            Exit Sub
        End If

        ' The level is the significance level (e.g. 0.05). The confidence percent shown is 1 -
        ' level.
        If STAT.CVal(txtLevel.Text) < 0@ Or STAT.CVal(txtLevel.Text) > 1@ Then
            tabOptions.SelectedTab = tbpHypothesis
            MsgBox(VST.mainres.GetString("value.nonvalid"), MsgBoxStyle.Information)
            txtLevel.Focus() : txtLevel.SelectAll()
            Call STAT.ActivateTimer(txtLevel, Nothing)
            Exit Sub
        End If

        ' This value is passed as the tolerance to InverseMatrix. Larger tolerances make the rank
        ' test fail sooner.
        If STAT.CVal(txtConvergence.Text) < 0@ Or STAT.CVal(txtConvergence.Text) > 0.01 Then
            tabOptions.SelectedTab = tbpOptimization
            MsgBox(VST.mainres.GetString("value.nonvalid"), MsgBoxStyle.Information)
            txtConvergence.Focus() : txtConvergence.SelectAll()
            Call STAT.ActivateTimer(txtConvergence, Nothing)
            Exit Sub
        End If

        Dim vari As Variable

        'Check if variables are numerical
        For Each vari In lstDependent.Items
            ' Non-numeric is checked before empty. The first failing variable stops the run and is
            ' selected in its list.
            If vari.IsNumeric = False Then
                tabOptions.SelectedTab = tbpData
                MsgBox(VST.mainres.GetString("variable.need.numeric"), MsgBoxStyle.Exclamation)
                lstDependent.SelectedItem = vari : lstDependent.Focus()
                Call STAT.ActivateTimer(lstDependent)
                Exit Sub
            ElseIf vari.IsEmpty Then
                tabOptions.SelectedTab = tbpData
                MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                lstDependent.SelectedItem = vari : lstDependent.Focus()
                Call STAT.ActivateTimer(lstDependent)
                Exit Sub
            End If
        Next

        For Each vari In lstIndependent.Items
            If vari.IsNumeric = False Then
                tabOptions.SelectedTab = tbpData
                MsgBox(VST.mainres.GetString("variable.need.numeric"), MsgBoxStyle.Exclamation)
                lstIndependent.SelectedItem = vari : lstIndependent.Focus()
                Call STAT.ActivateTimer(lstIndependent)
                Exit Sub
            ElseIf vari.IsEmpty Then
                tabOptions.SelectedTab = tbpData
                MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                lstIndependent.SelectedItem = vari : lstIndependent.Focus()
                Call STAT.ActivateTimer(lstIndependent)
                Exit Sub
            End If
        Next

#End Region 'Initialize

#Region " Analysis "

        Dim suspendedBook As frmBook = Nothing

        Try

            'Set the wait cursor:
            Cursor.Current = Cursors.WaitCursor
            ' Off-screen buffer that collects the whole report. It is appended to the target
            ' report only at the end, so a failure midway writes nothing.
            Dim rtbLog As New System.Windows.Forms.RichTextBox

            ' The status bar text is set here and nothing in this handler clears it afterwards.
            ' The message is the dialog caption trimmed and upper-cased, followed by "
            ' running...".
            VST.fMainForm.stbMain.Panels("cbtStatusMsg").Text = Me.Text.Trim.ToUpper + " running..."

            ' Assumes the active MDI child is a frmBook. Otherwise the cast throws and the general
            ' handler aborts the dialog.
            suspendedBook = CType(VST.fMainForm.ActiveMdiChild, frmBook)
            ' Layout of the active book's grid stays suspended for the whole run. suspendedBook is
            ' assigned only after the cast succeeds, so the Finally block resumes layout only on a
            ' book that was really suspended.
            suspendedBook.vspBook.SuspendLayout()

            'Number format settings:
            Dim iDigitsAfterDecimal As Integer = cboDigitsAfterDecimal.SelectedIndex - 1
            ' Combo index 0 yields -1 digits, which FormatNumber takes as the regional default.
            ' Index 3 yields 2 decimals. All three TriState settings are read from the selected
            ' FormatSetting items and reused by every FormatNumber call in the report.
            Dim leadingdigit As TriState = CType(cboLeadingDigit.SelectedItem, FormatSetting).Constant
            Dim groupdigits As TriState = CType(cboGroupDigits.SelectedItem, FormatSetting).Constant
            Dim negativenumbers As TriState = CType(cboNegativeNumbers.SelectedItem, FormatSetting).Constant
            ' This one object supplies the t and F distribution functions for the critical values,
            ' the p-values and the outlier thresholds.
            Dim objAxis As New MathProbabilityClass

            ' NumIndepVar and p hold the same count and are used interchangeably below. The model
            ' therefore has p + 1 coefficients, counting the constant.
            Dim NumIndepVar As Integer = lstIndependent.Items.Count
            ' flagSave is True when any of the nine save check boxes is ticked. It decides whether
            ' sheetOut is filled and then pasted into a target sheet.
            Dim flagSave As Boolean = CBool(chkSaveCook.Checked Or chkSaveDFFITS.Checked Or chkSaveFit.Checked Or chkSaveFitCI.Checked Or chkSaveFitSE.Checked _
                                            Or chkSaveLeverage.Checked Or chkSaveRes.Checked Or chkSaveResJack.Checked Or chkSaveResStudent.Checked)

            Dim s As String
            ' Layout: index 0 is the dependent, 1..p are the independents and p+1 is the constant.
            Dim Variables() As Variable     'All variables: dependent, independent and constant
            Dim sheetConst As SheetView
            Dim sheetIn As SheetView
            Dim sheetOutUnordered As SheetView
            Dim sheetOut As SheetView
            Dim cellFormula As Cell
            Dim p, i, iVal, iVar, iVar2, iCoeff, t As Integer
            Dim NumObsSel As Integer
            Dim rankMat, deterExp As Integer
            Dim deter As Double
            Dim sng, sngTemp, sngSum, sngZ, sngLevel, sngCritical, sngStdErr As Double
            Dim sngFit, sngRes, SubYp, SDt, SSE As Double
            Dim sngSP, sngLV, sngCD, sngDFFIT, sngUtrec As Double
            Dim StringSP As String
            Dim strRange, strRange2 As String
            Dim Values()() As Double        'Values of the selected observations
            Dim dimTot()() As Double
            Dim Result()() As Double        'Fitted values and residual statistics
            Dim sngLeverage() As Double
            Dim CIPrefix As String 'Confidence inteval prefix of the statistic table.
            Dim alternativeHypothesis As STAT.AlternativeHypothesis
            Dim alternativeDegreeOfFreedom As Object

            With rtbLog
                If cboTabStop.Items.Count > 0 Then
                    ' The tab-stop choice is loaded as an RTF template before any text is written,
                    ' so every later SelectedText line uses those tab stops.
                    Call .LoadFile(GaldaNex.Library.RichText.VST.TabStopConvert(cboTabStop))
                End If

                .SelectedText = "¤" + vbCrLf

                If VST.optLogVSTHeader Then
                    .SelectedText = STAT.SetLogHeader() + vbCrLf
                End If

                ' Each bold run is followed by a switch back to regular, because SelectedText
                ' takes the font that is current at the caret.
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = ">>>>>>>>>>>>>>>>  " + Me.Text.ToUpper + "  <<<<<<<<<<<<<<<<"
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = vbCrLf + vbCrLf

                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                If txtTitle.Text <> "" Then
                    .SelectedText = VST.mainres.GetString("dialog.title")
                    .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                    .SelectedText = txtTitle.Text + vbCrLf
                End If

                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.databook")
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                ' The book name and sheet name come from the same active MDI child that was cast
                ' above, so they name the sheet whose rows are read.
                .SelectedText = CType(VST.fMainForm.ActiveMdiChild, frmBook).FileName + vbCrLf

                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.activesheet")
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.SheetName + vbCrLf

                'Output the Variable selected for analysis:
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.variable.selected") + vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)

                ' s collects text that is written to the log in one block; it is reset to empty
                ' after each block.
                s = "" 'Names of the variables in the statistic table.

                ' Only the first dependent is used, even if the list holds more.
                ReDim Variables(NumIndepVar + 1)
                ' The list items are Variable objects, and their ColumnIndex values are what the
                ' row loop reads from the source sheet.
                Variables(0) = CType(lstDependent.Items(0), Variable)
                iVal = 1
                s = s + vbTab + Variables(0).ColumnLabel + vbCrLf  'Dependent variable
                For Each vari In lstIndependent.Items
                    s = s + vbTab + vbTab + vari.ColumnLabel + vbCrLf  'Independent Variables
                    Variables(iVal) = vari
                    iVal = iVal + 1
                Next

                'The constant of the model
                sheetConst = New SheetView
                ' The constant is modelled as a pseudo-variable built on a column of a temporary
                ' sheet, so that it has a label like the real variables. Only its label is used
                ' afterwards, which is why the sheet can be disposed right after.
                sheetConst.Columns(0).Label = VST.mainres.GetString("reg.constant")
                Variables(iVal) = New Variable(sheetConst.Columns(0), Nothing)

                .SelectedText = s + vbCrLf
                sheetConst.Dispose()

                s = ""
            End With 'rtbLog

            'Variables names output completed.

            sheetOutUnordered = New SheetView
            sheetOut = New SheetView
            ' sheetIn is read only. All results are written to the scratch sheets, to sheetOut, or
            ' to the chosen storage sheet.
            sheetIn = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet

            ' Scratch copy of the kept rows. Columns: 0 is the dependent, 1..p are the
            ' independents, p+1 is the 1-based source row and p+2 is the row label. The last
            ' column is reserved as the formula cell.
            sheetOutUnordered.RowCount = sheetIn.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            sheetOutUnordered.ColumnCount = sheetIn.GetLastNonEmptyColumn(NonEmptyItemFlag.Data) + 5
            ' sheetOut gets one row per source row, which is enough because at most that many
            ' observations are kept.
            sheetOut.RowCount = sheetIn.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            ' 15 columns hold the 4 fixed saved columns plus at most 10 optional ones.
            sheetOut.ColumnCount = 15
            ' The scratch formula cell sits in row 0 of the last column. Every range built below
            ' covers only columns 0..p, so the formula never refers to its own cell.
            cellFormula = sheetOutUnordered.Cells(0, sheetOutUnordered.ColumnCount - 1)

            'Here we get the result radio button and empirical confidence in Hypothesis tab in the VST Linear Regression dialog.
            If rdbHypLeftSided.Checked = True Then
                ' The hypothesis choice has two effects: the tails passed to tInverse, and which
                ' confidence limits are printed and saved. Left-sided keeps only the upper limit
                ' and right-sided keeps only the lower limit.
                alternativeHypothesis = STAT.AlternativeHypothesis.LeftSided
                ' The value is the number of tails passed to tInverse: 1 for one-sided, 2 for
                ' two-sided.
                alternativeDegreeOfFreedom = 1
            ElseIf rdbHypRightSided.Checked = True Then
                alternativeHypothesis = STAT.AlternativeHypothesis.RightSided
                alternativeDegreeOfFreedom = 1
            ElseIf rdbHypTwoSided.Checked = True Then
                alternativeHypothesis = STAT.AlternativeHypothesis.TwoSided
                alternativeDegreeOfFreedom = 2
            End If

            ' sngLevel was already checked to lie in [0, 1] during validation.
            sngLevel = STAT.CVal(txtLevel.Text)

            ' Example: level 0.05 gives "95%" plus the suffix.
            CIPrefix = FormatPercent(1 - sngLevel, 0) + VST.mainres.GetString("test.ci")

            ' Every array below is sized from p: index 0 is y, 1..p are the predictors and p + 1
            ' is the constant, which matches the Variables layout.
            p = NumIndepVar

            'Storage of the data and of the cross products matrix
            Values = New Double(p + 1)() {}
            ' Cross-product matrix indexed 1..p+1. Row and column 0 are never filled.
            dimTot = New Double(p + 1)() {}
            ' Each column array is first sized for every source row. NumObsSel later gives the
            ' number of rows actually used.
            For iVar2 = 0 To p + 1
                Values(iVar2) = New Double(sheetOutUnordered.RowCount - 1) {}
            Next iVar2
            For iVar2 = 0 To p + 1
                dimTot(iVar2) = New Double(p + 1) {}
            Next iVar2

            ' dimRep holds the column sums of y and the predictors. dimPar gets X'y. sngY gets the
            ' fitted coefficients, with the constant at index p + 1. dimVar holds the sample
            ' variances.
            Dim dimRep(p) As Double
            Dim dimPar(p + 1) As Double
            Dim sngY(p + 1) As Double
            Dim dimVar(p + 1) As Double
            Dim lable(p + 1) As Integer

            'Output order of the variables: constant first
            lable(1) = p + 1
            ' With p = 2 this gives lable(1..3) = 3, 1, 2, so the hat-matrix output lists the
            ' constant first and then the predictors in list order.
            For i = 2 To p + 1
                lable(i) = i - 1
            Next i

            ' Source rows are scanned from 0 to the last row that holds data. Kept rows are packed
            ' at the top of the scratch sheet in the same order.
            For i = 0 To sheetIn.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                ' Do ... Loop While i < -1 runs exactly once per source row, so Exit Do works as a
                ' "skip this row" and moves on to the next i.
                Do
                    'Check for missing values: only complete observations are kept
                    If IsNumeric(sheetIn.GetValue(i, Variables(0).ColumnIndex)) Then
                        ' The dependent is tested first and each predictor is tested inside this
                        ' loop. A row with any non-numeric cell is dropped completely.
                        For iVar = 1 To p
                            If Not IsNumeric(sheetIn.GetValue(i, Variables(iVar).ColumnIndex)) Then
                                Exit Do
                            End If

                            ' Predictor values are written before the whole row is known to be
                            ' complete. NumObsSel advances only at the end, so the slot of a
                            ' rejected row is reused by the next kept row.
                            sngTemp = CDbl(sheetIn.GetValue(i, Variables(iVar).ColumnIndex))
                            sheetOutUnordered.SetText(NumObsSel, iVar, CStr(sngTemp))
                            Values(iVar)(NumObsSel) = sngTemp
                        Next iVar

                        'Dependent variable in front, the constant at the end
                        sngTemp = CDbl(sheetIn.GetValue(i, Variables(0).ColumnIndex))
                        ' The constant column is set to 1 for every kept observation. This is what
                        ' turns the last row and column of the cross-product matrix into sums and
                        ' n.
                        Values(0)(NumObsSel) = sngTemp
                        Values(p + 1)(NumObsSel) = 1
                        sheetOutUnordered.SetText(NumObsSel, 0, CStr(sngTemp))
                        ' The 1-based source row number and the row label are stored so that saved
                        ' and tabulated results can be traced back to the original rows.
                        sheetOutUnordered.SetText(NumObsSel, p + 1, (i + 1).ToString)
                        sheetOutUnordered.SetText(NumObsSel, p + 2, sheetIn.GetRowLabel(i, 0))

                        ' After the loop, NumObsSel is the count n of complete observations.
                        NumObsSel = NumObsSel + 1
                    End If
                Loop While i < -1
            Next i

            ReDim Preserve Values(p + 1)(NumObsSel - 1)
            ' Runs before the count check. With zero kept rows this is an empty array.
            sngLeverage = New Double(NumObsSel - 1) {}

            'Make sure we have enough data
            If NumObsSel < p + 2 Then
                ' n must reach p + 2, so at least one residual degree of freedom remains. Example:
                ' with 3 predictors, at least 5 complete rows are needed. XException is caught
                ' below, which shows a message and leaves the dialog open.
                Throw New XException(New Exception(VST.mainres.GetString("analysis.data.few")))
            End If

            ' Critical t for the confidence limits, df n-p-1, with tails from the chosen
            ' hypothesis.
            sngCritical = CType(objAxis.tInverse(sngLevel, NumObsSel - p - 1, alternativeDegreeOfFreedom), Double)

            'Now calculate the sums and the variances
            For iVar = 0 To p
                ' The range spans all rows of the scratch sheet, e.g. "A1:A120". dimRep gets the
                ' column sum and dimVar the sample variance.
                strRange = sheetOutUnordered.GetColumnAutoText(iVar) + "1:" + sheetOutUnordered.GetColumnAutoText(iVar) + sheetOutUnordered.RowCount.ToString
                ' The sum is evaluated by the spreadsheet engine and read back through Val. The
                ' blank rows below the kept ones do not affect SUM or VAR.
                cellFormula.Formula = "SUM(" + strRange + ")"
                ' dimRep(0) is the sum of y. It is reused as the last entry of X'y and for the
                ' predictor means, sum / n.
                dimRep(iVar) = Val(cellFormula.Value)

                cellFormula.Formula = "VAR(" + strRange + ")"
                dimVar(iVar) = Val(cellFormula.Value)
            Next

            ' Only the lower triangle (iVar2 <= iVar) of the independents block is accumulated.
            For i = 0 To NumObsSel - 1
                ' For each observation this adds x_j * x_k for the predictor pairs into the raw,
                ' uncentred cross-product matrix X'X.
                For iVar = 1 To p
                    For iVar2 = 1 To iVar
                        dimTot(iVar)(iVar2) = dimTot(iVar)(iVar2) + Values(iVar)(i) * Values(iVar2)(i)
                        dimTot(iVar)(iVar2) = dimTot(iVar)(iVar2)
                    Next iVar2
                Next iVar
            Next i

            ' The constant row and column hold the column sums, and the corner holds n.
            For i = 1 To p
                ' The off-diagonal entries of the constant row and column are the predictor sums,
                ' because each product with the constant 1 is just x.
                dimTot(p + 1)(i) = dimRep(i)
                dimTot(i)(p + 1) = dimTot(p + 1)(i)
            Next i
            ' The corner entry is the sum of 1 * 1 over the kept rows, which equals n.
            dimTot(p + 1)(p + 1) = NumObsSel

            ' Inversion of dimTot()
            If Matrix.InverseMatrix(p + 1, dimTot, rankMat, deter, deterExp, STAT.CVal(txtConvergence.Text)) = False Then
                ' The inversion replaces dimTot in place with (X'X)^-1, indexed 1..p+1, and
                ' reports the rank it found. Both failure cases raise XException, so the user sees
                ' the message and can change the tolerance or the variables.
                Throw New XException(New Exception("Error on Inversion of a symmetric matrix"))
            ElseIf rankMat < p + 1 Then
                Throw New XException(New Exception("Error on Inversion of a symmetric matrix" + vbCrLf + _
                                                   "Tolerance is too large or M is not a square full-rank matrix."))
            End If

            ' Calculation of dimPar() and of the leverages
            For i = 0 To NumObsSel - 1
                ' dimPar collects X'y, the sum over rows of each regressor times y, including the
                ' constant.
                For iVar = 1 To p + 1
                    dimPar(iVar) = dimPar(iVar) + Values(iVar)(i) * Values(0)(i)

                    For iVar2 = 1 To p + 1
                        ' The leverage h_i = x_i' (X'X)^-1 x_i is computed as a double sum over
                        ' all regressors, including the constant. The inverse is read as a full
                        ' square matrix.
                        sngLeverage(i) = sngLeverage(i) + Values(iVar2)(i) * dimTot(iVar2)(iVar) * Values(iVar)(i)
                    Next iVar2
                Next iVar
            Next i

            ' Equals the sum of Values(p+1)(i) * y just accumulated, because the constant column
            ' is all 1s.
            dimPar(p + 1) = dimRep(0)

            'Now matrix multiplication to solve normal equations
            For i = 1 To p + 1
                ' The coefficients are b = (X'X)^-1 X'y, one row of the inverse times dimPar at a
                ' time. sngY(p + 1) is the intercept.
                sng = 0
                For iVar = 1 To p + 1
                    sng = sng + dimTot(i)(iVar) * dimPar(iVar)
                Next iVar
                ' sngY uses the same 1..p+1 indexing as dimTot and Variables, so sngY(j) is the
                ' coefficient of Variables(j).
                sngY(i) = sng
            Next i

            ' Calculation of SSE
            For i = 0 To NumObsSel - 1
                'predicted values
                sng = 0
                ' The fitted value is the sum of b_j x_j plus the intercept. The residual is y
                ' minus that value, and SSE adds up the squared residuals.
                For iVar = 1 To p
                    sng = sng + Values(iVar)(i) * sngY(iVar)
                Next iVar
                sng = sng + sngY(p + 1)

                sng = Values(0)(i) - sng

                'Increment SSE
                SSE = SSE + (sng * sng)
            Next i

            'Output of the Equation
            rtbLog.SelectedText = vbCrLf
            ' The equation is printed with the dependent label, the intercept and then one "+ b *
            ' label" term per predictor. A negative coefficient therefore appears as "+ -1.5 * X".
            rtbLog.SelectionFont = New Font(rtbLog.SelectionFont, FontStyle.Bold)
            rtbLog.SelectedText = VST.mainres.GetString("reg.equation") + vbCrLf
            rtbLog.SelectedText = vbCrLf

            s = ""
            s = s + Variables(0).ColumnLabel + " = "
            ' The intercept is printed right after the "=" sign, before any predictor term.
            s = s + FormatNumber(sngY(p + 1), iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits)
            For iVar = 1 To p
                s = s + " + " + FormatNumber(sngY(iVar), iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + " * " + Variables(iVar).ColumnLabel
            Next iVar
            s = s + vbCrLf

            'Output the Equation line
            rtbLog.SelectedText = s
            s = ""

            ' Output of the selected statistics
            If lstStatistic.CheckedItems.Count > 0 Then
                ' The header row repeats the labels of y and the predictors; the constant is not
                ' included. There is one value column per label.
                s = ""
                rtbLog.SelectedText = vbCrLf
                rtbLog.SelectionFont = New Font(rtbLog.SelectionFont, FontStyle.Bold)
                rtbLog.SelectedText = VST.mainres.GetString("test.stat") + vbCrLf
                rtbLog.SelectionFont = New Font(rtbLog.SelectionFont, FontStyle.Regular)

                'Make up the variable line header
                For iVar = 0 To p
                    rtbLog.SelectedText = vbTab + Variables(iVar).ColumnLabel
                Next iVar

                rtbLog.SelectedText = vbCrLf

                ' Each statistic is evaluated by worksheet formulas in the single scratch cell,
                ' one variable at a time.
                For Each itm As Statistic In lstStatistic.CheckedItems
                    ' Each checked statistic produces one report row, with one value per column
                    ' 0..p in the same order as the header.
                    s = s + itm.Text + vbTab
                    For iVar = 0 To p
                        strRange = sheetOutUnordered.GetColumnAutoText(iVar) + "1:" + sheetOutUnordered.GetColumnAutoText(iVar) + sheetOutUnordered.RowCount.ToString
                        Try
                            ' Most cases only set a formula, and the shared code after the Select
                            ' reads cellFormula.Value. Compound statistics are computed from
                            ' several formulas and then stored back into the cell as a constant.
                            Select Case itm.Name
                                Case STAT.CommonStatistic.CSS
                                    cellFormula.Formula = "DEVSQ(" + strRange + ")"

                                ' CV is given in percent: STDEV / AVERAGE * 100.
                                Case STAT.CommonStatistic.CV
                                    cellFormula.Formula = "STDEV(" + strRange + ")"
                                    sngTemp = Val(cellFormula.Value)
                                    cellFormula.Formula = "AVERAGE(" + strRange + ")"
                                    sngTemp = (sngTemp / Val(cellFormula.Value)) * 100
                                    ' Clearing the formula first lets the cell hold the computed
                                    ' constant read below.
                                    cellFormula.Formula = ""
                                    cellFormula.Value = sngTemp

                                Case STAT.CommonStatistic.GMEAN
                                    cellFormula.Formula = "GEOMEAN(" + strRange + ")"

                                Case STAT.CommonStatistic.HMEAN
                                    cellFormula.Formula = "HARMEAN(" + strRange + ")"

                                Case STAT.CommonStatistic.KURT
                                    cellFormula.Formula = "KURT(" + strRange + ")"

                                Case STAT.CommonStatistic.MAX
                                    cellFormula.Formula = "MAX(" + strRange + ")"

                                Case STAT.CommonStatistic.MEAN
                                    cellFormula.Formula = "AVERAGE(" + strRange + ")"

                                Case STAT.CommonStatistic.MEDIAN
                                    cellFormula.Formula = "MEDIAN(" + strRange + ")"

                                Case STAT.CommonStatistic.MIN
                                    cellFormula.Formula = "MIN(" + strRange + ")"

                                Case STAT.CommonStatistic.MODE
                                    cellFormula.Formula = "MODE(" + strRange + ")"

                                Case STAT.CommonStatistic.N
                                    cellFormula.Formula = "COUNTBLANK(" + strRange + ")"
                                    ' Ranges cover every scratch row, including unused ones, so N
                                    ' is the row count minus the blanks. Example: 120 rows with 15
                                    ' blanks gives 105.
                                    sngTemp = sheetOutUnordered.RowCount - CInt(Val(cellFormula.Value))
                                    cellFormula.Formula = ""
                                    cellFormula.Value = sngTemp

                                Case STAT.CommonStatistic.NMISS
                                    cellFormula.Formula = "COUNTBLANK(" + strRange + ")"

                                Case STAT.CommonStatistic.NOBS
                                    'all variables must have the same # of cases for linear regression procedure.
                                    cellFormula.Formula = ""
                                    ' NOBS is the scratch row count, which is the number of source
                                    ' rows scanned, not the number of complete observations.
                                    cellFormula.Value = Val(sheetOutUnordered.RowCount)

                                Case STAT.CommonStatistic.P1
                                    cellFormula.Formula = "PERCENTILE(" + strRange + ",0.01)"

                                Case STAT.CommonStatistic.P10
                                    cellFormula.Formula = "PERCENTILE(" + strRange + ",0.1)"

                                Case STAT.CommonStatistic.P5
                                    cellFormula.Formula = "PERCENTILE(" + strRange + ",0.05)"

                                Case STAT.CommonStatistic.P90
                                    cellFormula.Formula = "PERCENTILE(" + strRange + ",0.90)"

                                Case STAT.CommonStatistic.P95
                                    cellFormula.Formula = "PERCENTILE(" + strRange + ",0.95)"

                                Case STAT.CommonStatistic.P99
                                    cellFormula.Formula = "PERCENTILE(" + strRange + ",0.99)"

                                Case STAT.CommonStatistic.Q1
                                    cellFormula.Formula = "QUARTILE(" + strRange + ",1)"

                                Case STAT.CommonStatistic.Q3
                                    cellFormula.Formula = "QUARTILE(" + strRange + ",3)"

                                Case STAT.CommonStatistic.RANGE
                                    cellFormula.Formula = "MAX(" + strRange + ")"
                                    sngTemp = Val(cellFormula.Value)
                                    cellFormula.Formula = "MIN(" + strRange + ")"
                                    sngTemp = sngTemp - Val(cellFormula.Value)
                                    cellFormula.Formula = ""
                                    cellFormula.Value = sngTemp

                                Case STAT.CommonStatistic.SKEW
                                    cellFormula.Formula = "SKEW(" + strRange + ")"

                                Case STAT.CommonStatistic.STDDEV
                                    cellFormula.Formula = "STDEV(" + strRange + ")"

                                Case STAT.CommonStatistic.STDDEVP
                                    cellFormula.Formula = "STDEVP(" + strRange + ")"

                                ' SUM/AVERAGE equals the count n, so this is STDEV / sqrt(n).
                                Case STAT.CommonStatistic.STDERR
                                    cellFormula.Formula = "SUM(" + strRange + ")"
                                    sngTemp = Val(cellFormula.Value)
                                    cellFormula.Formula = "AVERAGE(" + strRange + ")"
                                    sngTemp = sngTemp / Val(cellFormula.Value)
                                    cellFormula.Formula = "STDEV(" + strRange + ")"
                                    sngTemp = Val(cellFormula.Value) / System.Math.Sqrt(sngTemp)
                                    cellFormula.Formula = ""
                                    cellFormula.Value = sngTemp

                                Case STAT.CommonStatistic.SUM
                                    cellFormula.Formula = "SUM(" + strRange + ")"

                                Case STAT.CommonStatistic.USS
                                    cellFormula.Formula = "SUMSQ(" + strRange + ")"

                                Case STAT.CommonStatistic.VAR
                                    cellFormula.Formula = "VAR(" + strRange + ")"

                                Case STAT.CommonStatistic.VARP
                                    cellFormula.Formula = "VARP(" + strRange + ")"
                            End Select

                            ' Statistics marked as integer are printed with 0 decimals and default
                            ' settings. All others use the dialog's number format.
                            If itm.IsInteger Then
                                s += FormatNumber(Val(cellFormula.Value), 0, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) + vbTab
                            Else
                                s += FormatNumber(Val(cellFormula.Value), iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbTab
                            End If

                        Catch ex As Exception
                            ' A failed statistic still fills its place. An engine error value is
                            ' printed as its text, anything else as **ERROR**, so the row stays
                            ' aligned with the header.
                            If TypeOf cellFormula.Value Is FarPoint.CalcEngine.CalcError Then
                                s += cellFormula.Value.ToString + vbTab
                            Else
                                s += "**ERROR**" + vbTab
                            End If
                        End Try
                    Next iVar
                    s += vbCrLf
                Next

                rtbLog.SelectedText = s
                s = ""
            End If

            'Output correlation matrix
            s = "" 'Statistics table
            ' The correlation matrix is built from PEARSON formulas on the scratch columns of y
            ' and the predictors.
            If chkCoorelation.Checked = True Then
                rtbLog.SelectedText = vbCrLf
                rtbLog.SelectionFont = New Font(rtbLog.SelectionFont, FontStyle.Bold)
                rtbLog.SelectedText = New String(" "c, 7) + VST.mainres.GetString("reg.coor.pearson") + vbCrLf
                rtbLog.SelectionFont = New Font(rtbLog.SelectionFont, FontStyle.Regular)

                'Output variables labels
                For iVar = 0 To p
                    rtbLog.SelectedText = vbTab + Variables(iVar).ColumnLabel
                Next iVar

                rtbLog.SelectedText = vbCrLf
                s = ""

                'Output variables labels and values (output the correlation matrix)
                For iVar = 0 To p
                    s = s + Variables(iVar).ColumnLabel + vbTab

                    ' Only the lower triangle of the symmetric correlation matrix is printed.
                    For iVar2 = 0 To iVar
                        strRange = sheetOutUnordered.GetColumnAutoText(iVar) + "1:" + sheetOutUnordered.GetColumnAutoText(iVar) + sheetOutUnordered.RowCount.ToString
                        strRange2 = sheetOutUnordered.GetColumnAutoText(iVar2) + "1:" + sheetOutUnordered.GetColumnAutoText(iVar2) + sheetOutUnordered.RowCount.ToString
                        ' Only pairs with iVar2 <= iVar are evaluated, so a p + 1 variable matrix
                        ' needs (p + 1)(p + 2)/2 formulas. The diagonal entries are 1.
                        cellFormula.Formula = "PEARSON(" + strRange + "," + strRange2 + ")"

                        sngTemp = Val(cellFormula.Value)
                        s = s + FormatNumber(sngTemp, iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbTab
                    Next iVar2
                    s = s + vbCrLf
                Next iVar

                rtbLog.SelectedText = s
                s = ""
            End If

            'Output the inverted cross products matrix
            If chkHat.Checked = True Then
                rtbLog.SelectedText = vbCrLf
                rtbLog.SelectionFont = New Font(rtbLog.SelectionFont, FontStyle.Bold)
                rtbLog.SelectedText = New String(" "c, 7) + VST.mainres.GetString("reg.coor.hat") + vbCrLf
                rtbLog.SelectionFont = New Font(rtbLog.SelectionFont, FontStyle.Regular)

                'Output variables labels
                For iVar = 1 To p + 1
                    ' The inverted matrix is printed in the lable order, constant first. Its
                    ' diagonal entries are the c_jj factors used in the coefficient standard
                    ' errors.
                    rtbLog.SelectedText = vbTab + Variables(lable(iVar)).ColumnLabel
                Next

                rtbLog.SelectedText = vbCrLf
                s = ""

                'Output variables labels and values
                For iVar = 1 To p + 1
                    s = s + Variables(lable(iVar)).ColumnLabel + vbTab

                    For iVar2 = 1 To iVar
                        ' Only the lower triangle of the reordered matrix is printed. lable maps
                        ' each displayed position back to the dimTot index.
                        s = s + FormatNumber(dimTot(lable(iVar))(lable(iVar2)), iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbTab
                    Next iVar2
                    s = s + vbCrLf
                Next iVar

                rtbLog.SelectedText = s
                s = ""
            End If

            'Output RSQ, adjust RSQ etc..
            rtbLog.SelectedText = vbCrLf
            rtbLog.SelectionFont = New Font(rtbLog.SelectionFont, FontStyle.Bold)
            rtbLog.SelectedText = New String(" "c, 7) + VST.mainres.GetString("reg.summary") + vbCrLf
            rtbLog.SelectionFont = New Font(rtbLog.SelectionFont, FontStyle.Regular)
            rtbLog.SelectedText = vbCrLf

            ' R^2 = 1 - SSE/SST, with SST = (n-1) * var(y). Example: SSE = 20, n = 11, var = 10
            ' gives SST = 100 and R^2 = 0.8.
            sngSum = 1 - (SSE / (NumObsSel - 1)) / dimVar(0)
            ' Residual standard error s = sqrt(SSE/(n-p-1)).
            sngZ = Math.Sqrt(SSE / (NumObsSel - p - 1))

            ' The R row is the square root of R^2. R^2 itself uses dimVar(0), the sample variance
            ' of y over the kept rows.
            s = VST.mainres.GetString("reg.r") + vbTab + FormatNumber(Math.Sqrt(sngSum), iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbCrLf
            s = s + VST.mainres.GetString("reg.r2") + vbTab + FormatNumber(sngSum, iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbCrLf
            ' Adjusted R^2 = 1 - MSE/var(y). With the numbers above and p = 2: 1 - (20/8)/10 =
            ' 0.75.
            sngTemp = 1 - (SSE / (NumObsSel - p - 1)) / dimVar(0)
            s = s + VST.mainres.GetString("reg.ra") + vbTab + FormatNumber(sngTemp, iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbCrLf

            ' sngZ, the residual standard error, is reused below for the studentized residuals and
            ' for the jackknife variance.
            s = s + VST.mainres.GetString("reg.residual.stderr") + vbTab + FormatNumber(sngZ, iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbCrLf
            s = s + vbCrLf + vbCrLf
            rtbLog.SelectedText = s + vbCrLf
            s = ""

            'ANOVA Analysis
            rtbLog.SelectedText = vbCrLf
            rtbLog.SelectionFont = New Font(rtbLog.SelectionFont, FontStyle.Bold)
            rtbLog.SelectedText = New String(" "c, 7) + VST.mainres.GetString("reg.anova") + vbCrLf
            rtbLog.SelectionFont = New Font(rtbLog.SelectionFont, FontStyle.Regular)

            ' The ANOVA columns are degrees of freedom, sum of squares, mean square, F and
            ' p-value. The Residual and Total rows fill only the first three.
            rtbLog.SelectedText = vbTab + VST.mainres.GetString("test.df.s") + vbTab + VST.mainres.GetString("anova.sce") + vbTab + VST.mainres.GetString("anova.sce.mean") + _
                                  vbTab + "F" + vbTab + VST.mainres.GetString("test.p-value")
            rtbLog.SelectedText = vbCrLf

            s = VST.mainres.GetString("reg.regression") + vbTab
            ' Regression sum of squares = R^2 * SST, so this row plus SSE gives the Total row.
            s = s + CStr(NumIndepVar) + vbTab + FormatNumber(sngSum * dimVar(0) * (NumObsSel - 1), iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbTab
            s = s + FormatNumber(sngSum * dimVar(0) * (NumObsSel - 1) / NumIndepVar, iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbTab

            ' F = ((n-p-1)/p) * R^2/(1-R^2). Example: (8/2) * 0.8/0.2 = 16. When R^2 = 1 the
            ' division is by zero.
            sngTemp = ((NumObsSel - NumIndepVar - 1) / NumIndepVar) * sngSum / (1 - sngSum)
            ' F compares the regression mean square with MSE and is written through R^2, so no
            ' separate SSR needs to be kept.
            s = s + FormatNumber(sngTemp, iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbTab

            ' The p-value is the upper tail, 1 - FCDF(F; p, n-p-1).
            sng = CType(objAxis.FCDF(sngTemp, NumIndepVar, NumObsSel - NumIndepVar - 1), Double)
            s = s + FormatNumber((1 - sng), iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbCrLf
            ' Residual degrees of freedom are n - p - 1. Its mean square, SSE / (n - p - 1), is
            ' the MSE used for every standard error.
            s = s + VST.mainres.GetString("reg.residual") + vbTab + CStr(NumObsSel - NumIndepVar - 1) + vbTab
            s = s + FormatNumber(SSE, iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbTab
            s = s + FormatNumber(SSE / (NumObsSel - NumIndepVar - 1), iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbCrLf
            s = s + "Total" + vbTab + CStr(NumObsSel - 1) + vbTab
            ' The Total SS is rebuilt as SSR + SSE, which equals (n - 1) * var(y). Its degrees of
            ' freedom are n - 1.
            s = s + FormatNumber(sngSum * dimVar(0) * (NumObsSel - 1) + SSE, iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbCrLf
            rtbLog.SelectedText = s + vbCrLf
            s = ""

            'Output of the regression coefficients

            If chkCoeff.Checked = True Then
                rtbLog.SelectedText = vbCrLf
                rtbLog.SelectionFont = New Font(rtbLog.SelectionFont, FontStyle.Bold)
                rtbLog.SelectedText = New String(" "c, 7) + VST.mainres.GetString("reg.coeff") + vbCrLf
                rtbLog.SelectionFont = New Font(rtbLog.SelectionFont, FontStyle.Regular)

                ' The lower limit column is omitted for right-sided tests and the upper one for
                ' left-sided tests.
                rtbLog.SelectedText = vbTab + "Coefficient" + vbTab + VST.mainres.GetString("out.stderr.2") + vbTab + VST.mainres.GetString("reg.coeff.std") + vbTab + _
                                        VST.mainres.GetString("test.stat.t") + vbTab + VST.mainres.GetString("test.p-value") + vbTab + _
                                        CStr(IIf(Not alternativeHypothesis = STAT.AlternativeHypothesis.RightSided, VST.mainres.GetString("test.lower") + CIPrefix, "")) + vbTab + _
                                        CStr(IIf(Not alternativeHypothesis = STAT.AlternativeHypothesis.LeftSided, VST.mainres.GetString("test.upper") + CIPrefix, ""))
                rtbLog.SelectedText = vbCrLf

                'The constant comes first
                iVar = NumIndepVar + 1
                ' The loop starts with the constant, index p + 1, then wraps to 1..p. With p = 2
                ' the rows come out in the order 3, 1, 2, and iCoeff stops the loop after p + 1
                ' rows.
                s = ""
                iCoeff = 0
                Do

                    s = s + Variables(iVar).ColumnLabel + vbTab

                    s = s + FormatNumber(sngY(iVar), iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbTab

                    'Standard error of the coefficient
                    sngStdErr = Math.Sqrt(SSE / (NumObsSel - NumIndepVar - 1) * dimTot(iVar)(iVar))

                    ' The coefficient standard error is sqrt(MSE * c_jj), where c_jj is the
                    ' diagonal of the inverse. Example: MSE = 4 and c_jj = 0.25 give 1.
                    s = s + FormatNumber(sngStdErr, iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbTab

                    'standardized coefficients b's/sdx /sdy
                    If iVar = NumIndepVar + 1 Then
                        s = s & vbTab
                    Else
                        ' The standardized coefficient is b * sd(x) / sd(y). Example: b = 2, var x
                        ' = 9 and var y = 36 give 2 * 3 / 6 = 1. The constant gets an empty cell
                        ' here.
                        s = s + FormatNumber(sngY(iVar) * Math.Sqrt(dimVar(iVar)) / Math.Sqrt(dimVar(0)), iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbTab
                    End If

                    ' t = b / (sqrt(MSE) * sqrt(c_jj)). With the numbers above and b = 3 this
                    ' gives 3 / 2 / 0.5 = 3.
                    sngTemp = sngY(iVar) / Math.Sqrt(SSE / (NumObsSel - NumIndepVar - 1)) / Math.Sqrt(dimTot(iVar)(iVar))
                    s = s + FormatNumber(sngTemp, iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbTab

                    'P-value
                    sng = CType(objAxis.tCDF(sngTemp, NumObsSel - NumIndepVar - 1, 2S), Double)
                    ' The p-value passes 2 as the tails argument, whatever hypothesis is chosen.
                    ' Only the confidence limits follow the one-sided choice.
                    s = s + FormatNumber(sng, iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbTab

                    ' Limits are b -/+ tcrit * se. A one-sided test prints only the matching
                    ' bound.
                    If Not alternativeHypothesis = STAT.AlternativeHypothesis.RightSided Then
                        s = s + FormatNumber(sngY(iVar) - sngStdErr * sngCritical, iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbTab
                    End If
                    If Not alternativeHypothesis = STAT.AlternativeHypothesis.LeftSided Then
                        s = s + FormatNumber(sngY(iVar) + sngStdErr * sngCritical, iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbTab
                    End If

                    s = s + vbCrLf
                    iCoeff = iCoeff + 1
                    ' Reaching the constant resets iVar to 0, so the increment that follows moves
                    ' on to the first predictor.
                    If iVar = NumIndepVar + 1 Then
                        iVar = 0
                    End If
                    iVar = iVar + 1
                Loop While iCoeff < NumIndepVar + 1

                rtbLog.SelectedText = s + vbCrLf
                s = ""

            End If

            ' Result is filled whenever it is saved, tabulated or plotted, and the plots below
            ' read it.
            If flagSave Or Not rdbTableNothing.Checked Or lstPlotResidual.Items.Count > 0 Then

                ' Used for storage of selected results
                Result = New Double(9)() {}
                ' The ten Result rows per observation are: fit, SE of the fit, lower limit, upper
                ' limit, residual, studentized residual, jackknife residual, leverage, Cook's D
                ' and DFFITS.
                For iVar2 = 0 To 9
                    Result(iVar2) = New Double(NumObsSel - 1) {}
                Next iVar2

                For i = 0 To NumObsSel - 1

                    ' t counts the sheetOut columns written for this row. Starting at -1, the
                    ' first write goes to column 0, and after the last row t is the index of the
                    ' last column used.
                    SubYp = 0
                    sngFit = 0
                    t = -1

                    For iVar = 1 To p
                        ' The predictor is centred on its mean, sum / n. The quadratic form SubYp
                        ' = (x - xbar)' C (x - xbar) uses the inverse entries of the predictor
                        ' block; this loop adds its diagonal terms.
                        sngTemp = Values(iVar)(i) - dimRep(iVar) / NumObsSel
                        SubYp = SubYp + sngTemp * sngTemp * dimTot(iVar)(iVar)

                        sngFit = sngFit + Values(iVar)(i) * sngY(iVar)
                    Next iVar

                    ' The constant column is 1, so this adds the intercept. The fit must match the
                    ' one used for SSE.
                    sngFit = sngFit + Values(p + 1)(i) * sngY(p + 1)

                    ' Residual of the row
                    sngRes = Values(0)(i) - sngFit

                    For iVar = 2 To p
                        For iVar2 = 1 To iVar - 1
                            ' The cross terms come from the lower triangle of the inverse and are
                            ' doubled, which is enough because the form is symmetric.
                            SubYp = SubYp + 2 * (Values(iVar)(i) - dimRep(iVar) / NumObsSel) * (Values(iVar2)(i) - dimRep(iVar2) / NumObsSel) * dimTot(iVar)(iVar2)
                        Next iVar2
                    Next iVar

                    ' Leave-one-out residual SD: s_(i)^2 = ((n-p-1) s^2 - e^2/(1-h)) / (n-p-2). It
                    ' needs n > p+2, because at n = p+2 the divisor is 0.
                    SDt = Math.Sqrt(((NumObsSel - NumIndepVar - 1) * (sngZ ^ 2) - (sngRes ^ 2) / (1 - sngLeverage(i))) / (NumObsSel - NumIndepVar - 2))

                    Result(0)(i) = sngFit
                    ' Standard error of the fitted mean is sqrt(MSE * (1/n + SubYp)), with MSE =
                    ' SSE/(n-p-1).
                    Result(1)(i) = Math.Sqrt(SSE * (SubYp + 1 / NumObsSel) / (NumObsSel - NumIndepVar - 1))
                    ' The limits are fit -/+ tcrit * SE(fit). Example: fit 10, tcrit 2 and SE 0.5
                    ' give 9 and 11. The critical t uses the tails of the chosen hypothesis.
                    Result(2)(i) = sngFit - sngCritical * Math.Sqrt(SSE * (SubYp + 1 / NumObsSel) / (NumObsSel - NumIndepVar - 1))
                    Result(3)(i) = sngFit + sngCritical * Math.Sqrt(SSE * (SubYp + 1 / NumObsSel) / (NumObsSel - NumIndepVar - 1))
                    Result(4)(i) = sngRes
                    ' Studentized residual r = e / (s sqrt(1-h)).
                    Result(5)(i) = sngRes / sngZ / Math.Sqrt(1 - sngLeverage(i))
                    ' The jackknife residual uses s_(i) instead of s.
                    Result(6)(i) = sngRes / SDt / Math.Sqrt(1 - sngLeverage(i))
                    Result(7)(i) = sngLeverage(i)
                    ' Cook's D = r^2 * h/(1-h) / (p+1). Example: r = 2, h = 0.5, p = 1 gives 4 * 1
                    ' / 2 = 2.
                    Result(8)(i) = (sngRes / sngZ / Math.Sqrt(1 - sngLeverage(i))) ^ 2 * sngLeverage(i) / (1 - sngLeverage(i)) * 1 / (NumIndepVar + 1)
                    ' DFFITS = (s/s_(i)) * |r| * sqrt(h/(1-h)) * sign(e), which equals the
                    ' jackknife residual times sqrt(h/(1-h)).
                    Result(9)(i) = sngZ / SDt * Math.Sqrt(Result(8)(i) * (NumIndepVar + 1)) * System.Math.Sign(sngRes)

                    ' The first four saved columns are always written: the 0-based index, the
                    ' 1-based source row, the row label and y.
                    If flagSave Then
                        t = t + 1
                        ' The index i is the position among kept observations, the same number
                        ' printed in the Index column of the table.
                        sheetOut.SetValue(i, t, i)

                        t = t + 1
                        ' Columns p + 1 and p + 2 of the scratch sheet hold the source row and the
                        ' label, as stored in the row loop.
                        sheetOut.SetValue(i, t, sheetOutUnordered.GetValue(i, NumIndepVar + 1))

                        t = t + 1
                        sheetOut.SetValue(i, t, sheetOutUnordered.GetValue(i, NumIndepVar + 2))

                        t = t + 1
                        sheetOut.SetValue(i, t, Values(0)(i))

                        If chkSaveFit.Checked Then
                            t = t + 1
                            sheetOut.SetValue(i, t, Result(0)(i))
                        End If

                        If chkSaveFitSE.Checked Then
                            t = t + 1
                            sheetOut.SetValue(i, t, Result(1)(i))
                        End If

                        ' The confidence limit columns follow the same side rules as the report,
                        ' so they match the labels written below.
                        If alternativeHypothesis <> STAT.AlternativeHypothesis.RightSided AndAlso (flagSave And chkSaveFitCI.Checked) Then
                            t = t + 1
                            sheetOut.SetValue(i, t, Result(2)(i))
                        End If

                        If alternativeHypothesis <> STAT.AlternativeHypothesis.LeftSided AndAlso (flagSave And chkSaveFitCI.Checked) Then
                            t = t + 1
                            sheetOut.SetValue(i, t, Result(3)(i))
                        End If

                        If chkSaveRes.Checked Then
                            t = t + 1
                            sheetOut.SetValue(i, t, Result(4)(i))
                        End If

                        If chkSaveResStudent.Checked Then
                            t = t + 1
                            sheetOut.SetValue(i, t, Result(5)(i))
                        End If

                        If chkSaveResJack.Checked Then
                            t = t + 1
                            sheetOut.SetValue(i, t, Result(6)(i))
                        End If

                        If chkSaveLeverage.Checked Then
                            t = t + 1
                            sheetOut.SetValue(i, t, sngLeverage(i))
                        End If

                        If chkSaveCook.Checked Then
                            t = t + 1
                            sheetOut.SetValue(i, t, Result(8)(i))
                        End If

                        If chkSaveDFFITS.Checked Then
                            t = t + 1
                            sheetOut.SetValue(i, t, Result(9)(i))
                        End If

                    End If

                Next i

                If flagSave = True Then

                    ' A Nothing book means a new data book, and a Nothing sheet means a new sheet
                    ' registered in the session tree.
                    Dim targetSheet As SheetView = CType(cboStorage.SelectedItem, XSheet).SheetView
                    Dim b As frmBook = CType(cboStorage.SelectedItem, XSheet).Book

                    ' The storage combo item carries a book and a sheet. Either can be Nothing,
                    ' and each gets created independently.
                    If b Is Nothing Then
                        b = VST.fMainForm.NewDataBook(False, 0)
                    End If

                    If targetSheet Is Nothing Then
                        targetSheet = New SheetView
                        targetSheet.Tag = New Summary(True)
                        b.vspBook.Sheets.Add(targetSheet)
                        ' The new sheet is added to the book before its tree node is inserted, so
                        ' the node index Count - 1 is the sheet just added.
                        STAT.InsertSheetTreeNode(targetSheet, b, b.vspBook.Sheets.Count - 1, False)
                        If VST.fMainForm.dockManager.ControlPanes("Session").Pinned = True AndAlso STAT.GetBookNodeFrom(b).Selected Then
                            STAT.UpdateRightPane(STAT.GetBookNodeFrom(b))
                        End If
                    End If

                    ' The suffix is appended to every new column label so that repeated runs on
                    ' the same sheet produce distinct names.
                    Dim sfx As String = STAT.ColumnGetFreeSuffixe(targetSheet)

                    With targetSheet
                        ' New columns are pasted to the right of the last column holding data.
                        Dim offs As Integer = .GetLastNonEmptyColumn(NonEmptyItemFlag.Data)

                        ' Insert empty columns if necessary:
                        If .ColumnCount - .GetLastNonEmptyColumn(NonEmptyItemFlag.Data) < t + 2 Then
                            ' t + 2 columns must be free after the last data column. Example:
                            ' ColumnCount 10, last data column 5 and t = 5 need 7 free columns but
                            ' have 5, so 2 columns are added at index 6.
                            .Columns.Add(.GetLastNonEmptyColumn(NonEmptyItemFlag.Data) + 1, t - .ColumnCount + .GetLastNonEmptyColumn(NonEmptyItemFlag.Data) + 2)
                        End If

                        ' Insert empty rows if necessary:
                        Dim rowsmin As Integer = NumObsSel
                        ' The target sheet is grown to n rows if needed, so the paste fits. Rows
                        ' are never removed.
                        If .RowCount < rowsmin Then
                            .RowCount = rowsmin
                        End If

                        ' Paste columns of new data:
                        Dim iCol As Integer
                        ' The labels follow the same check-box order as the value columns in
                        ' sheetOut, so label k lands on the column holding value k.
                        iCol += 1
                        .Columns(offs + iCol).Label = "Index" & sfx
                        iCol += 1
                        .Columns(offs + iCol).Label = VST.mainres.GetString("reg.influential.row") & sfx
                        iCol += 1
                        .Columns(offs + iCol).Label = VST.mainres.GetString("reg.influential.label") & sfx
                        iCol += 1
                        .Columns(offs + iCol).Label = Variables(0).ColumnLabel & sfx
                        If chkSaveFit.Checked Then
                            iCol += 1
                            .Columns(offs + iCol).Label = VST.mainres.GetString("reg.influential.fitted") & sfx
                        End If
                        If chkSaveFitSE.Checked Then
                            iCol += 1
                            .Columns(offs + iCol).Label = VST.mainres.GetString("reg.influential.stddev") & sfx
                        End If
                        If chkSaveFitCI.Checked And (Not alternativeHypothesis = STAT.AlternativeHypothesis.RightSided) Then
                            iCol += 1
                            .Columns(offs + iCol).Label = VST.mainres.GetString("reg.influential.lower") & sfx
                        End If
                        If chkSaveFitCI.Checked And (Not alternativeHypothesis = STAT.AlternativeHypothesis.LeftSided) Then
                            iCol += 1
                            .Columns(offs + iCol).Label = VST.mainres.GetString("reg.influential.upper") & sfx
                        End If
                        If chkSaveRes.Checked Then
                            iCol += 1
                            .Columns(offs + iCol).Label = VST.mainres.GetString("reg.influential.residual") & sfx
                        End If
                        If chkSaveResStudent.Checked Then
                            iCol += 1
                            .Columns(offs + iCol).Label = VST.mainres.GetString("reg.influential.residual.studentized") & sfx
                        End If
                        If chkSaveResJack.Checked Then
                            iCol += 1
                            .Columns(offs + iCol).Label = VST.mainres.GetString("reg.influential.residual.jackknife") & sfx
                        End If
                        If chkSaveLeverage.Checked Then
                            iCol += 1
                            .Columns(offs + iCol).Label = VST.mainres.GetString("reg.influential.leverage") & sfx
                        End If
                        If chkSaveCook.Checked Then
                            iCol += 1
                            .Columns(offs + iCol).Label = VST.mainres.GetString("reg.influential.cook") & sfx
                        End If
                        If chkSaveDFFITS.Checked Then
                            iCol += 1
                            .Columns(offs + iCol).Label = VST.mainres.GetString("reg.influential.dfit") & sfx
                        End If

                        ' Copies the whole sheetOut block at once, starting at row 0.
                        .SetClipValue(0, offs + 1, -1, -1, sheetOut.GetClipValue(0, 0, -1, -1))

                        ' iCol now equals the number of pasted columns, so only the new columns
                        ' are resized to their preferred width.
                        For iVar = offs + 1 To offs + iCol
                            .Columns(iVar).Width = .Columns(iVar).GetPreferredWidth
                        Next iVar
                    End With

                    With b
                        ' The target book is activated and shown on its new sheet, and the change
                        ' flag is set.
                        .Activate()
                        .vspBook.ActiveSheet = targetSheet
                        .SetChange(True, b, targetSheet)
                        .Show()
                    End With

                End If

            End If

            ' Result is available here because a table choice other than "nothing" is part of the
            ' condition that fills it.
            If Not rdbTableNothing.Checked Then

                rtbLog.SelectedText = vbCrLf
                ' The header has 14 columns, both confidence limits included. Data rows omit one
                ' limit in one-sided mode, so their later columns then shift left by one.
                rtbLog.SelectedText = "Index" + vbTab
                rtbLog.SelectedText = VST.mainres.GetString("reg.influential.row") + vbTab
                rtbLog.SelectedText = VST.mainres.GetString("reg.influential.label") + vbTab
                rtbLog.SelectedText = Variables(0).ColumnLabel + vbTab
                rtbLog.SelectedText = VST.mainres.GetString("reg.influential.fitted") + vbTab
                rtbLog.SelectedText = VST.mainres.GetString("reg.influential.stddev") + vbTab
                rtbLog.SelectedText = VST.mainres.GetString("reg.influential.lower") + vbTab
                rtbLog.SelectedText = VST.mainres.GetString("reg.influential.upper") + vbTab
                rtbLog.SelectedText = VST.mainres.GetString("reg.influential.residual") + vbTab
                rtbLog.SelectedText = VST.mainres.GetString("reg.influential.residual.studentized") + vbTab
                rtbLog.SelectedText = VST.mainres.GetString("reg.influential.residual.jackknife") + vbTab
                rtbLog.SelectedText = VST.mainres.GetString("reg.influential.leverage") + vbTab
                rtbLog.SelectedText = VST.mainres.GetString("reg.influential.cook") + vbTab
                rtbLog.SelectedText = VST.mainres.GetString("reg.influential.dfit") + vbTab
                rtbLog.SelectedText = vbCrLf

                'Critical values
                sngSP = Math.Abs(CType(objAxis.tInverse(sngLevel, NumObsSel - NumIndepVar - 1, alternativeDegreeOfFreedom), Double))
                ' The leverage cut-off is 3(p + 1)/n, capped at 0.99. Example: p = 2 and n = 20
                ' give 0.45, while n = 5 would give 1.8, which is capped to 0.99.
                sngLV = Math.Min(3 * (NumIndepVar + 1) / NumObsSel, 0.99)
                ' The Cook's D cut-off is the F quantile at 1 - level with p + 1 and n - p - 1
                ' degrees of freedom.
                sngCD = CType(objAxis.FInverse(1 - sngLevel, NumIndepVar + 1, NumObsSel - NumIndepVar - 1), Double)
                ' The DFFITS cut-off is 2 * sqrt((p + 1)/n). Example: p = 2 and n = 12 give 2 *
                ' 0.5 = 1.
                sngDFFIT = 2 * Math.Sqrt((NumIndepVar + 1) / NumObsSel)
                ' The jackknife t needs df n-p-2 >= 1. At n = p+2, sngUtrec keeps its default 0
                ' and the report prints "*" instead.
                If NumObsSel > NumIndepVar + 2 Then
                    sngUtrec = Math.Abs(CType(objAxis.tInverse(sngLevel, NumObsSel - NumIndepVar - 2, alternativeDegreeOfFreedom), Double))
                End If

                ' Each row is built completely first. The flags collected in StringSP decide
                ' whether the row is written.
                For i = 0 To NumObsSel - 1
                    StringSP = ""
                    s = s + i.ToString + vbTab
                    s = s + sheetOutUnordered.GetText(i, NumIndepVar + 1) + vbTab
                    s = s + sheetOutUnordered.GetText(i, NumIndepVar + 2) + vbTab
                    s = s + FormatNumber(Values(0)(i), iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbTab
                    s = s + FormatNumber(Result(0)(i), iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbTab
                    s = s + FormatNumber(Result(1)(i), iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbTab
                    If Not alternativeHypothesis = STAT.AlternativeHypothesis.RightSided Then
                        s = s + FormatNumber(Result(2)(i), iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbTab
                    End If
                    If Not alternativeHypothesis = STAT.AlternativeHypothesis.LeftSided Then
                        s = s + FormatNumber(Result(3)(i), iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbTab
                    End If
                    s = s + FormatNumber(Result(4)(i), iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbTab

                    'Studentized Residual
                    If Math.Abs(Result(5)(i)) > sngSP Then
                        ' S marks a studentized residual whose absolute value exceeds the absolute
                        ' critical t with n - p - 1 degrees of freedom.
                        StringSP = StringSP + "S"
                    End If
                    s = s + FormatNumber(Result(5)(i), iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbTab

                    'Jackknife Residual
                    If Math.Abs(Result(6)(i)) > sngUtrec Then
                        ' J marks a jackknife residual beyond the n - p - 2 critical value. When
                        ' that value was left at 0, any nonzero jackknife residual is marked.
                        StringSP = StringSP + "J"
                    End If
                    s = s + FormatNumber(Result(6)(i), iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbTab

                    'Leverage
                    If sngLeverage(i) > sngLV Then
                        ' L marks a leverage above the capped cut-off.
                        StringSP = StringSP + "L"
                    End If

                    s = s + FormatNumber(sngLeverage(i), iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbTab

                    'Cook's D
                    If Result(8)(i) > sngCD Then
                        ' C marks a Cook's D above the F quantile. D marks a DFFITS whose absolute
                        ' value is above its cut-off.
                        StringSP = StringSP + "C"
                    End If
                    s = s + FormatNumber(Result(8)(i), iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbTab

                    'DFFITS
                    If Math.Abs(Result(9)(i)) > sngDFFIT Then
                        StringSP = StringSP + "D"
                    End If
                    s = s + FormatNumber(Result(9)(i), iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbTab + StringSP + vbTab

                    ' A row is printed only if it carries at least one flag letter (S, J, L, C,
                    ' D), unless the full table is chosen.
                    If StringSP <> "" Or rdbTableFull.Checked Then rtbLog.SelectedText = s + vbCrLf
                    s = ""
                Next i

                s = s + vbCrLf
                ' The cut-off block is written after the table whenever the table is chosen, even
                ' if no row was flagged.
                s = s + localres.GetString("out.critical") + vbCrLf
                s = s + "   " + localres.GetString("out.critical.leverage") + FormatNumber(sngLV, iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbCrLf
                s = s + "   " + localres.GetString("out.critical.cook") + FormatNumber(sngCD, iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbCrLf
                s = s + "   " + localres.GetString("out.critical.dfit") + FormatNumber(sngDFFIT, iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbCrLf
                ' When n = p + 2 the report prints "*" for the jackknife threshold instead of the
                ' unset value.
                s = s + "   " + localres.GetString("out.critical.residual.jackknife") + IIf(NumObsSel = NumIndepVar + 2, "*", FormatNumber(sngUtrec, iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits)).ToString + vbCrLf
                s = s + "   " + localres.GetString("out.critical.residual.studentized") + FormatNumber(sngSP, iDigitsAfterDecimal, leadingdigit, negativenumbers, groupdigits) + vbCrLf

                rtbLog.SelectedText = s + vbCrLf
                s = ""
            End If

#Region " Graphics "

            Dim vstrPlot As PlotResidual
            Dim ChartForm As frmChart

            ' One chart window is created for each plot item. Result is filled here because a
            ' non-empty plot list is part of the condition that computes it.
            For Each vstrPlot In lstPlotResidual.Items
                ChartForm = VST.fMainForm.NewChart("", False)

                Dim varPlot As New ChartTools.Plot
                With varPlot
                    .ChartTitle = vstrPlot.Text
                    .XAxisTitle = vstrPlot.XAxis.Text
                    .YAxisTitle = vstrPlot.YAxis.Text
                    ' The point count is n, so every kept observation is one point.
                    .PointCount = NumObsSel
                End With

                With ChartForm
                    ChartTools.InitializeScatterPlot(.chtChart, varPlot, False)
                End With

                'Fill the chart values: Y axis first, then X axis
                ReDim ChartValues(1)
                ' ChartValues row 0 holds the Y values and row 1 the X values, each with n
                ' entries, as LoadScatterPlot reads them.
                ChartValues(0) = New Double(NumObsSel - 1) {}
                ChartValues(1) = New Double(NumObsSel - 1) {}

                For i = 0 To NumObsSel - 1
                    ' Y Axis
                    Select Case vstrPlot.YAxis.Axis
                        Case AxisElement.FittedValue
                            ChartValues(0)(i) = Result(0)(i)
                        Case AxisElement.JackknifeResidual
                            ChartValues(0)(i) = Result(6)(i)
                        Case AxisElement.Residual
                            ChartValues(0)(i) = Result(4)(i)
                        Case AxisElement.Response
                            ChartValues(0)(i) = Values(0)(i)
                        Case AxisElement.SquareAbsResidual
                            ' Plots the square root of the absolute residual.
                            ChartValues(0)(i) = Math.Sqrt(Math.Abs(Result(4)(i)))
                        Case AxisElement.StudentizedResidual
                            ChartValues(0)(i) = Result(5)(i)
                    End Select

                    ' X Axis
                    Select Case vstrPlot.XAxis.Axis
                        Case AxisElement.FittedValue
                            ChartValues(1)(i) = Result(0)(i)
                        Case AxisElement.JackknifeResidual
                            ChartValues(1)(i) = Result(6)(i)
                        Case AxisElement.Residual
                            ChartValues(1)(i) = Result(4)(i)
                        Case AxisElement.Response
                            ChartValues(1)(i) = Values(0)(i)
                        Case AxisElement.SquareAbsResidual
                            ChartValues(1)(i) = Math.Sqrt(Math.Abs(Result(4)(i)))
                        Case AxisElement.StudentizedResidual
                            ChartValues(1)(i) = Result(5)(i)
                    End Select
                Next i

                With ChartForm
                    ' The chart is loaded after both series are filled, and it is added to
                    ' ChartList once marked as changed.
                    ChartTools.LoadScatterPlot(.chtChart, ChartValues, varPlot, False, False)
                End With

                ChartForm.SetChange(True)
                ChartList.Items.Add(ChartForm)
            Next

#End Region 'Graphics

            rtbLog.SelectedText = vbCrLf

            ' If no existing report is selected, a new one is created.
            Report = CType(CType(cboWindow.SelectedItem, XData).Data, frmReport)

            ' The target report is taken from the window combo. A Nothing there means a new report
            ' window is created.
            If Report Is Nothing Then
                Report = VST.fMainForm.NewReport(False)
            End If

            With Report
                If VST.optReportRTF Then
                    ' The whole buffer is selected. The RTF length is used as the selection
                    ' length, so the selection reaches the end of the text before the indents are
                    ' applied.
                    rtbLog.SelectionStart = 0
                    rtbLog.SelectionLength = Len(rtbLog.Rtf)
                    ' Both indents come from LeftMargin. Example: LeftMargin 20 gives 567 * 20 /
                    ' 10 = 1134 for the left and the right indent.
                    rtbLog.SelectionIndent = CShort(567 * .LeftMargin / 10)
                    rtbLog.SelectionRightIndent = CShort(567 * .LeftMargin / 10)

                    ' Appends after the existing report content.
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    ' The RTF mode keeps the fonts and tab stops. The plain mode below copies only
                    ' the text.
                    .rtfReport.SelectedRtf = rtbLog.Rtf
                Else
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedText = rtbLog.Text
                End If
                ' The report is flagged as changed after either append path.
                .ChangeMade = True
            End With

            If VST.optNotificationNewReport Then
                Call VST.PlaySound(VST.gsNotificationNewReport, 1, 3)
            End If

            ' The dialog closes with OK only after the report has been appended.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()

        Catch err As XException
            ' XException carries the expected analysis failures (too few rows, singular matrix).
            ' The message is shown and the dialog stays open so the options can be changed.
            VST.SetMessage(err.Message)
            MsgBox(err.Message, MsgBoxStyle.Information)
        Catch err As Exception
            ' Any other exception is recorded, and the dialog closes with Abort. Nothing is
            ' appended to a report in that case.
            VST.SetMessage(err)
            Me.DialogResult = System.Windows.Forms.DialogResult.Abort
            Me.Close()
        Finally
            ' The Finally block runs on every exit path after the cast, including both error
            ' paths, so the grid layout is always resumed once it was suspended.
            If suspendedBook IsNot Nothing Then
                suspendedBook.vspBook.ResumeLayout()
            End If
        End Try

#End Region 'Analysis

    End Sub

End Class
