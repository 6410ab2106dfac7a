' Runs a McNemar test on every pairing of the row and column categorical variables chosen in the
' dialog, reading data from the active sheet of the active data book. The OK handler first
' validates the selections and the alpha level. It then writes the whole report into a temporary
' RichTextBox and copies it, as RTF or plain text, into the chosen report window or a new one. For
' each pair it counts a 2x2 table with margins and skips the pair if any row or column total is
' zero. Otherwise it prints the optional counts and association measures, then the McNemar
' statistic, p-value, critical value and decision. Cancel only closes the dialog.
Option Strict Off
Option Explicit On 
Imports GaldaNex.Library
Imports GaldaNex.Library.VST
Imports GaldaNex.Library.STAT
Imports FarPoint.Win.Spread
Imports EntisoftTools2_0
Partial Public Class frmChi2McNemar
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' All inputs are checked before any work, so each message box exits with nothing written. The
    ''' Finally block always resumes the sheet layout, disposes the temporary box and closes the
    ''' dialog, with DialogResult OK on success and Cancel on an exception.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim oVariable As Variable
        ' Jagged table of counts indexed [row level][column level], with one extra index in each
        ' dimension for the margins. For 2x2 data it is 3x3, and [2][2] holds the grand total N.
        Dim anCrossTab()() As Integer
        Dim i As Integer
        Dim nDigitsAfterDecimal As Integer
        Dim nChi2 As Double
        ' nChi2Prob is used twice: first as the kappa chance agreement, then as the McNemar
        ' p-value. nStat is likewise reused as scratch for each printed figure.
        Dim nStatMcNemar, nChi2Prob, nStat, nAlpha As Double
        Dim nLeadingDigit, nNegativeNumbers, nGroupDigits As TriState
        Dim nRow As Integer
        Dim oRowVariable As Variable
        Dim nRowIndex As Integer
        Dim nRowLevel As Integer
        Dim oColVariable As Variable
        Dim nColIndex As Integer
        Dim nColLevel As Integer
        Dim nTotal As Integer
        Dim nRowLevelNumber, nColLevelNumber As Integer
        Dim nColTotal As Integer
        Dim nRowTotal As Integer
        Dim sHypo As String
        Dim oMath As MathProbabilityClass
        Dim bAmodif As Boolean
        Dim oRtb As System.Windows.Forms.RichTextBox
        Dim sReportText As String
        Dim szRowLevel() As String
        Dim szColLevel() As String
        Dim oCell As Cell
        ' An expired license ends the click silently, with no message and the dialog left open.
        If VST.CurrentLicense.Expired Then
            Exit Sub
        End If
        ' This line runs outside the Try, so the active MDI child must be a data book form; every
        ' later row read uses this sheet.
        Dim oSheet As FarPoint.Win.Spread.SheetView = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
        ' Each failed check switches tab, focuses the offending control, starts its highlight
        ' timer and shows a message, then returns before any report text exists.
        If lstRowCategoryList.Items.Count = 0 Then
            tabOptions.SelectedTab = tabOptions.TabPages(0)
            lstRowCategoryList.Focus()
            ActivateTimer(lstRowCategoryList)
            MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            Exit Sub
        End If
        If lstColumnCategoryList.Items.Count = 0 Then
            tabOptions.SelectedTab = tabOptions.TabPages(0)
            lstColumnCategoryList.Focus()
            ActivateTimer(lstColumnCategoryList)
            MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Alpha must lie in the closed range 0 to 1, and both ends are accepted.
        If CVal(txtLevel.Text) < 0 Or CVal(txtLevel.Text) > 1 Then
            tabOptions.SelectedTab = tbpData
            txtLevel.Focus()
            txtLevel.SelectAll()
            ActivateTimer(txtLevel, Nothing)
            MsgBox(VST.mainres.GetString("value.nonvalid"), MsgBoxStyle.Information)
            Exit Sub
        End If
        ' The first variable that is empty or lacks exactly two levels stops the run. The McNemar
        ' and 2x2 formulas below read only indices 0 and 1, so this two-level rule keeps them in
        ' range.
        For Each oVariable In lstRowCategoryList.Items
            If oVariable.IsEmpty Then
                tabOptions.SelectedTab = tabOptions.TabPages(0)
                lstRowCategoryList.SelectedItem = oVariable
                lstRowCategoryList.Focus()
                ActivateTimer(lstRowCategoryList)
                MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                Exit Sub
            End If
            If oVariable.Levels.Length <> 2 Then
                tabOptions.SelectedTab = tabOptions.TabPages(0)
                lstRowCategoryList.SelectedItem = oVariable
                lstRowCategoryList.Focus()
                ActivateTimer(lstRowCategoryList)
                MsgBox(VST.mainres.GetString("test.chi2.mcnemar.2x2"), MsgBoxStyle.Critical)
                Exit Sub
            End If
        Next
        ' The same checks for the column list mean that every pair tested forms a 2x2 table.
        For Each oVariable In lstColumnCategoryList.Items
            If oVariable.IsEmpty Then
                tabOptions.SelectedTab = tabOptions.TabPages(0)
                lstColumnCategoryList.SelectedItem = oVariable
                lstColumnCategoryList.Focus()
                ActivateTimer(lstColumnCategoryList)
                MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                Exit Sub
            End If
            If oVariable.Levels.Length <> 2 Then
                tabOptions.SelectedTab = tabOptions.TabPages(0)
                lstColumnCategoryList.SelectedItem = oVariable
                lstColumnCategoryList.Focus()
                ActivateTimer(lstColumnCategoryList)
                MsgBox(VST.mainres.GetString("test.chi2.mcnemar.2x2"), MsgBoxStyle.Critical)
                Exit Sub
            End If
        Next
        Try
            Cursor.Current = Cursors.WaitCursor
            oRtb = New System.Windows.Forms.RichTextBox
            VST.fMainForm.stbMain.Panels.Item("cbtStatusMsg").Text = Me.Text.Trim.ToUpper & " running..."
            ' This is paired with ResumeLayout in the Finally block, so the sheet's layout resumes
            ' even if a calculation throws.
            CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.SuspendLayout()
            ' Combo index 0 gives -1, which FormatNumber takes as the system default digit count;
            ' index n gives n - 1 decimals.
            nDigitsAfterDecimal = cboDigitsAfterDecimal.SelectedIndex - 1
            nLeadingDigit = CType(cboLeadingDigit.SelectedItem, FormatSetting).Constant
            nGroupDigits = CType(cboGroupDigits.SelectedItem, FormatSetting).Constant
            nNegativeNumbers = CType(cboNegativeNumbers.SelectedItem, FormatSetting).Constant
            oMath = New MathProbabilityClass
            nAlpha = CVal(txtLevel.Text)
            ' Text is appended by setting SelectedText, which inserts at the caret, so pieces land
            ' in order. Each SelectionFont assignment styles only the text inserted after it.
            With oRtb
                If cboTabStop.Items.Count > 0 Then
                    ' Loading the tab-stop template replaces the box's contents, so it must happen
                    ' before any text is inserted.
                    .LoadFile(GaldaNex.Library.RichText.VST.TabStopConvert(cboTabStop))
                End If
                .SelectedText = "¤" & vbCrLf
                If VST.optLogVSTHeader Then .SelectedText = SetLogHeader() & vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = ">>>>>>>>>>>>>>>>  " & Me.Text.ToUpper & "  <<<<<<<<<<<<<<<<"
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = vbCrLf & vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                If txtTitle.Text <> "" Then
                    .SelectedText = VST.mainres.GetString("dialog.title")
                    .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                    .SelectedText = txtTitle.Text & vbCrLf
                End If
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.databook")
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = CType(VST.fMainForm.ActiveMdiChild, frmBook).FileName & vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.activesheet")
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = oSheet.SheetName & vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.variable.selected") & vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                ' Row variables are listed with one tab and column variables with two, so the
                ' header shows which side each variable is on.
                sReportText = ""
                For Each oRowVariable In lstRowCategoryList.Items
                    sReportText = sReportText & vbTab & oRowVariable.ColumnLabel & vbCrLf
                Next
                For Each oColVariable In lstColumnCategoryList.Items
                    sReportText &= vbTab & vbTab & oColVariable.ColumnLabel & vbCrLf
                Next
                .SelectedText = sReportText
                sReportText = ""
            End With

            With oSheet
                ' Rows 0 through the last row holding data are scanned; nothing past that row is
                ' read.
                nRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                ' Every row variable is paired with every column variable, so 2 row and 3 column
                ' variables produce 6 test sections.
                For Each oRowVariable In lstRowCategoryList.Items
                    nRowIndex = oRowVariable.ColumnIndex
                    szRowLevel = oRowVariable.Levels
                    nRowLevel = szRowLevel.Length
                    For Each oColVariable In lstColumnCategoryList.Items
                        nColIndex = oColVariable.ColumnIndex
                        szColLevel = oColVariable.Levels
                        nColLevel = szColLevel.Length
                        ' ReDim with upper bound nRowLevel gives nRowLevel + 1 slots, one more
                        ' than the levels, and the inner ReDim does the same per row. The table is
                        ' rebuilt for each pair, so counts never carry over.
                        ReDim anCrossTab(nRowLevel)
                        For i = 0 To nRowLevel
                            ReDim anCrossTab(i)(nColLevel)
                        Next
                        sReportText = ""
                        sHypo = VST.mainres.GetString("test.hypothesis.null.text.4")
                        With oRtb
                            .SelectedText = vbCrLf & vbCrLf & Me.Text.Trim & VST.mainres.GetString("out.for")
                            .SelectedText = oRowVariable.ColumnLabel & " vs " & oColVariable.ColumnLabel
                            .SelectedText = New String("-"c, 80) & vbCrLf
                            .SelectedText = VST.mainres.GetString("test.hypothesis.null") & sHypo
                        End With
                        For i = 0 To nRow - 1
                            ' Cell values are turned into text and matched against the level
                            ' strings. A value outside the levels, such as a blank cell, gives -1.
                            nRowLevelNumber = Array.IndexOf(szRowLevel, CStr(.GetValue(i, nRowIndex)))
                            nColLevelNumber = Array.IndexOf(szColLevel, CStr(.GetValue(i, nColIndex)))
                            ' A sheet row counts only when both of its values match a level, so N
                            ' is the number of complete pairs.
                            If Not nRowLevelNumber = -1 And Not nColLevelNumber = -1 Then
                                anCrossTab(nRowLevelNumber)(nColLevelNumber) += 1
                            End If
                        Next
                        ' The margins are filled from the inner cells: [r][nColLevel] is row r's
                        ' total, [nRowLevel][c] is column c's total and the corner is N. For
                        ' example, cells 10,5 / 3,12 give row totals 15,15, column totals 13,17
                        ' and N 30.
                        For nRowLevelNumber = 0 To nRowLevel - 1
                            For nColLevelNumber = 0 To nColLevel - 1
                                anCrossTab(nRowLevelNumber)(nColLevel) += anCrossTab(nRowLevelNumber)(nColLevelNumber)
                                anCrossTab(nRowLevel)(nColLevelNumber) += anCrossTab(nRowLevelNumber)(nColLevelNumber)
                                anCrossTab(nRowLevel)(nColLevel) += anCrossTab(nRowLevelNumber)(nColLevelNumber)
                            Next
                        Next
                        ' A zero row or column total would put zero into the expected-count
                        ' divisor and the association denominators. The pair therefore gets an
                        ' error note, and the GoTo skips all of its statistics.
                        For nRowLevelNumber = 0 To nRowLevel - 1
                            If anCrossTab(nRowLevelNumber)(nColLevel) = 0 Then
                                sReportText = vbCrLf & New String("*"c, 15) & " ERROR " & New String("*"c, 15) & vbCrLf
                                sReportText &= VST.mainres.GetString("crosstab.nul.total") & vbCrLf
                                sReportText &= "Variable: " & oRowVariable.ColumnLabel & vbCrLf
                                sReportText &= VST.mainres.GetString("out.level") & szRowLevel(nRowLevelNumber)
                                oRtb.SelectedText = sReportText & vbCrLf & vbCrLf
                                sReportText = ""
                                GoTo NextColVariable
                            End If
                        Next

                        For nColLevelNumber = 0 To nColLevel - 1
                            If anCrossTab(nRowLevel)(nColLevelNumber) = 0 Then
                                sReportText = vbCrLf & New String("*"c, 15) & " ERROR " & New String("*"c, 15) & vbCrLf
                                sReportText &= VST.mainres.GetString("crosstab.nul.total") & vbCrLf
                                sReportText &= "Variable: " & oColVariable.ColumnLabel & vbCrLf
                                sReportText &= VST.mainres.GetString("out.level") & szColLevel(nColLevelNumber)
                                oRtb.SelectedText = sReportText & vbCrLf & vbCrLf
                                sReportText = ""
                                GoTo NextColVariable
                            End If
                        Next
                        ' Calcul de la statistique observée
                        nChi2 = 0
                        ' Pearson chi-square is the sum of (observed - expected)^2 / expected,
                        ' where expected = row total * column total / N. In the example, cell
                        ' [0][0] expects 15*13/30 = 6.5, so it adds 3.5^2/6.5 ≈ 1.88. Only the
                        ' contingency coefficient uses this sum.
                        For nRowLevelNumber = 0 To nRowLevel - 1
                            For nColLevelNumber = 0 To nColLevel - 1
                                nStat = anCrossTab(nRowLevelNumber)(nColLevelNumber) - CDbl(anCrossTab(nRowLevelNumber)(nColLevel)) * anCrossTab(nRowLevel)(nColLevelNumber) / anCrossTab(nRowLevel)(nColLevel)
                                nChi2 = nChi2 + ((nStat * nStat) / (CDbl(anCrossTab(nRowLevelNumber)(nColLevel)) * anCrossTab(nRowLevel)(nColLevelNumber) / anCrossTab(nRowLevel)(nColLevel)))
                            Next
                        Next
                        ' McNemar statistic (b - c)^2 / (b + c) over the two discordant cells b =
                        ' (0)(1) and c = (1)(0), with no continuity correction. For example, b = 8
                        ' and c = 2 give 36 / 10 = 3.6. With b + c = 0 the statistic is 0.
                        If anCrossTab(0)(1) + anCrossTab(1)(0) = 0 Then
                            nStatMcNemar = 0
                        Else
                            nStatMcNemar = CDbl(anCrossTab(0)(1) - anCrossTab(1)(0)) * (anCrossTab(0)(1) - anCrossTab(1)(0)) / (anCrossTab(0)(1) + anCrossTab(1)(0))
                        End If
                        ' The observed table is printed tab-separated: a header of column levels
                        ' plus Total, one line per row level ending with its row total, then a
                        ' Total line of column totals and N.
                        If chkCountObserved.Checked Then
                            With oRtb
                                .SelectedText = vbCrLf & vbCrLf
                                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                                .SelectedText = VST.mainres.GetString("crosstab.count.observed") & vbCrLf
                            End With
                            sReportText = ""
                            For nColLevelNumber = 0 To nColLevel - 1
                                sReportText &= vbTab & szColLevel(nColLevelNumber)
                            Next
                            sReportText &= vbTab & "Total" & vbCrLf
                            For nRowLevelNumber = 0 To nRowLevel - 1
                                sReportText &= szRowLevel(nRowLevelNumber)
                                For nColLevelNumber = 0 To nColLevel - 1
                                    sReportText &= vbTab & anCrossTab(nRowLevelNumber)(nColLevelNumber)
                                Next
                                sReportText &= vbTab & anCrossTab(nRowLevelNumber)(nColLevel) & vbCrLf
                            Next
                            sReportText &= "Total"
                            For nColLevelNumber = 0 To nColLevel - 1
                                sReportText &= vbTab & anCrossTab(nRowLevel)(nColLevelNumber)
                            Next
                            sReportText &= vbTab & anCrossTab(nRowLevel)(nColLevel)
                            oRtb.SelectedText = sReportText & vbCrLf & vbCrLf
                            sReportText = ""
                        End If
                        ' The association block appears only if at least one measure is ticked.
                        ' Lines come in the fixed order Cramer, phi, contingency, kappa.
                        If chkStatContingency.Checked Or chkStatCramer.Checked Or chkStatKappa.Checked Or chkStatPhi.Checked Then
                            With oRtb
                                .SelectedText = vbCrLf & vbCrLf
                                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                                .SelectedText = VST.mainres.GetString("test.stat.asso") & vbCrLf
                                .SelectionFont = New Font(.SelectionFont, FontStyle.Italic)
                                .SelectedText = vbTab & VST.mainres.GetString("test.stat.asso.value") & vbCrLf
                            End With
                            If chkStatCramer.Checked Then
                                ' This computes (ad - bc) / sqrt(r1 r2 c1 c2), the same expression
                                ' as the phi line below. In the example it gives (120 - 15) /
                                ' sqrt(15*15*13*17) = 105 / 223.0 ≈ 0.471. The margins are cast to
                                ' Double before they are multiplied.
                                nStat = (anCrossTab(0)(0) * anCrossTab(1)(1) - anCrossTab(0)(1) * anCrossTab(1)(0)) / Math.Sqrt(CDbl(anCrossTab(0)(nColLevel)) * anCrossTab(1)(nColLevel) * anCrossTab(nRowLevel)(0) * anCrossTab(nRowLevel)(1))
                                sReportText &= VST.mainres.GetString("test.stat.asso.cramer") & vbTab & FormatNumber(nStat, nDigitsAfterDecimal, nLeadingDigit, nNegativeNumbers, nGroupDigits) & vbCrLf
                            End If
                            If chkStatPhi.Checked Then
                                nStat = (anCrossTab(0)(0) * anCrossTab(1)(1) - anCrossTab(0)(1) * anCrossTab(1)(0)) / Math.Sqrt(CDbl(anCrossTab(0)(nColLevel)) * anCrossTab(1)(nColLevel) * anCrossTab(nRowLevel)(0) * anCrossTab(nRowLevel)(1))
                                sReportText &= VST.mainres.GetString("test.stat.asso.phi") & vbTab & FormatNumber(nStat, nDigitsAfterDecimal, nLeadingDigit, nNegativeNumbers, nGroupDigits) & vbCrLf
                            End If
                            If chkStatContingency.Checked Then
                                ' The contingency coefficient is sqrt(chi2 / (chi2 + N)) from the
                                ' Pearson sum. It is 0 when the observed counts equal the expected
                                ' ones and stays below 1.
                                nStat = Math.Sqrt(nChi2 / (nChi2 + anCrossTab(nRowLevel)(nColLevel)))
                                sReportText &= VST.mainres.GetString("test.stat.asso.contingence") & vbTab & FormatNumber(nStat, nDigitsAfterDecimal, nLeadingDigit, nNegativeNumbers, nGroupDigits) & vbCrLf
                            End If
                            If chkStatKappa.Checked Then
                                ' Kappa is (po - pe) / (1 - pe). Observed agreement po is the
                                ' diagonal over N, and chance agreement pe is the sum of row total
                                ' times column total over N^2. In the example po = 22/30 ≈ 0.733
                                ' and pe = (195 + 255)/900 = 0.5, so kappa ≈ 0.467. VB's / returns
                                ' a Double, so po is not truncated.
                                nStat = (anCrossTab(0)(0) + anCrossTab(1)(1)) / (anCrossTab(nRowLevel)(nColLevel))
                                nChi2Prob = (CDbl(anCrossTab(0)(nColLevel)) * anCrossTab(nRowLevel)(0) + CDbl(anCrossTab(1)(nColLevel)) * anCrossTab(nRowLevel)(1)) / (CDbl(anCrossTab(nRowLevel)(nColLevel)) * anCrossTab(nRowLevel)(nColLevel))
                                nStat = (nStat - nChi2Prob) / (1 - nChi2Prob)
                                sReportText &= VST.mainres.GetString("test.stat.asso.kappa") & vbTab & FormatNumber(nStat, nDigitsAfterDecimal, nLeadingDigit, nNegativeNumbers, nGroupDigits) & vbCrLf
                            End If
                            oRtb.SelectedText = sReportText & vbCrLf & vbCrLf
                            sReportText = ""
                        End If
                        With oRtb
                            .SelectedText = vbCrLf & vbCrLf
                            .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                            .SelectedText = Me.Text & vbCrLf
                            .SelectedText = vbTab & oRowVariable.ColumnLabel & " - " & oColVariable.ColumnLabel & vbCrLf
                        End With
                        sReportText = ""
                        ' The N printed here counts only sheet rows whose two values both matched
                        ' a level.
                        sReportText &= VST.mainres.GetString("test.nb") & vbTab & anCrossTab(nRowLevel)(nColLevel) & vbCrLf
                        nStat = nStatMcNemar
                        sReportText &= VST.mainres.GetString("test.stat.mcnemar") & vbTab & FormatNumber(nStat, nDigitsAfterDecimal, nLeadingDigit, nNegativeNumbers, nGroupDigits) & vbCrLf
                        ' The printed df uses the same expression as the probability calls below,
                        ' so the value shown matches the one used.
                        sReportText &= VST.mainres.GetString("test.df") & vbTab & nRowLevel * (nRowLevel - 1) / 2 & vbCrLf
                        ' Upper-tail p-value. df = 2 * 1 / 2 = 1 for the 2x2 table the level
                        ' checks enforce. H0 is rejected only when p < alpha, so alpha = 0 never
                        ' rejects.
                        nChi2Prob = 1 - CType(oMath.ChiSquareCDF(nStatMcNemar, nRowLevel * (nRowLevel - 1) / 2), Double)
                        bAmodif = nChi2Prob < nAlpha
                        sReportText &= VST.mainres.GetString("test.p-value") & vbTab & FormatNumber(nChi2Prob, nDigitsAfterDecimal, nLeadingDigit, nNegativeNumbers, nGroupDigits) & vbCrLf
                        sReportText &= VST.mainres.GetString("test.alpha") & vbTab & FormatPercent(nAlpha) & vbCrLf
                        ' The critical value comes from oMath at probability 1 - alpha with the
                        ' same df. It is only reported; the decision rests on the p-value
                        ' comparison.
                        nStat = CType(oMath.ChiSquareInverse(1 - nAlpha, nRowLevel * (nRowLevel - 1) / 2), Double)
                        sReportText &= VST.mainres.GetString("test.critical.ch2") & vbTab & FormatNumber(nStat, nDigitsAfterDecimal, nLeadingDigit, nNegativeNumbers, nGroupDigits) & vbCrLf
                        ' IIf picks the accept or reject resource key from bAmodif.
                        sReportText &= "Conclusion" & vbTab & VST.mainres.GetString(IIf(bAmodif, "test.hypothesis.reject", "test.hypothesis.accept").ToString) & vbCrLf
                        If bAmodif Then
                            ' The resource text holds literal "\n" markers, which are replaced
                            ' with real line breaks before alpha is appended as a percent.
                            sReportText &= vbTab & VST.mainres.GetString("crosstab.conclusion").Replace("\n", vbCrLf) & FormatPercent(nAlpha) & VST.mainres.GetString("test.level") & vbCrLf
                        End If
                        oRtb.SelectedText = sReportText
                        sReportText = ""
