' Runs a likelihood-ratio (G) test on each contingency table sheet that the user picked, and can
' add association measures, then appends the formatted result to a report window. cmdOK_Click
' first checks the inputs and stops at the first failing check. It then builds the whole output in
' a temporary RichTextBox, one sheet at a time, and copies it into the chosen report, either as
' RTF or as plain text. Expected counts come from the row and column margins when a sheet uses
' RandomChoice; otherwise they are read cell by cell from its ExpectedSheet. The form's Report
' field receives the output, and the form always closes at the end.
Option Strict Off
Option Explicit On
Imports FarPoint.Win

Partial Public Class frmContingencyLikelihoodRatio
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Handles OK. The checks run first, because any check that fails returns before the report
	''' text is built. Each check switches to the tab involved, focuses or selects the item at
	''' fault, shows a resource message and calls ActivateTimer on that control. A sheet that fails
	''' mid-analysis does not stop the run: its error is written into the report and the loop goes
	''' on.
	''' </summary>
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        ' Returns without any message when the license has expired.
        If VST.CurrentLicense.Expired Then Exit Sub

        With lstData
            ' At least one sheet must be in the list before anything else is checked.
            If .Items.Count = 0 Then
                tabOptions.SelectedTab = tabOptions.TabPages(0)
                .Focus()
                MsgBox(VST.MainRes.GetString("select.one.atleast"), MsgBoxStyle.Critical)
                ActivateTimer(lstData)
                Return
            ElseIf CVal(txtLevel.Text) < 0 Or CVal(txtLevel.Text) > 1 Then
                tabOptions.SelectedTab = tbpStatistic
                MsgBox(VST.MainRes.GetString("value.nonvalid"), MsgBoxStyle.Information)
                txtLevel.Focus()
                txtLevel.SelectAll()
                ActivateTimer(txtLevel, Nothing)
                Return
            Else
                For Each oSheet As XSheet In .Items
                    For Each oColumn As Spread.Column In oSheet.SheetView.Columns
                        ' Every column of every selected sheet must be numeric, whatever the
                        ' expected-value mode.
                        If Not New Variable(oColumn, Nothing).IsNumeric Then
                            tabOptions.SelectedTab = tabOptions.TabPages(0)
                            .Focus()
                            .SelectedItem = oSheet
                            MsgBox(VST.MainRes.GetString("sheet.need.numeric"), MsgBoxStyle.Critical)
                            ActivateTimer(lstData)
                            Return
                        End If
                    Next
                    ' A RandomChoice sheet gets its expected counts from its own margins, so none
                    ' of the ExpectedSheet checks below apply to it.
                    If Not oSheet.RandomChoice Then
                        If oSheet.SheetView.ColumnCount < 2 Then
                            tabOptions.SelectedTab = tbpData
                            .Focus()
                            lstData.SelectedItem = oSheet
                            MsgBox(VST.MainRes.GetString("dimension.atleast.twocolumn"), MsgBoxStyle.Information)
                            ActivateTimer(lstData)
                            Return
                        End If
                        If oSheet.SheetView.RowCount < 2 Then
                            tabOptions.SelectedTab = tbpData
                            lstData.SelectedItem = oSheet
                            .Focus()
                            MsgBox(VST.MainRes.GetString("dimension.atleast.tworow"), MsgBoxStyle.Information)
                            ActivateTimer(lstData)
                            Return
                        End If
                        ' A sheet not in RandomChoice mode needs an expected sheet of the same
                        ' shape, at least 2×2, that holds only numeric data.
                        If oSheet.ExpectedSheet Is Nothing Then
                            tabOptions.SelectedTab = tbpData
                            lstData.SelectedItem = oSheet
                            cboSheet.Focus()
                            MsgBox(VST.MainRes.GetString("select.sheet"), MsgBoxStyle.Critical)
                            ActivateTimer(cboSheet, Nothing)
                            Return
                        End If
                        If oSheet.ExpectedSheet.SheetView.ColumnCount < 2 Then
                            tabOptions.SelectedTab = tbpData
                            lstData.SelectedItem = oSheet
                            cboSheet.Focus()
                            MsgBox(VST.MainRes.GetString("dimension.atleast.twocolumn"), MsgBoxStyle.Information)
                            ActivateTimer(cboSheet, Nothing)
                            Return
                        End If
                        If oSheet.ExpectedSheet.SheetView.RowCount < 2 Then
                            tabOptions.SelectedTab = tbpData
                            lstData.SelectedItem = oSheet
                            cboSheet.Focus()
                            MsgBox(VST.MainRes.GetString("dimension.atleast.tworow"), MsgBoxStyle.Information)
                            ActivateTimer(cboSheet, Nothing)
                            Return
                        End If
                        ' The shapes must match exactly, because the expected sheet is later read
                        ' at the same (row, column) positions as the observed sheet.
                        If oSheet.SheetView.ColumnCount <> oSheet.ExpectedSheet.SheetView.ColumnCount Then
                            tabOptions.SelectedTab = tbpData
                            lstData.SelectedItem = oSheet
                            cboSheet.Focus()
                            MsgBox(VST.MainRes.GetString("dimension.equal.column"), MsgBoxStyle.Information)
                            ActivateTimer(cboSheet, Nothing)
                            Return
                        End If
                        If oSheet.SheetView.RowCount <> oSheet.ExpectedSheet.SheetView.RowCount Then
                            tabOptions.SelectedTab = tbpData
                            lstData.SelectedItem = oSheet
                            cboSheet.Focus()
                            MsgBox(VST.MainRes.GetString("dimension.equal.row"), MsgBoxStyle.Information)
                            ActivateTimer(cboSheet, Nothing)
                            Return
                        End If
                        For Each oColumn As Spread.Column In oSheet.ExpectedSheet.SheetView.Columns
                            If Not New Variable(oColumn, Nothing).IsNumeric Then
                                tabOptions.SelectedTab = tbpData
                                .SelectedItem = oSheet
                                cboSheet.Focus()
                                MsgBox(VST.MainRes.GetString("sheet.need.numeric"), MsgBoxStyle.Critical)
                                ActivateTimer(cboSheet, Nothing)
                                Return
                            End If
                        Next
                    End If
                Next
            End If
        End With

        ' Declared outside the Try so that the Finally block can resume layout, and dispose of the
        ' buffer, even when the work fails partway.
        Dim oBook As Win.frmBook = Nothing
        ' Off-screen buffer that collects the formatted output for every sheet before any of it
        ' reaches the report.
        Dim oLRTest As New RichTextBox
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim ExpectedDistribution As String

            fMainForm.stbMain.Panels("cbtStatusMsg").Text = Me.Text.Trim.ToUpper & " running..."

            ' The active MDI child is taken to be the workbook. Its layout stays suspended until
            ' the Finally block.
            oBook = CType(fMainForm.ActiveMdiChild, Win.frmBook)
            oBook.vspBook.SuspendLayout()
            Dim oColumnLetters() As String
            Dim oRowLetters() As String

            ' The combo's first entry gives -1, which FormatNumber reads as "use the default
            ' number of decimals"; each later entry gives one more digit, starting from 0.
            Dim nDec As Integer = cboDigitsAfterDecimal.SelectedIndex - 1
            Dim nLead As TriState = CType(cboLeadingDigit.SelectedItem, FormatSetting).Constant
            Dim nGroup As TriState = CType(cboGroupDigits.SelectedItem, FormatSetting).Constant
            Dim nNeg As TriState = CType(cboNegativeNumbers.SelectedItem, FormatSetting).Constant

            Dim nRows As Integer
            Dim nColumns As Integer
            Dim j As Integer
            Dim i As Integer
            Dim nTotal()() As Double
            Dim ExpectedVector()() As Double
            Dim Likelihood As Double
            Dim x2 As Double
            Dim temp As Double
            Dim pValue As Double
            Dim alpha As Double
            Dim CriticalX2 As Double
            Dim oMath As New EntisoftTools2_0.MathProbabilityClass
            Dim sOut As String
            Dim isSame As Boolean

            ' Read once here and used for every sheet, both for the p-value comparison and for the
            ' critical value.
            alpha = CVal(txtLevel.Text)

            Dim sSheet As String = ""
            With oLRTest

                ' Loads tab stops built from cboTabStop before any text is written, so the
                ' tab-separated label/value lines below line up.
                If cboTabStop.Items.Count > 0 Then .LoadFile(GaldaNex.Library.RichText.VST.TabStopConvert(cboTabStop))
                .SelectedText = "¤" & ControlChars.CrLf
                If VST.optLogVSTHeader Then .SelectedText = SetLogHeader() & ControlChars.CrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = ">>>>>>>>>>>>>>>>  " & Me.Text.ToUpper & "  <<<<<<<<<<<<<<<<"
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = ControlChars.CrLf & ControlChars.CrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                If txtTitle.Text <> "" Then
                    .SelectedText = VST.MainRes.GetString("dialog.title")
                    .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                    .SelectedText = txtTitle.Text & ControlChars.CrLf
                End If

                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.sheet.selected") & ControlChars.CrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                ' Lists the name of each selected sheet, one per tab-indented line, under the
                ' "sheets selected" heading.
                For Each oSheet As XSheet In lstData.Items
                    sSheet &= ControlChars.Tab & oSheet.Text & ControlChars.CrLf
                Next
                .SelectedText = sSheet

                sSheet = ""
            End With

            'show result data for every selected sheet
            For Each oSheet As XSheet In lstData.Items
                ' The null hypothesis text is the same resource string for every sheet, whichever
                ' expected mode is used.
                ExpectedDistribution = VST.MainRes.GetString("test.hypothesis.null.text.4")
                With oLRTest
                    .SelectedText = ControlChars.CrLf & ControlChars.CrLf & Me.Text.Trim & VST.MainRes.GetString("out.for")
                    .SelectedText = oSheet.Text
                    .SelectedText = New String("-"c, 80) & ControlChars.CrLf
                    .SelectedText = VST.MainRes.GetString("test.hypothesis.null") & ExpectedDistribution
                End With

                ' sOut is the label for the expected frequencies. It is either the random-choice
                ' text or the name of the expected sheet, and it is printed in the results block.
                If oSheet.RandomChoice Then
                    sOut = "«" & VST.mainres.GetString("test.chi2.expected.random") & "»"
                Else
                    If oSheet.ExpectedSheet IsNot Nothing Then sOut = oSheet.ExpectedSheet.Text
                End If

                With oSheet.SheetView
                    ' The size comes from the last cell that holds data, plus one, so blank
                    ' trailing rows and columns are left out. This size can be smaller than the
                    ' RowCount and ColumnCount checked earlier, so a sheet that passed the checks
                    ' can still fail here.
                    nRows = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                    nColumns = .GetLastNonEmptyColumn(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

                    ' Fewer than two rows or columns leave no degree of freedom. The error goes
                    ' below the header already written for this sheet, and the loop moves on to
                    ' the next sheet.
                    If nRows < 2 OrElse nColumns < 2 Then
                        sSheet = vbCrLf & New String("*"c, 15) & " ERROR " & New String("*"c, 15) & vbCrLf
                        sSheet &= VST.mainres.GetString("analysis.data.few") & ControlChars.CrLf
                        sSheet &= oSheet.SheetView.SheetName & ControlChars.CrLf
                        sSheet &= "Row Count: " & nRows & ControlChars.CrLf
                        sSheet &= "Column Count: " & nColumns & ControlChars.CrLf
                        oLRTest.SelectedText = sSheet & ControlChars.CrLf & ControlChars.CrLf
                        sSheet = ""
                        GoTo NextSheet
                    End If

                    ' The row and column labels are kept only to name the offending row, column or
                    ' cell in the error messages.
                    ReDim oRowLetters(nRows - 1)
                    ReDim oColumnLetters(nColumns - 1)

                    For i = 0 To nRows - 1
                        oRowLetters(i) = .Rows(i).Label
                    Next
                    For j = 0 To nColumns - 1
                        oColumnLetters(j) = .Columns(j).Label
                    Next
                    ' ReDim(n) gives n+1 slots. Column nColumns of each row holds that row's
                    ' total, row nRows holds the column totals, and nTotal(nRows)(nColumns) holds
                    ' the grand total N.
                    ReDim nTotal(nRows)
                    ReDim ExpectedVector(nRows)

                    For i = 0 To nRows
                        ReDim nTotal(i)(nColumns)
                        ReDim ExpectedVector(i)(nColumns)
                    Next

                    ' A single pass fills the cells and all the margins. For the table
                    ' [[10,20],[30,40]] the row totals are 30 and 70, the column totals 40 and 60,
                    ' and N is 100.
                    For i = 0 To nRows - 1
                        For j = 0 To nColumns - 1
                            nTotal(i)(j) = .GetValue(i, j)
                            nTotal(i)(nColumns) += nTotal(i)(j)
                            nTotal(nRows)(j) += nTotal(i)(j)
                            nTotal(nRows)(nColumns) += nTotal(i)(j)
                        Next
                    Next
                End With

                ' A zero row or column total would give zero expected counts under independence,
                ' so the sheet is reported and skipped.
                For i = 0 To nRows - 1
                    If nTotal(i)(nColumns) = 0 Then
                        sSheet = vbCrLf & New String("*"c, 15) & " ERROR " & New String("*"c, 15) & vbCrLf
                        sSheet &= VST.mainres.GetString("crosstab.nul.total") & ControlChars.CrLf
                        sSheet &= "Variable: " & oRowLetters(i) & ControlChars.CrLf
                        oLRTest.SelectedText = sSheet & ControlChars.CrLf & ControlChars.CrLf
                        sSheet = ""
                        GoTo NextSheet
                    End If
                Next

                For j = 0 To nColumns - 1
                    If nTotal(nRows)(j) = 0 Then
                        sSheet = vbCrLf & New String("*"c, 15) & " ERROR " & New String("*"c, 15) & vbCrLf
                        sSheet &= VST.mainres.GetString("crosstab.nul.total") & ControlChars.CrLf
                        sSheet &= "Variable: " & oColumnLetters(j) & ControlChars.CrLf
                        oLRTest.SelectedText = sSheet & ControlChars.CrLf & ControlChars.CrLf
                        sSheet = ""
                        GoTo NextSheet
                    End If
                Next

                'Expected value (Independence)   
                If oSheet.RandomChoice Then
                    ' Independence expected count: row total × column total / N. In the example,
                    ' E(0,0) = 30×40/100 = 12, and E(0,1) = 18, E(1,0) = 28, E(1,1) = 42.
                    For i = 0 To nRows - 1
                        For j = 0 To nColumns - 1
                            ExpectedVector(i)(j) = nTotal(i)(nColumns) * nTotal(nRows)(j) / nTotal(nRows)(nColumns)
                        Next
                    Next
                Else
                    ' Reads the expected counts from the same cell positions of the expected
                    ' sheet. Only the first nRows×nColumns cells are used.
                    With oSheet.ExpectedSheet.SheetView
                        For i = 0 To nRows - 1
                            For j = 0 To nColumns - 1
                                ExpectedVector(i)(j) = .GetValue(i, j)
                            Next
                        Next

                    End With
                End If

                'calculation for Likelihood Ratio
                Likelihood = 0
                x2 = 0

                ' One pass collects both the G sum and Pearson's chi-square. The chi-square is not
                ' part of the G test itself; it feeds only the Cramér, phi and contingency
                ' coefficients.
                For i = 0 To nRows - 1
                    For j = 0 To nColumns - 1
                        ' ln(O/E) has no value when O = 0, so a single empty observed cell stops
                        ' this sheet. An expected count of zero or less is rejected for the same
                        ' reason and because it is a divisor.
                        If nTotal(i)(j) = 0 Then
                            sSheet = vbCrLf & New String("*"c, 15) & " ERROR " & New String("*"c, 15) & vbCrLf
                            sSheet &= VST.mainres.GetString("crosstab.nul.cell") & ControlChars.CrLf
                            sSheet &= "(" & oRowLetters(i) & " ; " & oColumnLetters(j) & ") = 0"
                            oLRTest.SelectedText = sSheet & ControlChars.CrLf & ControlChars.CrLf
                            sSheet = ""
                            GoTo NextSheet
                        ElseIf ExpectedVector(i)(j) <= 0 Then
                            sSheet = vbCrLf & New String("*"c, 15) & " ERROR " & New String("*"c, 15) & vbCrLf
                            sSheet &= VST.MainRes.GetString("value.nonvalid") & ControlChars.CrLf
                            sSheet &= "(" & oRowLetters(i) & " ; " & oColumnLetters(j) & ") = " & ExpectedVector(i)(j)
                            oLRTest.SelectedText = sSheet & ControlChars.CrLf & ControlChars.CrLf
                            sSheet = ""
                            GoTo NextSheet
                        Else
                            Likelihood += nTotal(i)(j) * Math.Log(nTotal(i)(j) / ExpectedVector(i)(j))
                            temp = nTotal(i)(j) - ExpectedVector(i)(j)
                            x2 += temp * temp / ExpectedVector(i)(j)
                        End If
                    Next
                Next

                ' G = 2·Σ O·ln(O/E). For the example, 2×(10·ln(10/12) + 20·ln(20/18) +
                ' 30·ln(30/28) + 40·ln(40/42)) ≈ 0.804, while Pearson's chi-square ≈ 0.794.
                Likelihood = 2 * Likelihood
                ' The association block is written only when at least one measure is ticked. Each
                ' measure adds a label/value line to sSheet.
                If chkStatContingency.Checked Or chkStatCramer.Checked Or chkStatKappa.Checked Or chkStatPhi.Checked Then
                    'Title Association Statistic
                    With oLRTest
                        .SelectedText = ControlChars.CrLf & ControlChars.CrLf
                        .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                        .SelectedText = VST.mainres.GetString("test.stat.asso") & ControlChars.CrLf
                        .SelectionFont = New Font(.SelectionFont, FontStyle.Italic)
                        .SelectedText = ControlChars.Tab & VST.mainres.GetString("test.stat.asso.value") & ControlChars.CrLf
                    End With

                    If chkStatCramer.Checked Then
                        ' For 2×2 tables the signed form (ad−bc)/√(row1·row2·col1·col2) is used,
                        ' so the result can be negative. For the example it is
                        ' (400−600)/√5,040,000 ≈ −0.089.
                        If nRows = 2 And nColumns = 2 Then
                            temp = (nTotal(0)(0) * nTotal(1)(1) - nTotal(0)(1) * nTotal(1)(0)) / Math.Sqrt(nTotal(0)(nColumns) * nTotal(1)(nColumns) * nTotal(nRows)(0) * nTotal(nRows)(1))
                        Else
                            ' Otherwise √(χ²/N/(min(r,c)−1)). For a 3×4 table the divisor is 2.
                            temp = Math.Sqrt(x2 / nTotal(nRows)(nColumns) / CDbl(IIf(nRows < nColumns, nRows - 1, nColumns - 1)))
                        End If
                        sSheet &= VST.mainres.GetString("test.stat.asso.cramer") & ControlChars.Tab & FormatNumber(temp, nDec, nLead, nNeg, nGroup) & ControlChars.CrLf
                    End If

                    If chkStatPhi.Checked Then
                        If nRows = 2 And nColumns = 2 Then
                            ' Phi uses the same signed 2×2 formula as Cramér's V, so on a 2×2
                            ' table the two values are identical.
                            temp = (nTotal(0)(0) * nTotal(1)(1) - nTotal(0)(1) * nTotal(1)(0)) / Math.Sqrt(nTotal(0)(nColumns) * nTotal(1)(nColumns) * nTotal(nRows)(0) * nTotal(nRows)(1))
                        Else
                            temp = Math.Sqrt(x2 / nTotal(nRows)(nColumns))
                        End If
                        sSheet &= VST.mainres.GetString("test.stat.asso.phi") & ControlChars.Tab & FormatNumber(temp, nDec, nLead, nNeg, nGroup) & ControlChars.CrLf
                    End If

                    If chkStatContingency.Checked Then
                        ' Contingency coefficient √(χ²/(χ²+N)). It is always between 0 and 1 and
                        ' does not depend on the table's shape.
                        temp = Math.Sqrt(x2 / (x2 + nTotal(nRows)(nColumns)))
                        sSheet &= VST.mainres.GetString("test.stat.asso.contingence") & ControlChars.Tab & FormatNumber(temp, nDec, nLead, nNeg, nGroup) & ControlChars.CrLf
                    End If

                    If chkStatKappa.Checked Then
                        ' Kappa needs a square table because it pairs each row with the column of
                        ' the same index along the diagonal. For a table that is not square it
                        ' prints an error text instead of a value.
                        If nRows = nColumns Then
                            Dim d1 As Double
                            Dim d2 As Double
                            d1 = 0
                            d2 = 0
                            For i = 0 To nRows - 1
                                d1 += nTotal(i)(i)
                                d2 += nTotal(i)(nColumns) * nTotal(nRows)(i)
                            Next
                            ' d1 is the observed share of agreement and d2 the share expected by
                            ' chance. In the example d1 = (10+40)/100 = 0.5 and d2 =
                            ' (30·40+70·60)/100² = 0.54, so kappa = (0.5−0.54)/0.46 ≈ −0.087.
                            d1 = d1 / nTotal(nRows)(nColumns)
                            d2 = d2 / nTotal(nRows)(nColumns) / nTotal(nRows)(nColumns)
                            temp = (d1 - d2) / (1 - d2)
                            sSheet &= VST.mainres.GetString("test.stat.asso.kappa") & ControlChars.Tab & FormatNumber(temp, nDec, nLead, nNeg, nGroup) & ControlChars.CrLf
                        Else
                            sSheet &= VST.mainres.GetString("test.stat.asso.kappa") & ControlChars.Tab & "***** " & VST.mainres.GetString("test.stat.asso.kappa.error") & ControlChars.CrLf
                        End If
                    End If

                    oLRTest.SelectedText = sSheet & ControlChars.CrLf & ControlChars.CrLf
                    sSheet = ""
                End If

                'test result
                With oLRTest
                    .SelectedText = ControlChars.CrLf & ControlChars.CrLf
                    .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                    .SelectedText = Me.Text & ControlChars.CrLf
                    .SelectedText = ControlChars.Tab & oSheet.Text & ControlChars.CrLf
                End With
                sSheet = ""

                'LikelihoodRatio
                sSheet &= VST.mainres.GetString("test.chi2.expected.freq") & ControlChars.Tab & sOut & ControlChars.CrLf
                sSheet &= VST.mainres.GetString("test.nb") & ControlChars.Tab & nTotal(nRows)(nColumns) & ControlChars.CrLf
                temp = Likelihood
                sSheet &= VST.mainres.GetString("test.stat.likelihoodratio") & ControlChars.Tab & FormatNumber(temp, nDec, nLead, nNeg, nGroup) & ControlChars.CrLf
                ' Degrees of freedom are (r−1)(c−1), so 1 for a 2×2 table and 6 for a 3×4 table.
                sSheet &= VST.mainres.GetString("test.df") & ControlChars.Tab & (nRows - 1) * (nColumns - 1) & ControlChars.CrLf
                ' The upper-tail probability of G on the chi-square distribution. isSame is True
                ' when this p-value falls below alpha, which selects the "reject" conclusion.
                pValue = 1 - CDbl(oMath.ChiSquareCDF(Likelihood, (nRows - 1) * (nColumns - 1)))
                isSame = pValue < alpha
                sSheet &= VST.mainres.GetString("test.p-value") & ControlChars.Tab & FormatNumber(pValue, nDec, nLead, nNeg, nGroup) & ControlChars.CrLf
                sSheet &= VST.mainres.GetString("test.alpha") & ControlChars.Tab & FormatPercent(alpha, 0) & ControlChars.CrLf
                ' The critical value is the (1−alpha) quantile, so alpha = 0.05 gives the 95th
                ' percentile for the table's degrees of freedom.
                CriticalX2 = oMath.ChiSquareInverse(1 - alpha, (nRows - 1) * (nColumns - 1))
                sSheet &= VST.mainres.GetString("test.critical.ch2") & ControlChars.Tab & FormatNumber(CriticalX2, nDec, nLead, nNeg, nGroup) & ControlChars.CrLf
                sSheet &= "Conclusion" & ControlChars.Tab & VST.mainres.GetString(IIf(isSame, "test.hypothesis.reject", "test.hypothesis.accept").ToString) & ControlChars.CrLf
                ' The extra explanation appears only on rejection. Its resource text has literal
                ' "\n" sequences that are turned into real line breaks here.
                If isSame Then sSheet &= ControlChars.Tab & VST.MainRes.GetString("crosstab.conclusion").Replace("\n", ControlChars.CrLf) & FormatPercent(alpha, 0) & VST.MainRes.GetString("test.level") & ControlChars.CrLf
                oLRTest.SelectedText = sSheet
                sSheet = ""
' Every error branch above jumps here. Its error block has already gone below the sheet's header,
' so only the rest of that sheet is skipped.
NextSheet:
            Next
            oLRTest.SelectedText = ControlChars.CrLf

            ' Uses the report window chosen in cboWindow, or creates a new report when its data is
            ' Nothing.
            Report = CType(cboWindow.SelectedItem, XData).Data

            If Report Is Nothing Then Report = fMainForm.NewReport(False)
            With Report

                ' In RTF mode the whole buffer is indented on both sides by the same amount,
                ' derived from the report's LeftMargin, and appended as RTF. Otherwise only the
                ' plain text is appended. Both modes append at the current end of the report.
                If VST.optReportRTF Then
                    oLRTest.SelectionStart = 0
                    oLRTest.SelectionLength = Len(oLRTest.Rtf)
                    oLRTest.SelectionIndent = CShort(567 * .LeftMargin / 10)
                    oLRTest.SelectionRightIndent = CShort(567 * .LeftMargin / 10)

                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedRtf = oLRTest.Rtf
                Else
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedText = oLRTest.Text
                End If

                ' Marks the report as modified.
                .ChangeMade = True
            End With
            If VST.optNotificationNewReport Then PlaySound(VST.gsNotificationNewReport, 1, 3)

            Me.DialogResult = DialogResult.OK
        Catch exp As Exception
            SetMessage(exp)
            DialogResult = DialogResult.Cancel
        Finally
            If oBook IsNot Nothing Then oBook.vspBook.ResumeLayout()
            oLRTest.Dispose()
            Me.Close()
        End Try

	End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub frmContingencyLikelihoodRatio_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Resets the cursor and clears m_Loading when the form becomes active.
        Cursor.Current = Cursors.Default
        m_Loading = False
    End Sub
End Class
