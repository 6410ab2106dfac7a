' Runs a likelihood-ratio chi-square test of independence for each pairing of a selected row
' categorical variable with a selected column categorical variable on the active sheet of the
' active book, then appends the formatted results to a report window. cmdOK_Click checks the
' dialog inputs and builds all output in an off-screen RichTextBox. For each pair it tallies a
' contingency table with an extra totals row and column and skips any table that has an empty
' cell. It can also print observed counts, expected counts and association measures before the
' test summary. The finished buffer is copied as RTF or plain text into the chosen report or a new
' one; cmdCancel_Click only closes the form.
Imports GaldaNex.DocumentData
Imports GaldaNex.Library.RichText
Imports EntisoftTools2_0
Imports FarPoint.Win.Spread

Partial Public Class frmChi2LikelihoodRatio
    Inherits System.Windows.Forms.Form

#Region " operations "

    ''' <summary>
    ''' Checks the inputs in order: row list, column list, level range, then empty variables. The
    ''' first failure switches to the matching tab, focuses the offending control and shows a
    ''' message, and the form stays open. Only when every check passes does the analysis run, and
    ''' the form then closes whether the run succeeds or fails.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' With an expired license the click does nothing and shows no message.
        If VST.CurrentLicense.Expired Then Exit Sub
        Dim Sheet As SheetView
        ' Casts the active MDI child to frmBook; this sheet supplies both the row count and every
        ' cell value read below.
        Sheet = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet

        If lstRowCategoryList.Items.Count = 0 Then
            tabOptions.SelectedTab = tabOptions.TabPages(0)
            lstRowCategoryList.Focus() : ActivateTimer(lstRowCategoryList)
            MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical + MsgBoxStyle.OKOnly)

        ElseIf lstColumnCategoryList.Items.Count = 0 Then
            tabOptions.SelectedTab = tabOptions.TabPages(0)
            lstColumnCategoryList.Focus() : ActivateTimer(lstColumnCategoryList)
            MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical + MsgBoxStyle.OKOnly)

        ElseIf CVal(txtLevel.Text) < 0 Or CVal(txtLevel.Text) > 1 Then
            tabOptions.SelectedTab = tbpStatistic
            txtLevel.Focus() : txtLevel.SelectAll() : ActivateTimer(txtLevel, Nothing)
            MsgBox(VST.mainres.GetString("value.nonvalid"), MsgBoxStyle.Information + MsgBoxStyle.OKOnly)

        Else

            Dim oVariable As Variable
            ' Each selected variable is checked before any output is built, so one empty variable
            ' stops the whole run and no partial report is written.
            For Each oVariable In lstRowCategoryList.Items
                If oVariable.IsEmpty Then
                    tabOptions.SelectedTab = tabOptions.TabPages(0)
                    lstRowCategoryList.SelectedItem = oVariable : ActivateTimer(lstRowCategoryList)
                    MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical + MsgBoxStyle.OKOnly)
                    Exit Sub
                End If
            Next
            For Each oVariable In lstColumnCategoryList.Items
                If oVariable.IsEmpty Then
                    tabOptions.SelectedTab = tabOptions.TabPages(0)
                    lstColumnCategoryList.SelectedItem = oVariable : ActivateTimer(lstColumnCategoryList)
                    MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical + MsgBoxStyle.OKOnly)
                    Exit Sub
                End If
            Next

            ' All text is composed in this hidden RichTextBox and copied to the report only at the
            ' end, so a failed run adds nothing to the report.
            Dim buffer As New RichTextBox()
            Dim bookControl = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook
            Try

                Cursor.Current = Cursors.WaitCursor

                VST.fMainForm.stbMain.Panels("cbtStatusMsg").Text = Me.Text.Trim.ToUpper & " running..."
                ' Layout of the book control stays suspended until the Finally block, which
                ' resumes it on both the success and the error path.
                bookControl.SuspendLayout()
                ' FormatNumber treats -1 digits as the regional default, so the first combo entry
                ' means "default" and entry k means k - 1 decimals.
                Dim numberOfDigitsAfterDecimalPoint As Integer = cboDigitsAfterDecimal.SelectedIndex - 1
                ' The Constant values of the selected format settings are passed straight to every
                ' FormatNumber call below as its TriState arguments.
                Dim tmpLeadingDigit = CType(cboLeadingDigit.SelectedItem, FormatSetting).Constant()
                Dim tmpGroupDigits = CType(cboGroupDigits.SelectedItem, FormatSetting).Constant()
                Dim tmpNegativeNumbers = CType(cboNegativeNumbers.SelectedItem, FormatSetting).Constant()

                ' Supplies ChiSquareCDF and ChiSquareInverse, which are used for the p-value and
                ' the critical value of each pair.
                Dim oMathPbC As New MathProbabilityClass

                ' Variable declaration
                Dim rowVariable, columnVariable As Variable
                Dim rowLevels(), columnLevels() As String
                Dim counts()() As Integer
                Dim iRowCategory, iColumnCategory As Integer
                Dim iRowLevels, iColumnLevels As Integer
                Dim j, nbObs As Integer
                Dim likelihoodRatio As Double, i As Integer
                Dim probH0, alpha, pValue, criticalValue, chanceAgreement As Double
                Dim Nrows As Integer
                Dim H0k_Accepted As Boolean
                Dim tmpH0 As String
                Dim error_value As String
                Dim buffer_tab_analysis As String

                alpha = CVal(txtLevel.Text)

                With buffer
                    ' When tab-stop presets exist, the buffer starts from the file that
                    ' TabStopConvert returns, so the tab-separated tables below line up on those
                    ' stops.
                    If cboTabStop.Items.Count > 0 Then .LoadFile(Global.GaldaNex.Library.RichText.VST.TabStopConvert(cboTabStop))
                    .SelectedText = "¤" & ControlChars.CrLf
                    If VST.optLogVSTHeader Then .SelectedText = SetLogHeader() & ControlChars.CrLf
                    .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                    .SelectedText = ">>>>>>>>>>>>>>>>  " & Me.Text.ToUpper & "  <<<<<<<<<<<<<<<<"
                    .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                    .SelectedText = ControlChars.CrLf & ControlChars.CrLf
                    .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                    If txtTitle.Text <> "" Then
                        .SelectedText = VST.mainres.GetString("dialog.title")
                        .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                        .SelectedText = txtTitle.Text & ControlChars.CrLf
                    End If
                    .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                    .SelectedText = VST.mainres.GetString("dialog.databook")
                    .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                    .SelectedText = CType(VST.fMainForm.ActiveMdiChild, frmBook).FileName & ControlChars.CrLf
                    .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                    .SelectedText = VST.mainres.GetString("dialog.activesheet")
                    .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                    .SelectedText = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.SheetName & ControlChars.CrLf
                    .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                    .SelectedText = VST.mainres.GetString("dialog.variable.selected") & ControlChars.CrLf
                    .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                    ' Lists the selected variables once in the header: row variables indented one
                    ' tab and column variables two tabs.
                    buffer_tab_analysis = ""
                    For Each rowVariable In lstRowCategoryList.Items
                        buffer_tab_analysis &= ControlChars.Tab & rowVariable.ColumnLabel & ControlChars.CrLf
                    Next
                    For Each columnVariable In lstColumnCategoryList.Items
                        buffer_tab_analysis &= ControlChars.Tab & ControlChars.Tab & columnVariable.ColumnLabel & ControlChars.CrLf
                    Next
                    .SelectedText = buffer_tab_analysis
                    buffer_tab_analysis = ""
                End With

                ' Turns the last data row index into a row count. For example, a last data row at
                ' index 99 gives 100 rows, scanned from index 0.
                Nrows = Sheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                For Each rowVariable In lstRowCategoryList.Items
                    ' ColumnIndex is the sheet column read for this variable, and Levels lists its
                    ' category values in the order used for table rows.
                    iRowCategory = rowVariable.ColumnIndex
                    rowLevels = rowVariable.Levels
                    iRowLevels = rowLevels.Length
                    For Each columnVariable In lstColumnCategoryList.Items
                        iColumnCategory = columnVariable.ColumnIndex
                        columnLevels = columnVariable.Levels
                        iColumnLevels = columnLevels.Length
                        ' The jagged array gets one extra row and one extra column for totals.
                        ' With 3 row levels and 2 column levels, counts(0..3)(0..2) is built,
                        ' where counts(3)(*) holds column totals, counts(*)(2) holds row totals
                        ' and counts(3)(2) is the grand total.
                        ReDim counts(iRowLevels)
                        ' Re-dimensioning for every pair zero-fills the table, so counts from the
                        ' previous pair never carry over.
                        For i = 0 To iRowLevels : ReDim counts(i)(iColumnLevels) : Next

                        ' ***** Results Storage *****
                        buffer_tab_analysis = ""
                        ' Uses the same null hypothesis text for every pair; it is written into
                        ' the section header just below.
                        tmpH0 = VST.mainres.GetString("test.hypothesis.null.text.4")
                        With buffer
                            .SelectedText = ControlChars.CrLf & ControlChars.CrLf & Me.Text.Trim & VST.mainres.GetString("out.for")
                            .SelectedText = rowVariable.ColumnLabel & " vs " & columnVariable.ColumnLabel
                            .SelectedText = New String("-"c, 80) & ControlChars.CrLf
                            .SelectedText = VST.mainres.GetString("test.hypothesis.null") & tmpH0
                        End With

                        ' Loop untill Nrows is reached
                        For nbObs = 0 To Nrows - 1
                            ' Array.IndexOf returns -1 when the cell text is not one of the
                            ' levels, and CStr of an empty cell gives an empty string. An
                            ' observation is counted only when both of its values match a level,
                            ' so blanks and unlisted values drop out as missing.
                            i = Array.IndexOf(rowLevels, CStr(Sheet.GetValue(nbObs, iRowCategory)))
                            j = Array.IndexOf(columnLevels, CStr(Sheet.GetValue(nbObs, iColumnCategory)))

                            ' Missing data handling
                            If i <> -1 And j <> -1 Then counts(i)(j) += 1
                        Next

                        ' incomplete line or column of data
                        For i = 0 To iRowLevels - 1
                            ' Totals are accumulated inside this same pass. Because of that, the
                            ' statistics below rely on this loop completing without finding a zero
                            ' cell.
                            For j = 0 To iColumnLevels - 1
                                ' A zero observed count would make the Log term undefined, so the
                                ' pair is reported as an error and skipped.
                                If counts(i)(j) = 0 Then
                                    error_value = ControlChars.CrLf & New String("*"c, 15) & " ERROR " & New String("*"c, 15) & ControlChars.CrLf
                                    error_value &= VST.mainres.GetString("crosstab.nul.cell") & ControlChars.CrLf
                                    error_value &= VST.mainres.GetString("out.level") & rowLevels(i) & " x " & columnLevels(j)
                                    buffer.SelectedText = error_value & ControlChars.CrLf & ControlChars.CrLf
                                    buffer_tab_analysis = ""
                                    ' Jumps to the label just before the inner Next. Only this
                                    ' column variable is abandoned, and the loops carry on with
                                    ' the next pairing.
                                    GoTo NextColumnVariable
                                Else
                                    ' Adds the cell to its row total, its column total and the
                                    ' grand total at the same time.
                                    counts(i)(iColumnLevels) += counts(i)(j)
                                    counts(iRowLevels)(j) += counts(i)(j)
                                    counts(iRowLevels)(iColumnLevels) += counts(i)(j)
                                End If
                            Next
                        Next
                        ' Row totals of zero would make expected counts zero, which would cause
                        ' division by zero below. The affected level is reported, and the pair is
                        ' skipped.
                        For i = 0 To iRowLevels - 1
                            If counts(i)(iColumnLevels) = 0 Then
                                error_value = ControlChars.CrLf & New String("*"c, 15) & " ERROR " & New String("*"c, 15) & ControlChars.CrLf
                                error_value &= VST.mainres.GetString("crosstab.nul.total") & ControlChars.CrLf
                                error_value &= "Variable: " & rowVariable.ColumnLabel & ControlChars.CrLf
                                error_value &= VST.mainres.GetString("out.level") & rowLevels(i)
                                buffer.SelectedText = error_value & ControlChars.CrLf & ControlChars.CrLf & error_value
                                buffer_tab_analysis = ""
                                GoTo NextColumnVariable
                            End If
                        Next
                        ' Does the same zero-total check for the column levels, this time naming
                        ' the column variable in the message.
                        For j = 0 To iColumnLevels - 1
                            If counts(iRowLevels)(j) = 0 Then
                                error_value = ControlChars.CrLf & New String("*"c, 15) & " ERROR " & New String("*"c, 15) & ControlChars.CrLf
                                error_value &= VST.mainres.GetString("crosstab.nul.total") & ControlChars.CrLf
                                error_value &= "Variable: " & columnVariable.ColumnLabel & ControlChars.CrLf
                                error_value &= VST.mainres.GetString("out.level") & columnLevels(j)
                                buffer.SelectedText = error_value & ControlChars.CrLf & ControlChars.CrLf & error_value
                                buffer_tab_analysis = ""
                                GoTo NextColumnVariable
                            End If
                        Next

                        ' likelihoodRatio collects the sum of O*ln(O/E), and criticalValue
                        ' collects the Pearson chi-square sum of (O-E)^2/E, which the association
                        ' measures use later.
                        likelihoodRatio = 0 : criticalValue = 0
                        For i = 0 To iRowLevels - 1
                            For j = 0 To iColumnLevels - 1

                                ' E is rowTotal*colTotal/n, with CDbl applied first so the integer
                                ' product cannot overflow. For example, with row total 30, column
                                ' total 20 and n = 100, E = 6, and an observed 10 adds
                                ' 10*ln(10/6), about 5.108.
                                likelihoodRatio += counts(i)(j) * Math.Log(counts(i)(j) / (CDbl(counts(i)(iColumnLevels)) * counts(iRowLevels)(j) / counts(iRowLevels)(iColumnLevels)))
                                ' probH0 is reused here as the residual O - E. In the same example
                                ' it is 10 - 6 = 4.
                                probH0 = counts(i)(j) - (CDbl(counts(i)(iColumnLevels)) * counts(iRowLevels)(j)) / counts(iRowLevels)(iColumnLevels)
                                ' The same cell adds 4*4/6, about 2.667, to the Pearson sum.
                                criticalValue += probH0 * probH0 / (CDbl(counts(i)(iColumnLevels)) * counts(iRowLevels)(j) / counts(iRowLevels)(iColumnLevels))
                            Next
                        Next

                        ' chi2 value
                        likelihoodRatio = 2 * likelihoodRatio

                        ' *********************************************************************************************
                        ' *** Display Contingency Table with Observed Count
                        ' *********************************************************************************************
                        If chkCountObserved.Checked Then
                            ' The observed table adds a Total column and a Total row taken from
                            ' the extra totals slots of counts.
                            With buffer
                                .SelectedText = ControlChars.CrLf & ControlChars.CrLf
                                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                                .SelectedText = VST.mainres.GetString("crosstab.count.observed") & ControlChars.CrLf
                            End With

                            ' Builds the table as one tab-separated string and writes it once, so
                            ' the tab stops loaded earlier align its columns.
                            buffer_tab_analysis = ""
                            For j = 0 To iColumnLevels - 1
                                buffer_tab_analysis &= ControlChars.Tab & columnLevels(j)
                            Next
                            buffer_tab_analysis &= ControlChars.Tab & "Total" & ControlChars.CrLf
                            For i = 0 To iRowLevels - 1
                                buffer_tab_analysis &= rowLevels(i)
                                For j = 0 To iColumnLevels - 1
                                    buffer_tab_analysis &= ControlChars.Tab & CStr(counts(i)(j))
                                Next
                                buffer_tab_analysis &= ControlChars.Tab & CStr(counts(i)(iColumnLevels)) & ControlChars.CrLf
                            Next
                            buffer_tab_analysis &= "Total"
                            For j = 0 To iColumnLevels - 1
                                buffer_tab_analysis &= ControlChars.Tab & CStr(counts(iRowLevels)(j))
                            Next
                            buffer_tab_analysis &= ControlChars.Tab & CStr(counts(iRowLevels)(iColumnLevels))
                            buffer.SelectedText = buffer_tab_analysis & ControlChars.CrLf & ControlChars.CrLf : buffer_tab_analysis = ""
                        End If

                        ' *********************************************************************************************
                        ' *** Display Contingency Table with Expected Count
                        ' *********************************************************************************************
                        If chkCountExpected.Checked Then
                            ' The expected table has no totals and is formatted with the user's
                            ' number settings, since expected values are fractional.
                            With buffer
                                .SelectedText = ControlChars.CrLf & ControlChars.CrLf
                                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                                .SelectedText = VST.mainres.GetString("crosstab.count.expected") & ControlChars.CrLf
                            End With

                            buffer_tab_analysis = ""
                            For j = 0 To iColumnLevels - 1
                                buffer_tab_analysis &= ControlChars.Tab & columnLevels(j)
                            Next
                            buffer_tab_analysis &= ControlChars.CrLf
                            For i = 0 To iRowLevels - 1
                                buffer_tab_analysis &= rowLevels(i)
                                For j = 0 To iColumnLevels - 1
                                    ' Recomputes E = rowTotal*colTotal/n for display. It uses the
                                    ' same expression as the statistic, so the printed values
                                    ' match what was tested.
                                    probH0 = (CDbl(counts(i)(iColumnLevels)) * counts(iRowLevels)(j)) / counts(iRowLevels)(iColumnLevels)
                                    buffer_tab_analysis &= ControlChars.Tab & FormatNumber(probH0, numberOfDigitsAfterDecimalPoint, tmpLeadingDigit, tmpNegativeNumbers, tmpGroupDigits)
                                Next
                                buffer_tab_analysis &= ControlChars.CrLf
                            Next
                            buffer.SelectedText = buffer_tab_analysis & ControlChars.CrLf & ControlChars.CrLf : buffer_tab_analysis = ""
                        End If

                        ' *********************************************************************************************
                        ' *** Display Statistics for Nominal Association
                        ' *********************************************************************************************
                        If chkStatContingency.Checked Or chkStatCramer.Checked _
                        Or chkStatKappa.Checked Or chkStatPhi.Checked Then

                            ' The section header appears if any one measure is ticked, and each
                            ' ticked measure then adds its own line.
                            With buffer
                                .SelectedText = ControlChars.CrLf & ControlChars.CrLf
                                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                                .SelectedText = VST.mainres.GetString("test.stat.asso") & ControlChars.CrLf
                                .SelectionFont = New Font(.SelectionFont, FontStyle.Italic)
                                .SelectedText = ControlChars.Tab & VST.mainres.GetString("test.stat.asso.value") & ControlChars.CrLf
                            End With

                            If chkStatCramer.Checked Then
                                ' For a 2x2 table, a signed phi is computed from the cross
                                ' products, (ad - bc)/sqrt of the four marginal totals. Its sign
                                ' shows the direction of the association.
                                If iRowLevels = 2 And iColumnLevels = 2 Then
                                    probH0 = (counts(0)(0) * counts(1)(1) - counts(0)(1) * counts(1)(0)) / Math.Sqrt(CDbl(counts(0)(iColumnLevels)) * counts(1)(iColumnLevels) * counts(iRowLevels)(0) * counts(iRowLevels)(1))
                                Else
                                    ' For other shapes the value is sqrt(X2/n / (min(r, c) - 1)).
                                    ' For example, a 3x4 table with X2 = 12 and n = 100 gives
                                    ' sqrt(0.12/2), about 0.245.
                                    probH0 = Math.Sqrt((criticalValue / counts(iRowLevels)(iColumnLevels)) / CDbl(IIf(iRowLevels < iColumnLevels, iRowLevels - 1, iColumnLevels - 1)))
                                End If
                                buffer_tab_analysis &= VST.mainres.GetString("test.stat.asso.cramer") & ControlChars.Tab & FormatNumber(probH0, numberOfDigitsAfterDecimalPoint, tmpLeadingDigit, tmpNegativeNumbers, tmpGroupDigits) & ControlChars.CrLf
                            End If
                            If chkStatPhi.Checked Then
                                If iRowLevels = 2 And iColumnLevels = 2 Then
                                    probH0 = (counts(0)(0) * counts(1)(1) - counts(0)(1) * counts(1)(0)) / Math.Sqrt(CDbl(counts(0)(iColumnLevels)) * counts(1)(iColumnLevels) * counts(iRowLevels)(0) * counts(iRowLevels)(1))
                                Else
                                    ' Outside the 2x2 case, phi is sqrt(X2/n) with no shape
                                    ' correction.
                                    probH0 = Math.Sqrt(criticalValue / counts(iRowLevels)(iColumnLevels))
                                End If
                                buffer_tab_analysis &= VST.mainres.GetString("test.stat.asso.phi") & ControlChars.Tab & FormatNumber(probH0, numberOfDigitsAfterDecimalPoint, tmpLeadingDigit, tmpNegativeNumbers, tmpGroupDigits) & ControlChars.CrLf
                            End If
                            If chkStatContingency.Checked Then
                                ' The contingency coefficient is sqrt(X2/(X2 + n)). For example,
                                ' X2 = 12 and n = 100 gives sqrt(12/112), about 0.327.
                                probH0 = Math.Sqrt(criticalValue / (criticalValue + counts(iRowLevels)(iColumnLevels)))
                                buffer_tab_analysis &= VST.mainres.GetString("test.stat.asso.contingence") & ControlChars.Tab & FormatNumber(probH0, numberOfDigitsAfterDecimalPoint, tmpLeadingDigit, tmpNegativeNumbers, tmpGroupDigits) & ControlChars.CrLf
                            End If
                            If chkStatKappa.Checked Then
                                ' Kappa needs a square table, because it pairs row level i with
                                ' column level i along the diagonal.
                                If iRowLevels = iColumnLevels Then
                                    ' probH0 collects the diagonal (the agreement) and
                                    ' chanceAgreement collects the products of matching row and
                                    ' column totals.
                                    probH0 = 0 : chanceAgreement = 0
                                    For i = 0 To iRowLevels - 1
                                        probH0 += counts(i)(i)
                                        chanceAgreement += CDbl(counts(i)(iColumnLevels)) * counts(iRowLevels)(i)
                                    Next
                                    ' Turns the diagonal sum into observed agreement. For counts
                                    ' [[20,5],[10,15]] this gives (20+15)/50 = 0.7.
                                    probH0 /= counts(iRowLevels)(iColumnLevels)
                                    ' Divides by n twice to get the expected chance agreement. In
                                    ' the same example, (25*30 + 25*20)/2500 = 0.5.
                                    chanceAgreement = chanceAgreement / counts(iRowLevels)(iColumnLevels) / counts(iRowLevels)(iColumnLevels)
                                    ' Kappa = (0.7 - 0.5)/(1 - 0.5) = 0.4 for that example.
                                    probH0 = (probH0 - chanceAgreement) / (1 - chanceAgreement)
                                    buffer_tab_analysis &= VST.mainres.GetString("test.stat.asso.kappa") & ControlChars.Tab & FormatNumber(probH0, numberOfDigitsAfterDecimalPoint, tmpLeadingDigit, tmpNegativeNumbers, tmpGroupDigits) & ControlChars.CrLf
                                Else
                                    ' A non-square table still gets a kappa line, but it shows the
                                    ' error text instead of a number.
                                    buffer_tab_analysis &= VST.mainres.GetString("test.stat.asso.kappa") & ControlChars.Tab & "***** " & VST.mainres.GetString("test.stat.asso.kappa.error") & ControlChars.CrLf
                                End If
                            End If
                            buffer.SelectedText = buffer_tab_analysis & ControlChars.CrLf & ControlChars.CrLf : buffer_tab_analysis = ""
                        End If


                        ' Writes the bold test title and the pair label ahead of the summary
                        ' block.
                        With buffer
                            .SelectedText = ControlChars.CrLf & ControlChars.CrLf
                            .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                            .SelectedText = Me.Text & ControlChars.CrLf
                            .SelectedText = ControlChars.Tab & rowVariable.ColumnLabel & " - " & columnVariable.ColumnLabel & ControlChars.CrLf
                        End With

                        ' *********************************************************************************************
                        ' *** CHI2 Test Results
                        ' *********************************************************************************************
                        buffer_tab_analysis = ""
                        ' The N shown is the grand total, so it counts only the observations
                        ' matched in both variables, not Nrows.
                        buffer_tab_analysis &= VST.mainres.GetString("test.nb") & ControlChars.Tab & CStr(counts(iRowLevels)(iColumnLevels)) & ControlChars.CrLf

                        probH0 = likelihoodRatio
                        buffer_tab_analysis &= VST.mainres.GetString("test.stat.likelihoodratio") & ControlChars.Tab & FormatNumber(probH0, numberOfDigitsAfterDecimalPoint, tmpLeadingDigit, tmpNegativeNumbers, tmpGroupDigits) & ControlChars.CrLf
                        ' Degrees of freedom are (r - 1)(c - 1). For example, a 3x2 table gives 2.
                        buffer_tab_analysis &= VST.mainres.GetString("test.df") & ControlChars.Tab & CStr((iRowLevels - 1) * (iColumnLevels - 1)) & ControlChars.CrLf
                        ' The p-value is one minus the value ChiSquareCDF returns for the doubled
                        ' statistic at those degrees of freedom.
                        pValue = 1 - CDbl(oMathPbC.ChiSquareCDF(likelihoodRatio, (iRowLevels - 1) * (iColumnLevels - 1)))
                        H0k_Accepted = pValue < alpha
                        buffer_tab_analysis &= VST.mainres.GetString("test.p-value") & ControlChars.Tab & FormatNumber(pValue, numberOfDigitsAfterDecimalPoint, tmpLeadingDigit, tmpNegativeNumbers, tmpGroupDigits) & ControlChars.CrLf
                        buffer_tab_analysis &= VST.mainres.GetString("test.alpha") & ControlChars.Tab & FormatPercent(alpha, 0) & ControlChars.CrLf
                        ' The critical value is the 1 - alpha quantile for the same degrees of
                        ' freedom. For example, alpha 0.05 asks ChiSquareInverse for the 0.95
                        ' point.
                        probH0 = CDbl(oMathPbC.ChiSquareInverse(1 - alpha, (iRowLevels - 1) * (iColumnLevels - 1)))
                        buffer_tab_analysis &= VST.mainres.GetString("test.critical.ch2") & ControlChars.Tab & FormatNumber(probH0, numberOfDigitsAfterDecimalPoint, tmpLeadingDigit, tmpNegativeNumbers, tmpGroupDigits) & ControlChars.CrLf
                        ' IIf returns Object, so ToString supplies the resource key that GetString
                        ' needs.
                        buffer_tab_analysis &= "Conclusion" & ControlChars.Tab & VST.mainres.GetString(IIf(H0k_Accepted, "test.hypothesis.reject", "test.hypothesis.accept").ToString()) & ControlChars.CrLf
                        If H0k_Accepted Then
                            ' The resource text holds literal \n markers, which are swapped for
                            ' CrLf before the percentage level is appended.
                            buffer_tab_analysis &= ControlChars.Tab & VST.mainres.GetString("crosstab.conclusion").Replace("\n", ControlChars.CrLf) & FormatPercent(alpha, 0) & VST.mainres.GetString("test.level") & ControlChars.CrLf
                        End If
                        buffer.SelectedText = buffer_tab_analysis : buffer_tab_analysis = ""

' Target of every skip GoTo above. Any header or error text already written for the skipped pair
' stays in the buffer.
NextColumnVariable:
                    Next
                Next

                ' Runs once after all pairs are processed.
                buffer.SelectedText = ControlChars.CrLf

                ' *********************************************************************************************
                ' *** Determine the Report Output
                ' *********************************************************************************************
                Report = CType(CType(cboWindow.SelectedItem, XData).Data, frmReport)
                ' When the chosen window entry carries no report, a new report is created to
                ' receive the output.
                If Report Is Nothing Then Report = VST.fMainForm.NewReport(False)
                With Report
                    ' In RTF mode the formatting is kept and indents are applied; otherwise only
                    ' the plain text is copied.
                    If VST.optReportRTF Then
                        ' Selects the whole buffer so the indents below apply to every paragraph.
                        buffer.SelectionStart = 0
                        buffer.SelectionLength = Len(buffer.Rtf)
                        ' Both indents are scaled from LeftMargin as 567 * LeftMargin / 10. For
                        ' example, a LeftMargin of 20 gives 1134.
                        buffer.SelectionIndent = CShort(567 * .LeftMargin / 10)
                        buffer.SelectionRightIndent = CShort(567 * .LeftMargin / 10)
                        .rtfReport.SelectionStart = .rtfReport.TextLength
                        ' The caret is moved to the end first, so the new output is appended after
                        ' the existing report content.
                        .rtfReport.SelectedRtf = buffer.Rtf
                    Else
                        .rtfReport.SelectionStart = .rtfReport.TextLength
                        .rtfReport.SelectedText = buffer.Text
                    End If
                    ' Marks the report as modified.
                    .ChangeMade = True
                End With
                ' The notification sound plays only when the new-report option is set.
                If VST.optNotificationNewReport Then VST.PlaySound(VST.gsNotificationNewReport, 1, 3)
                ' Setting DialogResult here, before Finally calls Close, lets the caller see OK
                ' only on success.
                DialogResult = Windows.Forms.DialogResult.OK

            Catch ex As Exception
                ' Any exception during analysis or report output is passed to SetMessage, and the
                ' dialog result becomes Cancel.
                VST.SetMessage(ex)
                DialogResult = Windows.Forms.DialogResult.Cancel
            Finally
                ' Runs on both paths: layout resumes, the hidden buffer is released and the dialog
                ' closes, even after an error.
                bookControl.ResumeLayout()
                buffer.Dispose()
                Me.Close()
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Closes the form without reading the sheet or changing any report.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

#End Region
End Class
