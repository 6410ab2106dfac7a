' Runs a curve-estimation regression when the dialog's OK button is pressed. The dialog is
' validated first, then the rows of the active sheet where the dependent and every independent
' value are numeric are copied into arrays. For each checked curve model it computes sums,
' population variances and covariances of the transformed variables, and from these the
' coefficients a and b, R², F and prediction bounds for each predictor. Results are appended to a
' report as a short table or a full per-model summary with optional ANOVA, and fitted values,
' residuals and bounds can be written to new sheets of a data book. The per-model arrays and the
' scratch sheets vsA and vsC are shared by these steps in order, so each step depends on the one
' before it.
#Region " Imports "

Imports System.Text
Imports Infragistics.Win.UltraWinToolbars
Imports FarPoint.Win.Spread
Imports Microsoft.VisualBasic.ControlChars
Imports EntisoftTools2_0.MathProbabilityClass
Imports System.Windows.Forms

Imports GaldaNex.Utilities_Convert.Utilities_Convert
Imports GaldaNex.Utilities_SpreadArray.Utilities_SpreadArray
Imports GaldaNex.Utilities_Arrays.Utilities_Arrays
Imports GaldaNex.TextBoxExtender

#End Region

#Region " Class frmRegressionCurve "

Partial Public Class frmRegressionCurve
    Inherits System.Windows.Forms.Form

