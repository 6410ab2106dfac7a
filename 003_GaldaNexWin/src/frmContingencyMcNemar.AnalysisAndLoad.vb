' Runs a McNemar chi-square test on each selected worksheet, with optional association measures,
' and appends the formatted results to a report window. The Load handler fills the format combos
' and lists every sheet of every open book window in lstVariable. The user then moves sheets into
' lstData through cmdInsertData, whose direction depends on which list was entered last.
' cmdOK_Click checks the sheets and the significance level, builds the whole output in a temporary
' RichTextBox, then copies it into the chosen report or a new one, as RTF or as plain text.
Option Strict Off
Option Explicit On

Imports EntisoftTools2_0
Imports FarPoint.Win.Spread
Imports GaldaNex.Library

Partial Public Class frmContingencyMcNemar
    Inherits System.Windows.Forms.Form
    '**************************************************
    '**************************************************
#Region "déclarations"
#End Region

    ''' <summary>
    ''' Validation failures return before the Try block, so the dialog stays open for correction.
    ''' Once the Try block is entered, the Finally clause always closes the form, whether the run
    ''' succeeded or failed.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Dim Column As FarPoint.Win.Spread.Column
        Dim SheetView As XSheet

        ' An expired license makes the click do nothing; Load also disables cmdOK in that case.
        If VST.CurrentLicense.Expired Then Exit Sub

        With lstData
            If .Items.Count = 0 Then
                tabOptions.SelectedTab = tbpData
                .Focus()
                MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
                STAT.ActivateTimer(lstData)
                Exit Sub
            End If

            ' Each column of every queued sheet must pass Variable.IsNumeric. The first failure
            ' selects the offending sheet and stops, so later sheets are not checked.
            For Each SheetView In .Items
                For Each Column In SheetView.SheetView.Columns
                    If Not New Variable(Column, Nothing).IsNumeric Then
                        tabOptions.SelectedTab = tbpData
                        .Focus()
                        .SelectedItem = SheetView
                        MsgBox(VST.mainres.GetString("sheet.need.numeric"), MsgBoxStyle.Critical)
                        STAT.ActivateTimer(lstData)
                        Exit Sub

                    End If
                Next

                ' GetLastNonEmptyRow and GetLastNonEmptyColumn return zero-based indexes, so
                ' adding 1 gives the used extent counted from the first row or column. A sheet
                ' passes only when its last data cell is at row index 1 and column index 1, which
                ' makes it a 2×2 table.
                If SheetView.SheetView.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1 <> 2 _
                    Or SheetView.SheetView.GetLastNonEmptyColumn(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1 <> 2 Then
                    tabOptions.SelectedTab = tabOptions.TabPages(0)
                    tabOptions.SelectedTab = tbpData
                    .SelectedItem = SheetView
                    .Focus()
                    STAT.ActivateTimer(lstData)
                    MsgBox(VST.mainres.GetString("test.chi2.mcnemar.2x2"), MsgBoxStyle.Critical)
                    Exit Sub
                End If
            Next

        End With

        ' The level is accepted anywhere from 0 to 1 inclusive. A level of 0 can never lead to
        ' rejection later, because the p-value comparison uses a strict less-than.
        If STAT.CVal(txtLevel.Text) < 0 Or STAT.CVal(txtLevel.Text) > 1 Then
            tabOptions.SelectedTab = tbpStatistic
            txtLevel.Focus()
            STAT.ActivateTimer(txtLevel, Nothing)
            MsgBox(VST.mainres.GetString("value.nonvalid"), MsgBoxStyle.Information)
            Exit Sub
        End If


        Dim Book As frmBook = Nothing
        Dim RichText As New RichTextBox

        Try
            Cursor.Current = Cursors.WaitCursor

            VST.fMainForm.stbMain.Panels("cbtStatusMsg").Text = Text.Trim.ToUpper & " running..."

            ' The active MDI child is cast to frmBook so its spread layout can be suspended during
            ' the run. The Finally clause resumes it only if the cast got that far.
            Book = CType(VST.fMainForm.ActiveMdiChild, frmBook)
            Book.vspBook.SuspendLayout()

            ' The first combo entry gives -1. For FormatNumber, -1 means the regional default
            ' number of decimals.
            Dim DigitsAfterDecimal As Integer = cboDigitsAfterDecimal.SelectedIndex - 1
            Dim StatLeadingDigit As TriState = CType(cboLeadingDigit.SelectedItem, FormatSetting).Constant
            Dim StatGroupDigit As TriState = CType(cboGroupDigits.SelectedItem, FormatSetting).Constant
            Dim StatNegativeNumber As TriState = CType(cboNegativeNumbers.SelectedItem, FormatSetting).Constant

            Dim Probability As New MathProbabilityClass


            Dim Level As Double = STAT.CVal(txtLevel.Text)

            With RichText

                If cboTabStop.Items.Count > 0 Then .LoadFile(GaldaNex.Library.RichText.VST.TabStopConvert(cboTabStop))

                .SelectedText = "¤" & vbCrLf

                If VST.optLogVSTHeader Then .SelectedText = STAT.SetLogHeader() & vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = ">>>>>>>>>>>>>>>>  " & Text.ToUpper & "  <<<<<<<<<<<<<<<<"
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = vbCrLf & vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)

                If txtTitle.Text <> "" Then
                    .SelectedText = VST.mainres.GetString("dialog.title")
                    .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                    .SelectedText = txtTitle.Text & vbCrLf
                End If

                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.sheet.selected") & vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                Dim Sheets As String = ""
                ' Lists every queued sheet name, one per tab-indented line, under the bold heading
                ' above, before any per-sheet results.
                For Each SheetView In lstData.Items
                    Sheets = Sheets & vbTab & SheetView.Text & vbCrLf
                Next
                .SelectedText = Sheets
                Sheets = ""
            End With

            For Each SheetView In lstData.Items

                Dim StatHNull As String = VST.mainres.GetString("test.hypothesis.null.text.4")

                With RichText
                    .SelectedText = vbCrLf & vbCrLf & Text.Trim & VST.mainres.GetString("out.for")
                    .SelectedText = SheetView.Text
                    .SelectedText = New String("-", 80) & vbCrLf

                    .SelectedText = VST.mainres.GetString("test.hypothesis.null") & StatHNull

                End With

                Dim OutText As String

                Dim StatAsso2x2 As String = "«" & VST.mainres.GetString("test.chi2.expected.random") & "»"

                Dim i As Integer
                Dim Ncols As Integer, Nrows As Integer
                Dim RowVar() As String
                Dim ColVar() As String
                Dim row As Integer, col As Integer
                Dim valTemp2 As Double
                Dim ValTemp As Double
                Dim Score As Double, ExactProba As Double
                Dim S1 As Double, S2 As Double
                Dim ContTab(,) As Double
                Dim HNull As Boolean

                With SheetView.SheetView

                    ' The used extent is measured again here. Each sheet already passed the 2×2
                    ' check, so Nrows and Ncols are both 2 at this point.
                    Nrows = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                    Ncols = .GetLastNonEmptyColumn(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

                    ReDim RowVar(Nrows - 1)
                    ReDim ColVar(Ncols - 1)

                    ' An empty sheet gets an error block naming it and its counts, and the loop
                    ' moves on to the next sheet without computing anything.
                    If Ncols * Nrows = 0 Then
                        OutText = vbCrLf & New String("*", 15) & " ERROR " & New String("*", 15) & vbCrLf
                        OutText = OutText & VST.mainres.GetString("analysis.data.few") & vbCrLf
                        OutText = OutText & SheetView.SheetView.SheetName & vbCrLf
                        OutText = OutText & "Row Count: " & Nrows & vbCrLf
                        OutText = OutText & "Column Count: " & Ncols & vbCrLf
                        RichText.SelectedText = OutText & vbCrLf & vbCrLf
                        OutText = ""
                        Continue For
                    End If

                    For row = 0 To Nrows - 1
                        RowVar(row) = .Rows(row).Label
                    Next
                    For col = 0 To Ncols - 1
                        ColVar(col) = .Columns(col).Label
                    Next

                    ' ContTab is one row and one column larger than the data. Index Nrows holds
                    ' the column totals, index Ncols holds the row totals, and (Nrows, Ncols)
                    ' holds the grand total. For cells a=5, b=10, c=4, d=6, the row totals are 15
                    ' and 10, the column totals are 9 and 16, and the grand total is 25.
                    ReDim ContTab(Nrows, Ncols)

                    For row = 0 To Nrows - 1
                        For col = 0 To Ncols - 1

                            ContTab(row, col) = .GetValue(row, col)

                            ' The margins build up cell by cell, which works because ReDim starts
                            ' every element at zero.
                            ContTab(row, Ncols) = ContTab(row, Ncols) + ContTab(row, col)
                            ContTab(Nrows, col) = ContTab(Nrows, col) + ContTab(row, col)
                            ContTab(Nrows, Ncols) = ContTab(Nrows, Ncols) + ContTab(row, col)

                        Next
                    Next

                    ' A row or column whose total is zero would make an expected frequency zero
                    ' and the chi-square division undefined. Such a sheet is reported and skipped
                    ' through Loop1.
                    For row = 0 To Nrows - 1
                        If ContTab(row, Ncols) = 0 Then
                            OutText = vbCrLf & New String("*", 15) & " ERROR " & New String("*", 15) & vbCrLf
                            OutText = OutText & VST.mainres.GetString("crosstab.nul.total") & vbCrLf
                            OutText = OutText & "Variable: " & RowVar(row) & vbCrLf
                            RichText.SelectedText = OutText & vbCrLf & vbCrLf
                            OutText = ""
                            GoTo Loop1
                        End If
                    Next

                    For col = 0 To Ncols - 1
                        If ContTab(Nrows, col) = 0 Then
                            OutText = vbCrLf & New String("*", 15) & " ERROR " & New String("*", 15) & vbCrLf
                            OutText = OutText & VST.mainres.GetString("crosstab.nul.total") & vbCrLf
                            OutText = OutText & "Variable: " & ColVar(col) & vbCrLf
                            RichText.SelectedText = OutText & vbCrLf & vbCrLf
                            OutText = ""
                            GoTo Loop1
                        End If
                    Next

                    ' VB names are case-insensitive, so s2 and S2 are one variable. It holds
                    ' Pearson's chi-square, the sum of (observed − expected)² / expected, where
                    ' expected = row total × column total / grand total. Cramér, phi and the
                    ' contingency coefficient read it before the kappa block overwrites it, so
                    ' that block must stay last.
                    s2 = 0
                    For row = 0 To Nrows - 1
                        For col = 0 To Ncols - 1
                            valTemp2 = (ContTab(row, col) - (ContTab(row, Ncols) * ContTab(Nrows, col) / ContTab(Nrows, Ncols)))
                            s2 = s2 + valTemp2 ^ 2 / (ContTab(row, Ncols) * ContTab(Nrows, col) / ContTab(Nrows, Ncols))
                        Next
                    Next

                    ' McNemar's statistic uses only the off-diagonal cells: (b − c)² / (b + c).
                    ' With b=10 and c=4, that gives 36 / 14 ≈ 2.571. When both cells are zero the
                    ' statistic is set to 0 instead of dividing by zero.
                    If ContTab(0, 1) + ContTab(1, 0) = 0 Then
                        Score = 0
                    Else
                        Score = (ContTab(0, 1) - ContTab(1, 0)) ^ 2 / (ContTab(0, 1) + ContTab(1, 0))
                    End If

                    ' The association section is written only when at least one measure is ticked.
                    ' Its lines accumulate in OutText and are written once at the end of the
                    ' block.
                    If chkStatContingency.Checked Or chkStatCramer.Checked _
                        Or chkStatKappa.Checked Or chkStatPhi.Checked Then

                        With RichText
                            .SelectedText = vbCrLf & vbCrLf
                            .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                            .SelectedText = VST.mainres.GetString("test.stat.asso") & vbCrLf
                            .SelectionFont = New Font(.SelectionFont, FontStyle.Italic)
                            .SelectedText = vbTab & VST.mainres.GetString("test.stat.asso.value") & vbCrLf
                        End With


                        If chkStatCramer.Checked Then
                            ' For a 2×2 table this gives the signed (ad − bc) / √(r1·r2·c1·c2)
                            ' rather than the unsigned square-root form, so the value can be
                            ' negative. With the example table: (30 − 40) / √(15·10·9·16) ≈
                            ' −0.068.
                            If Nrows = 2 And Ncols = 2 Then
                                ValTemp = (ContTab(0, 0) * ContTab(1, 1) - ContTab(0, 1) * ContTab(1, 0)) / (Math.Sqrt(ContTab(0, Ncols) * ContTab(1, Ncols) * ContTab(Nrows, 0) * ContTab(Nrows, 1)))
                            Else
                                ' For larger tables, √(χ² / N / (min(rows, cols) − 1)).
                                ValTemp = Math.Sqrt(s2 / ContTab(Nrows, Ncols) / IIf(Nrows < Ncols, Nrows - 1, Ncols - 1))
                            End If
                            OutText = OutText & VST.mainres.GetString("test.stat.asso.cramer") & vbTab & FormatNumber(ValTemp, DigitsAfterDecimal, StatLeadingDigit, StatNegativeNumber, StatGroupDigit) & vbCrLf
                        End If

                        If chkStatPhi.Checked Then
                            If Nrows = 2 And Ncols = 2 Then
                                ValTemp = (ContTab(0, 0) * ContTab(1, 1) - ContTab(0, 1) * ContTab(1, 0)) / (Math.Sqrt(ContTab(0, Ncols) * ContTab(1, Ncols) * ContTab(Nrows, 0) * ContTab(Nrows, 1)))
                            Else
                                ValTemp = Math.Sqrt(s2 / ContTab(Nrows, Ncols))
                            End If
                            OutText = OutText & VST.mainres.GetString("test.stat.asso.phi") & vbTab & FormatNumber(ValTemp, DigitsAfterDecimal, StatLeadingDigit, StatNegativeNumber, StatGroupDigit) & vbCrLf
                        End If

                        If chkStatContingency.Checked Then
                            ' Contingency coefficient √(χ² / (χ² + N)). It is always below 1 and
                            ' is computed from s2 before kappa reuses that variable.
                            ValTemp = Math.Sqrt(s2 / (s2 + ContTab(Nrows, Ncols)))
                            OutText = OutText & VST.mainres.GetString("test.stat.asso.contingence") & vbTab & FormatNumber(ValTemp, DigitsAfterDecimal, StatLeadingDigit, StatNegativeNumber, StatGroupDigit) & vbCrLf
                        End If

                        If chkStatKappa.Checked Then
                            ' Kappa needs a square table. S1 becomes the observed agreement, the
                            ' diagonal sum divided by N. S2 becomes the chance agreement, Σ(row
                            ' total × column total) / N². For the example table, S1 = 11/25 =
                            ' 0.44, S2 = (135 + 160)/625 = 0.472, and kappa = (0.44 − 0.472)/0.528
                            ' ≈ −0.061.
                            If Nrows = Ncols Then
                                S1 = 0
                                S2 = 0
                                For i = 0 To Nrows - 1
                                    S1 = S1 + ContTab(i, i)
                                    S2 = S2 + (ContTab(i, Ncols) * ContTab(Nrows, i))
                                Next
                                S1 = S1 / ContTab(Nrows, Ncols)
                                S2 = (S2 / ContTab(Nrows, Ncols)) / ContTab(Nrows, Ncols)
                                ValTemp = (S1 - S2) / (1 - S2)
                                OutText = OutText & VST.mainres.GetString("test.stat.asso.kappa") & vbTab & FormatNumber(ValTemp, DigitsAfterDecimal, StatLeadingDigit, StatNegativeNumber, StatGroupDigit) & vbCrLf
                            Else
                                OutText = OutText & VST.mainres.GetString("test.stat.asso.kappa") & vbTab & "***** " & VST.mainres.GetString("test.stat.asso.kappa.error") & vbCrLf
                            End If
                        End If

                        RichText.SelectedText = OutText & vbCrLf & vbCrLf
                        OutText = ""

                    End If

                    ' AFFICHAGE DES TABLEAUX DE LA SYNTHESE DES RESULTATS

                    With RichText
                        .SelectedText = vbCrLf & vbCrLf
                        .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                        .SelectedText = Text & vbCrLf
                        .SelectedText = vbTab & SheetView.Text & vbCrLf
                    End With

                    OutText = ""

                    ' The summary block always follows, whether or not the association section was
                    ' written. It gives N, the McNemar statistic, the degrees of freedom, the
                    ' p-value, alpha, the critical value and the conclusion.
                    OutText = OutText & VST.mainres.GetString("test.chi2.expected.freq") & vbTab & StatAsso2x2 & vbCrLf
                    OutText = OutText & VST.mainres.GetString("test.nb") & vbTab & CStr(ContTab(Nrows, Ncols)) & vbCrLf

                    ValTemp = Score
                    OutText = OutText & VST.mainres.GetString("test.stat.mcnemar") & vbTab & FormatNumber(ValTemp, DigitsAfterDecimal, StatLeadingDigit, StatNegativeNumber, StatGroupDigit) & vbCrLf

                    ' Nrows·(Nrows − 1)/2 is the number of off-diagonal pairs. It is 1 for the 2×2
                    ' tables that reach this point, and the same value is passed to both
                    ' probability calls below.
                    OutText = OutText & VST.mainres.GetString("test.df") & vbTab & CStr(Nrows * (Nrows - 1) / 2) & vbCrLf

                    ' The p-value is one minus ChiSquareCDF at the statistic. HNull is true when
                    ' that value falls strictly below the chosen level, and true selects the
                    ' rejection text at the Conclusion line.
                    ExactProba = 1 - Probability.ChiSquareCDF(Score, Nrows * (Nrows - 1) / 2)
                    HNull = ExactProba < Level
                    OutText = OutText & VST.mainres.GetString("test.p-value") & vbTab & FormatNumber(ExactProba, DigitsAfterDecimal, StatLeadingDigit, StatNegativeNumber, StatGroupDigit) & vbCrLf
                    OutText = OutText & VST.mainres.GetString("test.alpha") & vbTab & FormatPercent(Level, 0) & vbCrLf

                    ' The critical value is taken at 1 − Level, on the same degrees of freedom as
                    ' the p-value.
                    ValTemp = Probability.ChiSquareInverse(1 - Level, Nrows * (Nrows - 1) / 2)
                    OutText = OutText & VST.mainres.GetString("test.critical.ch2") & vbTab & FormatNumber(ValTemp, DigitsAfterDecimal, StatLeadingDigit, StatNegativeNumber, StatGroupDigit) & vbCrLf

                    OutText = OutText & "Conclusion" & vbTab & VST.mainres.GetString(CStr(IIf(HNull, "test.hypothesis.reject", "test.hypothesis.accept"))) & vbCrLf
                    If HNull Then
                        ' The extra conclusion text appears only on rejection. Literal "\n"
                        ' sequences in the resource string are turned into real line breaks.
                        OutText = OutText & vbTab & VST.mainres.GetString("crosstab.conclusion").Replace("\n", vbCrLf) & FormatPercent(Level, 0) & VST.mainres.GetString("test.level") & vbCrLf
                    End If

                    RichText.SelectedText = OutText
                    OutText = ""
                End With
' The zero-total checks above jump here to skip the rest of a sheet's output.
Loop1:
            Next

            RichText.SelectedText = vbCrLf

            ' The report-window combo item carries its report in Data. An item with no report
            ' makes a new report window.
            Report = CType(cboWindow.SelectedItem, XData).Data

            If Report Is Nothing Then Report = VST.fMainForm.NewReport(False)

            With Report
                ' In RTF mode the whole temporary text is indented by amounts taken from the
                ' report's LeftMargin and appended as RTF at the end of the report. Otherwise only
                ' the plain text is appended. In both cases the report is flagged as changed.
                If VST.optReportRTF Then
                    RichText.SelectionStart = 0
                    RichText.SelectionLength = Len(RichText.Rtf)
                    RichText.SelectionIndent = CShort(567 * .LeftMargin / 10)
                    RichText.SelectionRightIndent = CShort(567 * .LeftMargin / 10)
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedRtf = RichText.Rtf
                Else
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedText = RichText.Text
                End If
                .ChangeMade = True
            End With

            If VST.optNotificationNewReport Then VST.PlaySound(VST.gsNotificationNewReport, 1, 3)

            DialogResult = Windows.Forms.DialogResult.OK

        Catch Ex As Exception

            ' Any exception during the run is shown through VST.SetMessage, and the dialog result
            ' becomes Cancel.
            VST.SetMessage(Ex)
            DialogResult = System.Windows.Forms.DialogResult.Cancel

        Finally
            ' Runs on success and on error alike. It restores the spread layout, frees the
            ' temporary RichTextBox, and closes the dialog.
            If Book IsNot Nothing Then Book.vspBook.ResumeLayout()
            RichText.Dispose()
            Me.Close()
        End Try

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Activation restores the normal cursor and ends the loading state held in m_Loading.
    ''' </summary>
    Private Sub frmContingencyMcNemar_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Cursor.Current = Cursors.Default
        m_Loading = False
    End Sub

    ''' <summary>
    ''' If any step throws, the remaining setup is skipped and the error is shown, but the form
    ''' still opens.
    ''' </summary>
    Private Sub frmContingencyMcNemar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        cmdOK.Enabled = Not VST.CurrentLicense.Expired

        STAT.Windows9XCheckedListBox(Me)

        Dim child As Form
        Dim Text As String
        Dim Link As Integer = -1

        Try
            ' The shared decimal-places list is built once, on first use, then copied into this
            ' form's combo, which starts at its first entry.
            If STAT.DigitsAfterDecimalActivated = False Then STAT.InitializeDigitsAfterDecimal()

            With cboDigitsAfterDecimal.Items
                For Each Text In STAT.DigitsAfterDecimals
                    .Add(Text)
                Next
                If .Count > 0 Then cboDigitsAfterDecimal.SelectedIndex = 0
            End With

            cboLeadingDigit.DisplayMember = "Text"
            cboGroupDigits.DisplayMember = "Text"
            cboNegativeNumbers.DisplayMember = "Text"
            cboWindow.DisplayMember = "Text"
            lstVariable.DisplayMember = "Text"
            lstData.DisplayMember = "Text"

            ' Each of the three format combos offers True, False and UseDefault, and each starts
            ' on UseDefault at index 2.
            With cboLeadingDigit
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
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

            Dim SheetView As SheetView
            Dim rst As FpSpread

            ' Every sheet of every open book window becomes an XSheet in lstVariable. Each call
            ' passes the index returned by the previous Add. The entry for the active sheet of the
            ' active book is preselected.
            For Each child In VST.fMainForm.MdiChildren
                If TypeOf child Is frmBook Then
                    rst = DirectCast(child, frmBook).vspBook
                    For Each SheetView In rst.Sheets
                        Link = lstVariable.Items.Add(New XSheet(child, SheetView, Link))
                        If child Is VST.fMainForm.ActiveMdiChild AndAlso SheetView Is rst.ActiveSheet Then lstVariable.SelectedIndex = Link
                    Next
                    rst = Nothing
                End If
            Next

            ' The default title adds the active window's caption, with any "*" markers removed.
            txtTitle.Text = Me.Text & " - " & VST.fMainForm.ActiveMdiChild.Text.Replace("*", "")

            ' Val always parses with "." as the decimal point, and ToString then shows 0.05 in the
            ' current culture's format.
            txtLevel.Text = Val("0.05").ToString

            STAT.GetListReport(cboWindow)

            ' The preset chi-square tab stops are loaded only when the default tab-stop option is
            ' on. Otherwise the tab-stop combo starts empty.
            If VST.optSetDefaultTabStop Then cboTabStop.Items.AddRange(STAT.TabStopChi2)

        Catch Ex As Exception
            VST.SetMessage(Ex)
        End Try

    End Sub

    ''' <summary>
    ''' Removes the selected tab stop and clears the combo text. It then disables cmdTabSet and
    ''' re-runs the selection handler so cmdTabClear matches the new selection state.
    ''' </summary>
    Private Sub cmdTabClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTabClear.Click
        With cboTabStop
            If .SelectedIndex = -1 Then Exit Sub
            .Items.Remove(.SelectedItem)
            .Text = ""
            .Focus()
        End With

        cmdTabSet.Enabled = False
        cboTabStop_SelectedIndexChanged(Nothing, Nothing)

    End Sub

    Private Sub cboTabStop_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTabStop.TextChanged
        ' Setting a tab stop is possible only while the combo holds some text.
        cmdTabSet.Enabled = Not cboTabStop.Text = ""
    End Sub

    Private Sub cmdTabSet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTabSet.Click

        ' The selection handler is refreshed only when STAT.SetTabStop reports success.
        If STAT.SetTabStop(cboTabStop) Then cboTabStop_SelectedIndexChanged(Nothing, Nothing)

    End Sub

    Private Sub cboTabStop_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTabStop.KeyUp
        If e.KeyCode = Keys.Enter Then cmdTabSet_Click(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTabStop.SelectedIndexChanged
        cmdTabClear.Enabled = Not cboTabStop.SelectedIndex = -1
    End Sub

    Private Sub txtLevel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLevel.KeyDown
        ' KeyDown records whether the numeric-keypad decimal key was pressed, so the following
        ' KeyPress can replace its character.
        m_CancelDecimalKey = e.KeyCode = Keys.Decimal
    End Sub

    Private Sub txtLevel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLevel.KeyPress
        e.Handled = m_CancelDecimalKey
        ' The keypad decimal character is suppressed and the current culture's decimal separator
        ' is inserted instead. Under a comma-decimal culture, for example, the keypad key types
        ' ",".
        If e.Handled Then DirectCast(sender, TextBox).SelectedText = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
    End Sub

    '******************************************************************
    Private Sub lstVariable_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVariable.Enter
        ' Entering lstVariable sets the transfer button to move sheets into lstData. The button
        ' caption shows the direction.
        cmdInsertData.Text = "["
        m_InsertData = True
    End Sub

    Private Sub lstVariable_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable.MouseDown, lstData.MouseDown
        ' A double-click in either list performs the same transfer as the button, in the direction
        ' set by the list entered last.
        If e.Clicks = 2 Then cmdInsertData_Click(Nothing, Nothing)
    End Sub

    Private Sub lstData_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstData.Enter
        ' Entering lstData reverses the transfer direction, so the button returns sheets to
        ' lstVariable.
        cmdInsertData.Text = "\"
        m_InsertData = False
    End Sub

    Private Sub cmdInsertData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdInsertData.Click
        If m_InsertData Then
            STAT.SheetMove(lstVariable, lstData, False)
        Else
            STAT.SheetMove(lstData, lstVariable, False)
        End If
        ' m_Source is cleared after every transfer, whichever direction was used.
        m_Source = Nothing
    End Sub
    '******************************************************************


End Class