' This is the GoTo target for a pair with a zero margin; the header and error note already written
' for that pair stay in the report.
NextColVariable:
                    Next
                Next
            End With
            oRtb.SelectedText = vbCrLf
            ' The window combo carries the target report in its Data. When that is Nothing, a new
            ' report window is created instead.
            Report = CType((cboWindow.SelectedItem), XData).Data
            ' Redim nouvelle feuille
            If Report Is Nothing Then Report = VST.fMainForm.NewReport(False)
            With Report
                ' Affichage du resultat d'analyse en RichText
                If VST.optReportRTF Then
                    ' Copie de la conversion en RichText
                    oRtb.SelectionStart = 0
                    ' The whole box is selected so that the indents below apply to every
                    ' paragraph.
                    oRtb.SelectionLength = Len(oRtb.Rtf)
                    ' About 567 twips make a centimetre, so the margin is divided by 10 and scaled
                    ' to twips. Both sides use the left margin.
                    oRtb.SelectionIndent = CShort(567 * .LeftMargin / 10)
                    oRtb.SelectionRightIndent = CShort(567 * .LeftMargin / 10)
                    ' The caret moves to the end so the results are appended after any existing
                    ' report content.
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedRtf = oRtb.Rtf
                Else
                    ' Copie en mode Text
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedText = oRtb.Text
                End If
                .ChangeMade = True
            End With
            If VST.optNotificationNewReport Then VST.PlaySound(VST.gsNotificationNewReport, 1, 3)
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Catch ex As System.Exception
            ' An exception is passed to SetMessage and the dialog ends with Cancel. If it happens
            ' before the copy, nothing reaches the report.
            VST.SetMessage(ex)
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Finally
            CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ResumeLayout()
            If oRtb IsNot Nothing Then oRtb.Dispose()
            Me.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Closes without computing or writing anything.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