#Region "Results and OK button"
#Region "cmdOK"

    ''' <summary>
    ''' Execute / OK button pressed
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' An expired license ends the handler silently, before any validation message or
        ' calculation.
        If VST.CurrentLicense.Expired Then Exit Sub

        ' Review basic dialog's validity without testing for margin
        If lstIndependent.Items.Count = 0 Then
            ' Every validation failure follows the same pattern: switch to the tab holding the
            ' control, show a message, focus the control, start its highlight timer and exit.
            ' These checks run before the Try block, so the form stays open for correction instead
            ' of closing in Finally.
            tabOptions.SelectedIndex = 0
            MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
            lstIndependent.Focus()
            STAT.ActivateTimer(lstIndependent)
            Exit Sub
        End If

        ' Only the first dependent item is used in the calculation below; any other items are only
        ' checked by the validation loop.
        If lstDependent.Items.Count = 0 Then
            tabOptions.SelectedIndex = 0
            MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
            lstDependent.Focus()
            STAT.ActivateTimer(lstDependent)
            Exit Sub
        End If

        ' At least one curve model must be ticked; the model loop below visits only the checked
        ' items.
        If lstModel.CheckedItems.Count = 0 Then
            tabOptions.SelectedTab = tbpStatistics
            MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
            lstModel.Focus()
            STAT.ActivateTimer(lstModel)
            Exit Sub
        End If

        ' The level must lie in the closed range 0 to 1; it is later passed to tInverse to get the
        ' critical t value for the confidence bounds.
        If STAT.CVal(txtLevel.Text) < 0 Or STAT.CVal(txtLevel.Text) > 1 Then
            tabOptions.SelectedTab = tbpHypothesis
            MsgBox(VST.mainres.GetString("value.nonvalid"), MsgBoxStyle.OkOnly + MsgBoxStyle.Information)
            txtLevel.Focus()
            txtLevel.SelectAll()
            STAT.ActivateTimer(txtLevel, Nothing)
            Exit Sub
        End If

        ' Test for variables validity 
        Dim vIndex As Variable
        ' The numeric test comes before the empty test, so a column that is both non-numeric and
        ' empty reports the numeric message.
        For Each vIndex In lstDependent.Items
            If vIndex.IsNumeric = False Then
                MsgBox(VST.mainres.GetString("variable.need.numeric"), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                tabOptions.SelectedTab = tbpData
                lstDependent.SelectedItem = vIndex
                lstDependent.Focus()
                STAT.ActivateTimer(lstDependent)
                Exit Sub
            End If
            If vIndex.IsEmpty Then
                tabOptions.SelectedTab = tbpData
                MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
                lstDependent.SelectedItem = vIndex
                lstDependent.Focus()
                STAT.ActivateTimer(lstDependent)
                Exit Sub
            End If
        Next

        ' The independent variables get the same two checks, so a bad predictor is selected in its
        ' own list.
        For Each vIndex In lstIndependent.Items
            If vIndex.IsNumeric = False Then
                MsgBox(VST.mainres.GetString("variable.need.numeric"), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                tabOptions.SelectedTab = tbpData
                lstIndependent.SelectedItem = vIndex
                lstIndependent.Focus()
                STAT.ActivateTimer(lstIndependent)
                Exit Sub
            End If
            If vIndex.IsEmpty Then
                tabOptions.SelectedTab = tbpData
                MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
                lstIndependent.SelectedItem = vIndex
                lstIndependent.Focus()
                STAT.ActivateTimer(lstIndependent)
                Exit Sub
            End If
        Next


        ' Scratch rich text buffer. Each SelectedText assignment inserts at the caret, so the
        ' report is built by appending. Its content is copied into the target report at the end,
        ' and the buffer is disposed in Finally.
        Dim rtfResult As New System.Windows.Forms.RichTextBox
        ' Declared outside the Try so Finally can resume layout, but only if the book was actually
        ' obtained.
        Dim bookLayout As frmBook = Nothing

        Try

            ' Set wait mouse cursor (used for time consumming properties)
            Cursor.Current = Cursors.WaitCursor

            ' Status display
            VST.fMainForm.stbMain.Panels("cbtStatusMsg").Text = Me.Text.Trim.ToUpper & " running..."

            ' Speed up
            bookLayout = CType(VST.fMainForm.ActiveMdiChild, frmBook)
            ' Suspended here and resumed in Finally. If the active MDI child is not a frmBook, the
            ' cast or the member access throws, and the Catch reports the error.
            bookLayout.vspBook.SuspendLayout()

            ' The combo's first entry gives -1, which FormatNumber treats as the regional default.
            ' Later entries give their index minus one; for example, index 3 gives 2 decimals.
            Dim digitsAfterDecimal As Integer = cboDigitsAfterDecimal.SelectedIndex - 1 'numbers of decimal cboDigitsAfterDecimal
            Dim bLeadingDigit As TriState = CType(cboLeadingDigit.SelectedItem, FormatSetting).Constant
            Dim bGroupDigits As TriState = CType(cboGroupDigits.SelectedItem, FormatSetting).Constant
            Dim bNegativeNumbers As TriState = CType(cboNegativeNumbers.SelectedItem, FormatSetting).Constant

            ' Statistic function
            Dim mathStat As New EntisoftTools2_0.MathProbabilityClass

            ' Declare
            Dim nVar As Integer = lstIndependent.Items.Count
            ' Counts all models, not only the checked ones, so the per-model arrays can be indexed
            ' by mi.ID. Each ID must therefore fall between 0 and nCurves-1.
            Dim nCurves As Integer = lstModel.Items.Count


            ' Date for the report
            With rtfResult
                ' When tab stops are configured, the buffer is first loaded from TabStopConvert,
                ' so the appended text uses those tab stops.
                If cboTabStop.Items.Count > 0 Then .LoadFile(GaldaNex.Library.RichText.VST.TabStopConvert(cboTabStop))
                .SelectedText = ChrW(164) & vbCrLf
                If VST.optLogVSTHeader Then .SelectedText = STAT.SetLogHeader() & vbCrLf
                ' Add Dialog title 
                .SelectionFont = New System.Drawing.Font(.SelectionFont, FontStyle.Bold)
                ' The dialog caption in upper case, between arrow markers, forms the bold report
                ' heading.
                .SelectedText = ">>>>>>>>>>>>>>>>  " & Me.Text.ToUpper & "  <<<<<<<<<<<<<<<<"
                .SelectionFont = New System.Drawing.Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = vbCrLf & vbCrLf
                ' Bold stays on for the optional title label; when there is no title, the next
                ' bold assignment makes this one harmless.
                .SelectionFont = New System.Drawing.Font(.SelectionFont, FontStyle.Bold)

                ' optional title
                If Not (txtTitle.Text = "") Then
                    .SelectedText = VST.mainres.GetString("dialog.title")
                    .SelectionFont = New System.Drawing.Font(.SelectionFont, FontStyle.Regular)
                    .SelectedText = txtTitle.Text & vbCrLf
                End If

                .SelectionFont = New System.Drawing.Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.databook")
                .SelectionFont = New System.Drawing.Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = CType(VST.fMainForm.ActiveMdiChild, frmBook).FileName & vbCrLf
                .SelectionFont = New System.Drawing.Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.activesheet")
                .SelectionFont = New System.Drawing.Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.SheetName & vbCrLf

                ' job parameters
                .SelectionFont = New System.Drawing.Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.variable.selected") & vbCrLf
                .SelectionFont = New System.Drawing.Font(.SelectionFont, FontStyle.Regular)

            End With
            ' uname is a text accumulator reused for every chunk of output. It is written to
            ' rtfResult and cleared after each chunk, so one chunk never leaks into the next.
            Dim uname As String, i As Integer
            uname = ""


            'first put columns name dependant variable
            Dim tVariable() As Variable
            ' Slot 0 holds the dependent variable, slots 1 to nVar the independents in list order,
            ' and slot nVar+1 a virtual constant column. For example, nVar = 2 gives indices 0 to
            ' 3.
            ReDim tVariable(nVar + 1)
            tVariable(0) = CType(lstDependent.Items(0), Variable)


            i = 1
            ' The dependent label is indented by one tab and each independent label by two tabs,
            ' giving a small tree in the report.
            uname = uname & Tab & tVariable(0).ColumnLabel & vbCrLf
            For Each vIndex In lstIndependent.Items
                uname = uname & Tab & Tab & vIndex.ColumnLabel & vbCrLf
                tVariable(i) = vIndex
                i = i + 1
            Next

            ' Add a virtual columnt to store facultative Constant 
            Dim vsCol As New FarPoint.Win.Spread.SheetView
            vsCol.Columns(0).Label = VST.mainres.GetString("reg.constant")
            tVariable(i) = New Variable(vsCol.Columns(0), Nothing)

            rtfResult.SelectedText = uname & vbCrLf : vsCol.Dispose()
            uname = ""

            ' Working sheet. Column 0 holds the dependent value, columns 1 to nVar the
            ' independents, pX a formula column for transformed values, pX2 the source row number
            ' and pLabel the source row label. Its last column hosts the formula cell cc.
            Dim vsA As New FarPoint.Win.Spread.SheetView

            Dim dlevel As Double
            dlevel = STAT.CVal(txtLevel.Text)


            Dim uci As String
            uci = FormatPercent(1.0 - dlevel, 0) & VST.mainres.GetString("test.ci")

            'hypothesis થી statistic table ઉપર task type select કરતી કરવા માટે 
            Dim hypo As STAT.AlternativeHypothesis
            ' ucrit is the tail count for tInverse: 1 for either one-sided test, 2 for two-sided.
            ' If no option is checked, hypo keeps its default enum value and ucrit stays Nothing.
            Dim ucrit As Object
            If rdbHypLeftSided.Checked Then
                hypo = STAT.AlternativeHypothesis.LeftSided
                ucrit = 1
            ElseIf rdbHypRightSided.Checked Then
                hypo = STAT.AlternativeHypothesis.RightSided
                ucrit = 1
            ElseIf rdbHypTwoSided.Checked Then
                hypo = STAT.AlternativeHypothesis.TwoSided
                ucrit = 2
            End If

            Dim sv As SheetView
            sv = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
            ' Rows match the source sheet's used data rows. The extra columns leave room for the
            ' helper columns: when the selected columns are distinct, the source width is at least
            ' nVar+1, so pLabel = nVar+3 always falls before the last column used by cc.
            vsA.RowCount = sv.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            vsA.ColumnCount = sv.GetLastNonEmptyColumn(NonEmptyItemFlag.Data) + 5


            ' Helper column positions. For example, nVar = 2 gives pX = 3, pX2 = 4 and pLabel = 5.
            Dim pX As Integer = nVar + 1
            Dim pX2 As Integer = nVar + 2
            Dim pLabel As Integer = nVar + 3

            Dim cc As Cell
            ' Used as a formula evaluator: a Formula is assigned and its computed Value is read
            ' back at once, so the cell is reused for every SUM and VARP below.
            cc = vsA.Cells(0, vsA.ColumnCount - 1)

            ' dMatrix(0) holds the dependent values and dMatrix(1..nVar) the predictors. Each is
            ' sized to the source row count here and trimmed to the kept-row count later.
            Dim dMatrix(nVar)() As Double
            ' Per model, index 0 refers to the transformed dependent and 1 to nVar to the
            ' transformed predictors. dGMatrix holds sums and dV2Matrix population variances.
            ' dBMatrix first holds raw cross-product sums, which are later turned into
            ' covariances.
            Dim dGMatrix(nCurves - 1)() As Double
            Dim dV2Matrix(nCurves - 1)() As Double
            Dim dBMatrix(nCurves - 1)() As Double

            'initialization the dimension of the array
            Dim p1 As Integer
            For p1 = 0 To nVar
                dMatrix(p1) = New Double(vsA.RowCount - 1) {}
            Next

            Dim p2 As Integer
            For p2 = 0 To nCurves - 1
                dGMatrix(p2) = New Double(nVar) {}
                dV2Matrix(p2) = New Double(nVar) {}
                dBMatrix(p2) = New Double(nVar) {}
            Next

            'affect data for actif sheet
            Dim j As Integer
            ' cpt starts at zero. It counts the kept rows and is also the next row to write in vsA
            ' and dMatrix.
            Dim cpt As Integer
            Dim val_temp As Double
            Dim val_temp2 As Double

            ' The Do While True block runs exactly once, because the final Exit Do always leaves
            ' it; it exists so an early Exit Do can abandon a row. A row is kept only if the
            ' dependent and every predictor are numeric. Otherwise cpt does not advance, and the
            ' next good row overwrites the partial data. For example, source dependents 1, "x", 3
            ' give cpt = 2.
            For i = 0 To sv.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                Do While True
                    If IsNumeric(sv.GetValue(i, tVariable(0).ColumnIndex)) Then
                        For j = 1 To nVar


                            If IsNumeric(sv.GetValue(i, tVariable(j).ColumnIndex)) Then
                                val_temp = CType(sv.GetValue(i, tVariable(j).ColumnIndex), Double)
                                dMatrix(j)(cpt) = val_temp
                                vsA.SetText(cpt, j, CStr(val_temp))
                            Else
                                ' Clears data in row cpt, columns 1 to nVar, removing predictor
                                ' values already written for the rejected row.
                                vsA.ClearRange(cpt, 1, 1, nVar, True)
                                Exit Do
                            End If
                        Next
                        val_temp = CType(sv.GetValue(i, tVariable(0).ColumnIndex), Double)
                        dMatrix(0)(cpt) = val_temp
                        vsA.SetText(cpt, 0, CStr(val_temp))

                        ' Stores the 1-based source row number and the source row label. The label
                        ' is copied into each output block later.
                        vsA.SetText(cpt, pX2, (i + 1).ToString)
                        vsA.SetText(cpt, pLabel, sv.GetRowLabel(i, 0))
                        cpt = cpt + 1

                    Else
                        Exit Do
                    End If
                    Exit Do
                Loop
            Next

            Dim sCriti As Double

            'faire avec excel fonction tinverse, avec son etat intiale  
            sCriti = CType(mathStat.tInverse(dlevel, cpt - 2, ucrit), Double)

            ' Trims each column to the kept rows so every later loop over 0 to cpt-1 matches the
            ' array length; cpt = 0 leaves empty arrays.
            For i = 0 To nVar
                ReDim Preserve dMatrix(i)(cpt - 1)
            Next i


            sv = Nothing

            ' Cache of sums and variances shared across models. Row 0 holds sums of raw values,
            ' row 1 sums of LN values, and row 2 sums of the reciprocal transform (LN(1/y) for the
            ' dependent, 1/x for predictors). Rows 10, 11 and 12 hold the matching VARP values.
            ' Column 0 is the dependent and columns 1 to nVar the predictors. An empty cell means
            ' the value has not been computed yet.
            Dim vsC As New SheetView

            vsC.ColumnCount = nVar + 1
            vsC.RowCount = 20

            ' The first Select chooses the dependent's transform and the second chooses the
            ' predictor's transform for the same model.
            Dim mi As CurveModel
            For Each mi In lstModel.CheckedItems
                Select Case mi.ID
                    Case ModelID.linear, ModelID.logarithmic, ModelID.inverse

                        ' Linear, logarithmic and inverse models use the untransformed dependent.
                        ' The range covers every vsA row, for example A1:A50 when RowCount is 50
                        ' and column 0's label is A. Rows past cpt stay blank in columns 0 to
                        ' nVar.
                        If vsC.Cells(0, 0).Value Is Nothing Then

                            Dim r1 As String
                            r1 = vsA.GetColumnAutoText(0) & "1:" & vsA.GetColumnAutoText(0) & vsA.RowCount.ToString

                            cc.Formula = "SUM(" & r1 & ")"
                            vsC.Cells(0, 0).Value = cc.Value

                            cc.Formula = "VARP(" & r1 & ")"

                            vsC.Cells(10, 0).Value = cc.Value
                        End If

                        dGMatrix(mi.ID)(0) = CDbl(vsC.Cells(0, 0).Value)

                        dV2Matrix(mi.ID)(0) = CDbl(vsC.Cells(10, 0).Value)

                    Case ModelID.exponential, ModelID.compound, ModelID.smodel, ModelID.growth, ModelID.power

                        If vsC.Cells(1, 0).Value Is Nothing Then


                            Dim r1 As String
                            ' The column formula uses a relative row reference, so each row of pX
                            ' holds the LN of that row's dependent. pX is overwritten by later
                            ' transforms, so its SUM and VARP must be read and cached immediately.
                            vsA.Columns(pX).Formula = "LN(" & vsA.GetColumnAutoText(0) & "1)"

                            r1 = vsA.GetColumnAutoText(pX) & "1:" & vsA.GetColumnAutoText(pX) & vsA.RowCount.ToString

                            cc.Formula = "SUM(" & r1 & ")"
                            vsC.Cells(1, 0).Value = cc.Value
                            cc.Formula = "VARP(" & r1 & ")"
                            vsC.Cells(11, 0).Value = cc.Value

                        End If

                        dGMatrix(mi.ID)(0) = CDbl(vsC.Cells(1, 0).Value)

                        dV2Matrix(mi.ID)(0) = CDbl(vsC.Cells(11, 0).Value)


                    Case ModelID.logistic

                        If vsC.Cells(2, 0).Value Is Nothing Then

                            Dim r1 As String

                            ' Logistic regresses LN(1/y), so its sums differ from the other
                            ' log-based models and get their own cache rows.
                            vsA.Columns(pX).Formula = "LN(1/" & vsA.GetColumnAutoText(0) & "1)"
                            r1 = vsA.GetColumnAutoText(pX) & "1:" & vsA.GetColumnAutoText(pX) & vsA.RowCount.ToString
                            cc.Formula = "SUM(" & r1 & ")"
                            vsC.Cells(2, 0).Value = cc.Value
                            cc.Formula = "VARP(" & r1 & ")"
                            vsC.Cells(12, 0).Value = cc.Value
                        End If

                        dGMatrix(mi.ID)(0) = CDbl(vsC.Cells(2, 0).Value)

                        dV2Matrix(mi.ID)(0) = CDbl(vsC.Cells(12, 0).Value)


                End Select
                ' Predictor transform by model: raw x for exponential, growth, linear, compound
                ' and logistic; LN(x) for power and logarithmic; 1/x for inverse and smodel.
                Select Case mi.ID

                    Case ModelID.exponential, ModelID.growth, ModelID.linear, ModelID.compound, ModelID.logistic

                        For i = 1 To nVar

                            If vsC.Cells(0, i).Value Is Nothing Then

                                Dim r1 As String

                                r1 = vsA.GetColumnAutoText(i) & "1:" & vsA.GetColumnAutoText(i) & vsA.RowCount.ToString

                                cc.Formula = "SUM(" & r1 & ")"
                                vsC.Cells(0, i).Value = cc.Value

                                cc.Formula = "VARP(" & r1 & ")"

                                vsC.Cells(10, i).Value = cc.Value

                            End If

                            dGMatrix(mi.ID)(i) = CDbl(vsC.Cells(0, i).Value)

                            dV2Matrix(mi.ID)(i) = CDbl(vsC.Cells(10, i).Value)

                        Next i

                    Case ModelID.power, ModelID.logarithmic

                        For i = 1 To nVar

                            If vsC.Cells(1, i).Value Is Nothing Then

                                Dim r1 As String
                                ' Reuses the same helper column as the dependent transform. That
                                ' is safe only because every dependent value was already cached in
                                ' vsC before this point.
                                vsA.Columns(pX).Formula = "LN(" & vsA.GetColumnAutoText(i) & "1)"

                                r1 = vsA.GetColumnAutoText(pX) & "1:" & vsA.GetColumnAutoText(pX) & vsA.RowCount.ToString

                                cc.Formula = "SUM(" & r1 & ")"
                                vsC.Cells(1, i).Value = cc.Value
                                cc.Formula = "VARP(" & r1 & ")"
                                vsC.Cells(11, i).Value = cc.Value

                            End If

                            dGMatrix(mi.ID)(i) = CDbl(vsC.Cells(1, i).Value)
                            dV2Matrix(mi.ID)(i) = CDbl(vsC.Cells(11, i).Value)
                        Next i


                    Case ModelID.inverse, ModelID.smodel

                        For i = 1 To nVar

                            If vsC.Cells(2, i).Value Is Nothing Then

                                Dim r1 As String
                                ' Reciprocal of each predictor value; a zero predictor makes this
                                ' formula fail for that row.
                                vsA.Columns(pX).Formula = "1/" & vsA.GetColumnAutoText(i) & "1"

                                r1 = vsA.GetColumnAutoText(pX) & "1:" & vsA.GetColumnAutoText(pX) & vsA.RowCount.ToString

                                cc.Formula = "SUM(" & r1 & ")"
                                vsC.Cells(2, i).Value = cc.Value

                                cc.Formula = "VARP(" & r1 & ")"

                                vsC.Cells(12, i).Value = Val(cc.Value)

                            End If

                            dGMatrix(mi.ID)(i) = CDbl(vsC.Cells(2, i).Value)
                            dV2Matrix(mi.ID)(i) = CDbl(vsC.Cells(12, i).Value)
                        Next i


                End Select

            Next

            ' All cached sums are already copied into the model arrays, so vsC is wiped and reused
            ' as a cache for the cross-product sums below.
            vsC.ClearRange(-1, -1, -1, -1, True)
            'to manipulate matrix more easier 
            Dim vari As Integer
            ' Builds the raw sum of (transformed x) × (transformed y) over kept rows for each
            ' predictor and model. For linear with x = 1, 2 and y = 3, 5, the sum is 1×3 + 2×5 =
            ' 13.
            For vari = 1 To nVar

                For Each mi In lstModel.CheckedItems

                    val_temp = 0

                    Select Case mi.ID
                        ' Exponential, compound and growth all need Σ x·LN(y), so only these three
                        ' share a cached value in row 0. The other models accumulate directly into
                        ' dBMatrix, which starts at zero.
                        Case ModelID.exponential, ModelID.compound, ModelID.growth
                            If vsC.Cells(0, vari).Value Is Nothing Then
                                For i = 0 To cpt - 1
                                    val_temp = val_temp + dMatrix(vari)(i) * Math.Log(dMatrix(0)(i))
                                Next i
                                vsC.Cells(0, vari).Value = val_temp

                            End If
                            dBMatrix(mi.ID)(vari) = CDbl(vsC.Cells(0, vari).Value)
                        Case ModelID.inverse
                            For i = 0 To cpt - 1
                                dBMatrix(mi.ID)(vari) = dBMatrix(mi.ID)(vari) + 1 / dMatrix(vari)(i) * dMatrix(0)(i)

                            Next i

                        Case ModelID.linear
                            For i = 0 To cpt - 1
                                dBMatrix(mi.ID)(vari) = dBMatrix(mi.ID)(vari) + dMatrix(vari)(i) * dMatrix(0)(i)
                            Next i

                        Case ModelID.logarithmic
                            For i = 0 To cpt - 1
                                dBMatrix(mi.ID)(vari) = dBMatrix(mi.ID)(vari) + Math.Log(dMatrix(vari)(i)) * dMatrix(0)(i)
                            Next i

                        Case ModelID.logistic
                            For i = 0 To cpt - 1
                                ' Logistic pairs the raw predictor with LN(1/y), matching the
                                ' dependent transform cached for it.
                                dBMatrix(mi.ID)(vari) = dBMatrix(mi.ID)(vari) + dMatrix(vari)(i) * Math.Log(1 / dMatrix(0)(i))
                            Next i

                        Case ModelID.power
                            For i = 0 To cpt - 1
                                dBMatrix(mi.ID)(vari) = dBMatrix(mi.ID)(vari) + Math.Log(dMatrix(vari)(i)) * Math.Log(dMatrix(0)(i))
                            Next i

                        Case ModelID.smodel
                            For i = 0 To cpt - 1
                                dBMatrix(mi.ID)(vari) = dBMatrix(mi.ID)(vari) + 1 / dMatrix(vari)(i) * Math.Log(dMatrix(0)(i))
                            Next i

                    End Select

                Next
            Next vari

            Dim r As Integer
            For r = 1 To nVar
                For Each mi In lstModel.CheckedItems

                    ' Converts each cross-product sum into a population covariance, Σxy/n −
                    ' Σx·Σy/n². Continuing the example, 13/2 − 3×8/4 = 0.5. Both sums come from
                    ' the same model, so their transforms match.
                    dBMatrix(mi.ID)(r) = dBMatrix(mi.ID)(r) / cpt - dGMatrix(mi.ID)(r) * dGMatrix(mi.ID)(0) / cpt / cpt

                Next

            Next

            ' calcul Mean Square, Somme of Square, etc"

            Dim misc As Boolean
            ' Any per-row output (fitted values, residuals or bounds) turns on creation of output
            ' sheets.
            misc = chkSaveFit.Checked Or chkSaveRes.Checked
            misc = misc Or chkSaveFitCI.Checked

            ' Headers for one model block, in the same order as the SetValue calls below: label,
            ' dependent, optional fitted, residual, lower and upper. The lower bound is left out
            ' for a right-sided test and the upper for a left-sided one; two-sided gets both.
            Dim uheader As System.Collections.ArrayList
            Dim hVat() As String
            Dim aTitre() As String
            Dim h As Integer

            If misc Then

                uheader = New System.Collections.ArrayList()

                uheader.Add(VST.mainres.GetString("reg.influential.label"))
                uheader.Add(tVariable(0).ColumnLabel)

                If chkSaveFit.Checked Then
                    uheader.Add(VST.mainres.GetString("reg.influential.fitted"))
                End If

                If chkSaveRes.Checked Then
                    uheader.Add(VST.mainres.GetString("reg.influential.residual"))
                End If

                If chkSaveFitCI.Checked And hypo <> STAT.AlternativeHypothesis.RightSided Then
                    uheader.Add(VST.mainres.GetString("reg.influential.lower"))
                End If
                If chkSaveFitCI.Checked And hypo <> STAT.AlternativeHypothesis.LeftSided Then
                    uheader.Add(VST.mainres.GetString("reg.influential.upper"))
                End If

                ReDim hVat(uheader.Count - 1)
                ' One spanning title per checked model, taken from its description, placed above
                ' each block of hVat columns.
                ReDim aTitre(lstModel.CheckedItems.Count - 1)
                For h = 0 To uheader.Count - 1
                    hVat(h) = uheader.Item(h).ToString
                Next

                h = 0
                For Each mi In lstModel.CheckedItems
                    aTitre(h) = mi.Description
                    h = h + 1
                Next



                ' Writes to the book chosen in the storage combo, or to a newly created book when
                ' that entry carries no data.
                Book = CType(cboStorage.SelectedItem, XData).Data
                If Book Is Nothing Then Book = VST.fMainForm.NewDataBook(False, 3)

                Book.SetChange(True, Book)

            End If

            ' Print short report
            If rdbReportShort.Checked Then
                ' The short report gets a single bold header row here; each predictor and model
                ' pair later adds one tab-separated row under it.
                With rtfResult
                    .SelectedText = vbCrLf
                    .SelectionFont = New System.Drawing.Font(.SelectionFont, FontStyle.Bold)

                    .SelectedText = VST.mainres.GetString("reg.predictor.2") & vbTab
                    .SelectedText = VST.mainres.GetString("reg.model") & vbTab
                    .SelectedText = VST.mainres.GetString("reg.formula") & vbTab
                    .SelectedText = "RSQ" & vbTab
                    .SelectedText = "d.f." & vbTab
                    .SelectedText = "F" & vbTab
                    .SelectedText = VST.mainres.GetString("test.p-value") & vbTab
                    .SelectedText = "a" & vbTab
                    .SelectedText = "b" & vbCrLf
                    .SelectionFont = New System.Drawing.Font(.SelectionFont, FontStyle.Regular)

                End With
            End If

            Dim si As SheetView
            Dim opl As Integer
            Dim nc As Integer
            Dim q As Integer
            Dim dLnUpartY, dUdeltaI, dUdeltaS As Double

            ' Each predictor gets its own output sheet. opl is the starting column of the current
            ' model's block within that sheet and is reset for every sheet.
            For r = 1 To nVar

                'initialization for the misc

                If misc Then
                    si = STAT.SheetGetFreeNonEmpty(Book)
                    opl = 0
                    If si.Tag Is Nothing Then si.Tag = New Summary(True)
                    DirectCast(si.Tag, Summary).Modified = Date.Now
                    si.RowCount = cpt
                    ' Sized as predictors × models × headers. For example, 2 predictors, 3 models
                    ' and 4 headers give 24 columns, and each model block here writes 4 of them.
                    si.ColumnCount = nVar * (lstModel.CheckedItems.Count) * (hVat.Length)

                    Dim NcellVariable As New FarPoint.Win.Spread.CellType.NumberCellType
                    'number of decimal
                    NcellVariable.DecimalPlaces = 5

                    ' All columns show numbers with 5 decimals, then the first column of each
                    ' block becomes a general cell so row labels display as text. The q ×
                    ' hVat.Length positions match how opl advances per block.
                    si.Columns(0, si.ColumnCount - 1).CellType = NcellVariable

                    For q = 0 To lstModel.CheckedItems.Count - 1
                        si.Columns(q * hVat.Length).CellType = New FarPoint.Win.Spread.CellType.GeneralCellType
                    Next

                    ' The sheet is named after the dependent plus a suffix not yet used in the
                    ' book.
                    si.SheetName = tVariable(0).ColumnLabel & STAT.SheetGetFreeSuffixe(Book.vspBook)

                    STAT.ColumnSetHeaderCellSpans(si, hVat, aTitre, Nothing)

                End If

                'loop for the different type of model
                For Each mi In lstModel.CheckedItems

                    Dim RSquar As Double

                    ' R² is covariance squared over the product of both population variances. In
                    ' the example, variance of x is 0.25 and variance of y is 1, so 0.25/0.25/1 =
                    ' 1.
                    RSquar = (dBMatrix(mi.ID)(r) * dBMatrix(mi.ID)(r)) / dV2Matrix(mi.ID)(r) / dV2Matrix(mi.ID)(0)

                    Dim Beta1, Beta0 As Double

                    ' Least squares on the transformed scale: slope = cov/var(x) and intercept =
                    ' mean(y) − slope × mean(x). In the example, 0.5/0.25 = 2 and 4 − 2×1.5 = 1,
                    ' giving y = 1 + 2x.
                    Beta1 = dBMatrix(mi.ID)(r) / dV2Matrix(mi.ID)(r)

                    Beta0 = dGMatrix(mi.ID)(0) / cpt - Beta1 * dGMatrix(mi.ID)(r) / cpt

                    ' le modele exponential, power, compound et logistic sont toujours applique avec le LN pour la constant 
                    If mi.ID = ModelID.exponential OrElse mi.ID = ModelID.power OrElse mi.ID = ModelID.compound OrElse mi.ID = ModelID.logistic Then
                        Beta0 = Math.Exp(Beta0)
                    End If

                    ' Logistic and compound also turn the slope into a multiplicative factor,
                    ' which is then used as the base in Math.Pow when predicting.
                    If mi.ID = ModelID.logistic Then
                        Beta1 = Math.Exp(Beta1)
                    End If
                    If mi.ID = ModelID.compound Then Beta1 = Math.Exp(Beta1)

                    ' Full report
                    If rdbReportFull.Checked Then

                        ' The full report writes a block per model: response, predictor, model
                        ' description, then a summary table.
                        With rtfResult
                            .SelectedText = vbCrLf

                            .SelectionFont = New System.Drawing.Font(.SelectionFont, FontStyle.Bold)
                            .SelectedText = localres.GetString("out.curve") & vbCrLf
                            .SelectionFont = New System.Drawing.Font(.SelectionFont, FontStyle.Regular)
                            .SelectedText = New String(" "c, 5) & VST.mainres.GetString("reg.response") & tVariable(0).ColumnLabel & vbCrLf
                            .SelectedText = New String(" "c, 5) & VST.mainres.GetString("reg.predictor") & tVariable(r).ColumnLabel & vbCrLf
                            .SelectedText = New String(" "c, 5) & mi.Description & vbCrLf

                            .SelectedText = vbCrLf
                            .SelectedText = VST.mainres.GetString("reg.summary") & vbCrLf
                            .SelectionFont = New System.Drawing.Font(.SelectionFont, FontStyle.Italic)
                            .SelectedText = "a" & vbTab & "b" & vbTab & VST.mainres.GetString("reg.r2") & vbCrLf
                            .SelectionFont = New System.Drawing.Font(.SelectionFont, FontStyle.Regular)

                        End With

                        ' a, b and R² on one line, followed by R, R², adjusted R² and the residual
                        ' standard error.
                        uname = FormatNumber(Beta0, digitsAfterDecimal, bLeadingDigit, bNegativeNumbers, bGroupDigits) & Tab

                        uname = uname & FormatNumber(Beta1, digitsAfterDecimal, bLeadingDigit, bNegativeNumbers, bGroupDigits) & Tab & FormatNumber(RSquar, digitsAfterDecimal, bLeadingDigit, bNegativeNumbers, bGroupDigits) & vbCrLf & vbCrLf
                        uname = uname & VST.mainres.GetString("reg.r") & Tab
                        uname = uname & FormatNumber(Math.Sqrt(RSquar), digitsAfterDecimal, bLeadingDigit, bNegativeNumbers, bGroupDigits) & vbCrLf
                        uname = uname & VST.mainres.GetString("reg.r2") & Tab
                        uname = uname & FormatNumber(RSquar, digitsAfterDecimal, bLeadingDigit, bNegativeNumbers, bGroupDigits) & vbCrLf

                        uname = uname & VST.mainres.GetString("reg.ra") & Tab
                        ' Adjusted R² = (R²(n−1) − 1)/(n−2), which equals 1 − (1−R²)(n−1)/(n−2).
                        ' For example, R² = 0.81 and n = 12 give 0.791.
                        val_temp = (RSquar * (cpt - 1) - 1) / (cpt - 2)
                        uname = uname & FormatNumber(val_temp, digitsAfterDecimal, bLeadingDigit, bNegativeNumbers, bGroupDigits) & vbCrLf
                        uname = uname & VST.mainres.GetString("reg.residual.stderr") & Tab
                        ' n × var(y) is the total sum of squares, so this is sqrt(SSE/(n−2)). For
                        ' example, n = 12, var(y) = 2 and R² = 0.81 give sqrt(0.456) ≈ 0.675.
                        val_temp = Math.Sqrt(cpt / (cpt - 2) * dV2Matrix(mi.ID)(0) * (1 - RSquar))

                        uname = uname & FormatNumber(val_temp, digitsAfterDecimal, bLeadingDigit, bNegativeNumbers, bGroupDigits) & vbCrLf

                        uname = uname & vbCrLf & vbCrLf

                    Else
                        'for short report
                        uname = uname & tVariable(r).ColumnLabel & vbTab
                        ' One short-report row: predictor, model name, formula, R², residual df,
                        ' F, p-value, a and b.
                        uname = uname & mi.Text & vbTab
                        uname = uname & mi.Formula & vbTab
                        uname = uname & FormatNumber(RSquar, digitsAfterDecimal, bLeadingDigit, bNegativeNumbers, bGroupDigits) & vbTab
                        uname = uname & (cpt - 2).ToString & vbTab
                        ' F with 1 and n−2 degrees of freedom is R²/(1−R²) × (n−2). For example,
                        ' R² = 0.81 and n = 12 give about 42.63. The p-value is one minus its
                        ' cumulative F probability.
                        val_temp = RSquar / (1 - RSquar) * (cpt - 2)
                        uname = uname & FormatNumber(val_temp, digitsAfterDecimal, bLeadingDigit, bNegativeNumbers, bGroupDigits) & vbTab

                        val_temp2 = CDbl(mathStat.FCDF(val_temp, 1, cpt - 2))

                        uname = uname & FormatNumber(1 - val_temp2, digitsAfterDecimal, bLeadingDigit, bNegativeNumbers, bGroupDigits) & vbTab
                        uname = uname & FormatNumber(Beta0, digitsAfterDecimal, bLeadingDigit, bNegativeNumbers, bGroupDigits) & vbTab
                        uname = uname & FormatNumber(Beta1, digitsAfterDecimal, bLeadingDigit, bNegativeNumbers, bGroupDigits) & vbCrLf
                    End If
                    ' Display test

                    rtfResult.SelectedText = uname
                    uname = ""

                    ' The ANOVA table is written only in the full report. Using var(y) = 2, n = 12
                    ' and R² = 0.81: the total SS is 24, the regression SS is 19.44 (1 df, so its
                    ' mean square is equal), and the residual SS is 4.56 with a mean square of
                    ' 0.456.
                    If chkAnova.Checked AndAlso rdbReportFull.Checked Then

                        With rtfResult

                            .SelectedText = vbCrLf
                            .SelectedText = New String(" "c, 7) & VST.mainres.GetString("reg.anova") & vbCrLf
                            .SelectionFont = New System.Drawing.Font(.SelectionFont, FontStyle.Italic)
                            .SelectedText = vbTab & VST.mainres.GetString("test.df.s") _
                                                  & vbTab & VST.mainres.GetString("anova.sce") _
                                                  & vbTab & VST.mainres.GetString("anova.sce.mean") _
                                                  & vbTab & "F" & vbTab & "Signif F" & vbCrLf

                        End With

                        uname = VST.mainres.GetString("reg.regression") & vbTab
                        uname = uname & Str(1) & vbTab
                        uname = uname & FormatNumber(RSquar * dV2Matrix(mi.ID)(0) * cpt, digitsAfterDecimal, bLeadingDigit, bNegativeNumbers, bGroupDigits) & vbTab
                        uname = uname & FormatNumber(RSquar * dV2Matrix(mi.ID)(0) * cpt, digitsAfterDecimal, bLeadingDigit, bNegativeNumbers, bGroupDigits) & Tab
                        val_temp = RSquar / (1 - RSquar) * (cpt - 2)
                        uname = uname & FormatNumber(val_temp, digitsAfterDecimal, bLeadingDigit, bNegativeNumbers, bGroupDigits) & vbTab

                        val_temp2 = CDbl(mathStat.FCDF(val_temp, 1, cpt - 2))

                        uname = uname & FormatNumber(1 - val_temp2, digitsAfterDecimal, bLeadingDigit, bNegativeNumbers, bGroupDigits) & vbCrLf

                        uname = uname & VST.mainres.GetString("reg.residual") & vbTab
                        uname = uname & (cpt - 2).ToString & vbTab
                        uname = uname & FormatNumber(dV2Matrix(mi.ID)(0) * (1 - RSquar) * cpt, digitsAfterDecimal, bLeadingDigit, bNegativeNumbers, bGroupDigits) & vbTab
                        uname = uname & FormatNumber(dV2Matrix(mi.ID)(0) * (1 - RSquar) * cpt / (cpt - 2), digitsAfterDecimal, bLeadingDigit, bNegativeNumbers, bGroupDigits) & vbCrLf

                        uname = uname & "Total" & vbTab
                        uname = uname & (cpt - 1).ToString & vbTab
                        uname = uname & FormatNumber(dV2Matrix(mi.ID)(0) * cpt, digitsAfterDecimal, bLeadingDigit, bNegativeNumbers, bGroupDigits) & vbCrLf
                        uname = uname & vbCrLf & vbCrLf

                        rtfResult.SelectedText = uname
                        uname = ""
                    End If

                    If misc Then

                        ' nc starts at −1 for each row, so the first value lands at column opl.
                        ' Each optional column advances nc only when written, which keeps the
                        ' values aligned with hVat.
                        For i = 0 To cpt - 1
                            nc = -1
                            Dim dUdelta As Double
                            Dim ZPrev As Double


                            ' Predictions are computed on the original y scale with the
                            ' back-transformed coefficients. For logistic, y = 1/(a·b^x).
                            Select Case mi.ID
                                Case ModelID.compound
                                    dUdelta = Beta0 * Math.Pow(Beta1, dMatrix(r)(i))

                                Case ModelID.exponential
                                    dUdelta = Beta0 * Math.Exp(Beta1 * dMatrix(r)(i))

                                Case ModelID.growth
                                    dUdelta = Math.Exp(Beta0 + Beta1 * dMatrix(r)(i))

                                Case ModelID.inverse
                                    dUdelta = Beta0 + Beta1 / dMatrix(r)(i)

                                Case ModelID.linear
                                    dUdelta = Beta0 + Beta1 * dMatrix(r)(i)

                                Case ModelID.logarithmic
                                    dUdelta = Beta0 + Beta1 * Math.Log(dMatrix(r)(i))

                                Case ModelID.logistic : dUdelta = 1 / (Beta0 * Math.Pow(Beta1, dMatrix(r)(i)))
                                Case ModelID.power : dUdelta = Beta0 * Math.Pow(dMatrix(r)(i), Beta1)
                                Case ModelID.smodel : dUdelta = Math.Exp(Beta0 + Beta1 / dMatrix(r)(i))

                            End Select
                            nc = nc + 1

                            ' Save row label
                            si.SetValue(i, opl + nc, vsA.GetValue(i, pLabel))

                            ' Save dependent value
                            nc = nc + 1
                            si.SetValue(i, opl + nc, dMatrix(0)(i))

                            If chkSaveFit.Checked Then

                                ' Save dependent fitted
                                nc = nc + 1
                                si.SetValue(i, opl + nc, dUdelta)
                            End If

                            'Save residual
                            If chkSaveRes.Checked Then
                                nc = nc + 1
                                si.SetValue(i, opl + nc, dMatrix(0)(i) - dUdelta)
                            End If

                            If chkSaveFitCI.Checked Then

                                ' ZPrev is the predictor on the scale used in the fit (LN or
                                ' reciprocal where the model transforms x), so its distance from
                                ' the mean matches dGMatrix.
                                ZPrev = dMatrix(r)(i)

                                Select Case mi.ID
                                    Case ModelID.logarithmic, ModelID.power
                                        ZPrev = Math.Log(ZPrev)
                                    Case ModelID.inverse, ModelID.smodel
                                        ZPrev = 1 / ZPrev
                                End Select

                                ' Standard error for predicting a new observation on the fitted
                                ' scale: s²(1 + 1/n + (z − z̄)²/(n·var(z))), with s² =
                                ' n·var(y)(1−R²)/(n−2), rearranged into the two steps shown.
                                val_temp = (1 - RSquar) * dV2Matrix(mi.ID)(0) / (cpt - 2) / dV2Matrix(mi.ID)(r)
                                val_temp = val_temp * ((cpt + 1) * dV2Matrix(mi.ID)(r) + (ZPrev - dGMatrix(mi.ID)(r) / cpt) ^ 2)
                                val_temp = Math.Sqrt(val_temp)

                                ' Models fitted on log scales build the interval around the log
                                ' prediction and then exponentiate, so the bounds are not
                                ' symmetric about the fitted value. Logistic swaps the signs
                                ' because y = 1/exp(...). The remaining models use a symmetric ± t
                                ' × se around dUdelta.
                                Select Case mi.ID
                                    Case ModelID.exponential

                                        dLnUpartY = Math.Log(Beta0) + Beta1 * dMatrix(r)(i)
                                        dUdeltaI = Math.Exp(dLnUpartY - (sCriti * val_temp))
                                        dUdeltaS = Math.Exp(dLnUpartY + (sCriti * val_temp))
                                    Case ModelID.power
                                        dLnUpartY = Math.Log(Beta0) + (Beta1 * Math.Log(dMatrix(r)(i)))
                                        dUdeltaI = Math.Exp(dLnUpartY - (sCriti * val_temp))
                                        dUdeltaS = Math.Exp(dLnUpartY + (sCriti * val_temp))
                                    Case ModelID.smodel
                                        dLnUpartY = Beta0 + Beta1 / dMatrix(r)(i)
                                        dUdeltaI = Math.Exp(dLnUpartY - (sCriti * val_temp))
                                        dUdeltaS = Math.Exp(dLnUpartY + (sCriti * val_temp))
                                    Case ModelID.compound
                                        dLnUpartY = Math.Log(Beta0) + Math.Log(Beta1) * dMatrix(r)(i)
                                        dUdeltaI = Math.Exp(dLnUpartY - (sCriti * val_temp))
                                        dUdeltaS = Math.Exp(dLnUpartY + (sCriti * val_temp))
                                    Case ModelID.logistic
                                        dLnUpartY = Math.Log(Beta0) + (Math.Log(Beta1) * dMatrix(r)(i))
                                        dUdeltaI = 1 / Math.Exp(dLnUpartY + (sCriti * val_temp))
                                        dUdeltaS = 1 / Math.Exp(dLnUpartY - (sCriti * val_temp))
                                    Case ModelID.growth
                                        dLnUpartY = Beta0 + (Beta1 * dMatrix(r)(i))
                                        dUdeltaI = Math.Exp(dLnUpartY - (sCriti * val_temp))
                                        dUdeltaS = Math.Exp(dLnUpartY + (sCriti * val_temp))
                                    Case Else
                                        dUdeltaI = dUdelta - sCriti * val_temp
                                        dUdeltaS = dUdelta + sCriti * val_temp
                                End Select

                                ' Lower
                                If hypo <> STAT.AlternativeHypothesis.RightSided Then
                                    nc = nc + 1
                                    si.SetValue(i, opl + nc, dUdeltaI)
                                End If

                                ' Upper
                                If hypo <> STAT.AlternativeHypothesis.LeftSided Then
                                    nc = nc + 1
                                    si.SetValue(i, opl + nc, dUdeltaS)
                                End If

                            End If

                        Next i
                    End If
                    ' Moves to the next model's block by the number of columns just written.
                    opl = opl + (nc + 1)
                Next
            Next r

            ' The book is shown with the sheet of the last predictor active.
            If misc Then
                Book.Show()

                Book.vspBook.ActiveSheet = si
            End If

            rtfResult.SelectedText = vbCrLf

            ' Output goes to the report chosen in the window combo, or to a new report when that
            ' entry carries no data.
            Report = CType(cboWindow.SelectedItem, XData).Data
            If Report Is Nothing Then Report = VST.fMainForm.NewReport(False)

            With Report
                ' In RTF mode the whole buffer gets left and right indents of 567 × LeftMargin /
                ' 10 before its RTF is appended, keeping fonts and styles.
                If VST.optReportRTF Then
                    rtfResult.SelectionStart = 0
                    rtfResult.SelectionLength = Len(rtfResult.Rtf)
                    Dim Twips As Short = CShort(567 * Report.LeftMargin / 10)
                    rtfResult.SelectionIndent = Twips
                    rtfResult.SelectionRightIndent = Twips

                    ' The caret is placed at the end of the report, so new results are appended
                    ' after existing content.
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedRtf = rtfResult.Rtf

                Else
                    ' In plain text mode only the text is appended, so bold and italic formatting
                    ' is lost.
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedText = rtfResult.Text
                End If
                .ChangeMade = True
            End With

            If VST.optNotificationNewReport Then
                VST.PlaySound(VST.gsNotificationNewReport, 1, 3)
            End If

            ' Reached only when every step succeeded. The Catch reports any exception and sets
            ' Cancel instead, and Finally always resumes layout, frees the buffer and closes the
            ' dialog.
            Me.DialogResult = DialogResult.OK

        Catch Exp As Exception
            ' Explain error 
            VST.SetMessage(Exp)
            Me.DialogResult = DialogResult.Cancel
        Finally
            If bookLayout IsNot Nothing Then bookLayout.vspBook.ResumeLayout()
            rtfResult.Dispose()
            Me.Close()
        End Try

    End Sub
#End Region

#End Region

End Class
#End Region
