Imports GaldaNex.Win
Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' The nonparametric tests, each from the data book's Statistics menu, checked against values
''' worked out by hand.
''' </summary>
<Collection("Program")>
Public Class StatNonParamTests
    Implements IDisposable

    ''' <summary>
    ''' The fixture shared by the classes of the Program collection; every test body, and the
    ''' cleanup in Dispose, is handed to its Run method as a lambda rather than run directly.
    ''' </summary>
    Private ReadOnly P As ProgramFixture

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test method and passes it the fixture, so
    ''' the constructor and Dispose bracket every single test while the fixture itself lives on
    ''' between tests.
    ''' </summary>
    Public Sub New(ByVal fixture As ProgramFixture)
        P = fixture
    End Sub

    ''' <summary>The job's book, report and charts are closed after each test: documents left open
    ''' pile up and slow every later test.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit calls Dispose after each test whether it passed or failed, so a failing assertion
        ' still leaves no book, report or chart behind for the next test.
        P.Run(AddressOf MainWindowTests.CloseDocuments)
    End Sub

    ''' <summary>A new data book whose first sheet holds the columns given.</summary>
    Private Shared Function NewBook(ParamArray ByVal cols As Double()()) As frmBook
        ' Column j of the sheet gets cols(j), row by row from row 0. When columns differ in
        ' length, the cells below the shorter column are never written; the factor tests use this
        ' to leave a row without a response or without a factor.
        Dim book As frmBook = VST.fMainForm.NewDataBook(True, 3)
        ' Take always moves the list's first entry, so which column fills which role in a dialog
        ' follows from the order of the arguments given here.
        For j As Integer = 0 To cols.Length - 1
            For i As Integer = 0 To cols(j).Length - 1
                book.vspBook.ActiveSheet.SetValue(i, j, cols(j)(i))
            Next
        Next
        Return book
    End Function

    ''' <summary>Moves the first variable of the list of variables with the button given.</summary>
    Private Shared Sub Take(ByVal lst As ListBox, ByVal btn As Button)
        ' Clearing first leaves exactly one item selected, so a selection left from an earlier
        ' Take or from the dialog's defaults cannot ride along with the button. On an empty list
        ' SetSelected(0) throws ArgumentOutOfRangeException, which fails the test at once.
        lst.ClearSelected()
        lst.SetSelected(0, True)
        btn.PerformClick()
    End Sub

    ''' <summary>Clicks the book's menu command; returns the text of the report it shows.</summary>
    Private Shared Function Click(ByVal book As frmBook, ByVal key As String) As String
        ' The message pane's length before the command marks where its new messages start, so text
        ' left over from earlier commands or tests is ignored by the check below.
        Dim msgs As Integer = VST.fMainForm.rtfMessages.TextLength
        ' The toolbar's click handler is called directly, with event arguments built from the tool
        ' registered under key. Each test registers its answer with ProgramFixture.Answer before
        ' calling Click, and that answer fills in and confirms the command's dialog.
        book.tlbChildManager_ToolClick(book, New ToolClickEventArgs(book.tlbChildManager.Tools(key), Nothing))
        ' If the pane were emptied during the command, its length would fall below msgs and
        ' Substring would throw ArgumentOutOfRangeException.
        Dim msg As String = VST.fMainForm.rtfMessages.Text.Substring(msgs)
        ' Any new message counts as a failure, and the message text itself becomes the failure's
        ' description.
        Assert.True(msg = "", msg)
        ' The report must end up as the active MDI child. TryCast yields Nothing for any other
        ' kind of window, so a missing report fails the NotNull assertion instead of throwing an
        ' InvalidCastException.
        Dim rpt As frmReport = TryCast(VST.fMainForm.ActiveMdiChild, frmReport)
        Assert.NotNull(rpt)
        ' RichTextBox.Text separates lines with a bare line feed, which is why Value splits the
        ' text on ControlChars.Lf only.
        Return rpt.rtfReport.Text
    End Function

    ''' <summary>The number after the nth report line whose label (the text before its tab) is label.</summary>
    Private Shared Function Value(ByVal text As String, ByVal label As String, Optional ByVal nth As Integer = 0) As Double
        ' Only lines holding a tab count, and the label is their first field trimmed, so a label
        ' must equal the whole field, not just begin it. nth is zero-based; ElementAt throws when
        ' there are fewer matches, so a missing label fails the test with an exception.
        Dim line As String = text.Split(ControlChars.Lf).Where(Function(l) l.Contains(ControlChars.Tab) AndAlso l.Split(ControlChars.Tab)(0).Trim = label).ElementAt(nth)
        ' The number is the last tab-separated field, so a line "Chi-square", tab, "10.0000000"
        ' gives 10. Double.Parse throws FormatException if that field is not a number, so only
        ' numeric rows are read this way; conclusions are checked with Assert.Contains instead.
        Return Double.Parse(line.Split(ControlChars.Tab).Last.Trim, Globalization.CultureInfo.CurrentCulture)
    End Function

    <Fact>
    Public Sub Chi2GoodnessOfFit()
        P.Run(Sub()
                  ' Counts 10, 20, 30 against 20 each: chi2 = (100 + 0 + 100) / 20 = 10, df 2, p = exp(-5).
                  Dim book As frmBook = NewBook(Enumerable.Repeat(1.0, 10).Concat(Enumerable.Repeat(2.0, 20)).Concat(Enumerable.Repeat(3.0, 30)).ToArray)
                  ProgramFixture.Answer(Of frmNonParamChi2GOF)(Sub(f)
                                                                  ' The same two combo settings open nearly every
                                                                  ' dialog answer in this file, before any variable is
                                                                  ' chosen.
                                                                  f.cboDigitsAfterDecimal.SelectedIndex = 7
                                                                  f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                                                                  ' The single column of 60 values goes in as the
                                                                  ' data; the categories counted are its distinct
                                                                  ' values 1, 2 and 3.
                                                                  Take(f.lstVariable, f.cmdInsertData)
                                                                  f.cmdOK.PerformClick()
                                                              End Sub)
                  Dim text As String = Click(book, "mnuStatNonParamChi2GOF")
                  ' xUnit's Assert.Equal with an integer precision rounds both numbers to that
                  ' many decimal places before comparing, here 5.
                  Assert.Equal(10.0, Value(text, "Chi-square"), 5)
                  ' The degrees of freedom, categories minus one, are compared exactly, with no
                  ' precision given.
                  Assert.Equal(2.0, Value(text, "Degrees of freedom"))
                  ' With 2 degrees of freedom the chi-square upper tail is exp(-x / 2), so x = 10
                  ' gives exp(-5), about 0.0067379.
                  Assert.Equal(Math.Exp(-5), Value(text, "P value"), 5)
              End Sub)
    End Sub

    <Fact>
    Public Sub SignTest()
        P.Run(Sub()
                  ' Differences 2, 1, 0, 2, 4, -1, 3, 2: 6 plus, 1 minus, the tie dropped; exact two-sided p = 2 * 8 / 128.
                  Dim book As frmBook = NewBook({5, 7, 8, 6, 9, 4, 7, 8}, {3, 6, 8, 4, 5, 5, 4, 6})
                  ProgramFixture.Answer(Of frmNonParamSign)(Sub(f)
                                                               f.cboDigitsAfterDecimal.SelectedIndex = 7
                                                               f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                                                               ' The first column goes in as variable 1 and the
                                                               ' second as variable 2; the differences in the
                                                               ' comment above are variable 1 minus variable 2,
                                                               ' e.g. 5 - 3 = 2.
                                                               Take(f.lstVariable, f.cmdInsertVariable1)
                                                               Take(f.lstVariable, f.cmdInsertVariable2)
                                                               f.chkExact.Checked = True
                                                               f.cmdOK.PerformClick()
                                                           End Sub)
                  Dim text As String = Click(book, "mnuStatNonParamSign")
                  Assert.Equal(6.0, Value(text, "Differences > 0"))
                  Assert.Equal(1.0, Value(text, "Differences < 0"))
                  ' With the tie dropped, n = 7. P(X <= 1) for Binomial(7, 1/2) is (1 + 7) / 128,
                  ' and doubling that smaller tail gives 0.125.
                  Assert.Equal(0.125, Value(text, "P value"), 5)
              End Sub)
    End Sub

    <Fact>
    Public Sub SignTestOneSidedFollowsTheDifferences()
        P.Run(Sub()
                  ' Variable 1 - variable 2 > 0 in 10 of 11 pairs, as the Wilcoxon tests read a side.
                  Dim exact As Boolean
                  ' The lambda reads exact when the dialog is answered, not when the lambda is
                  ' built, so this one Action serves both runs: exact False asks for the
                  ' right-sided normal test, True for the left-sided exact one.
                  Dim answer As Action(Of frmNonParamSign) = Sub(f)
                                                                 f.cboDigitsAfterDecimal.SelectedIndex = 7
                                                                 f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                                                                 Take(f.lstVariable, f.cmdInsertVariable1)
                                                                 Take(f.lstVariable, f.cmdInsertVariable2)
                                                                 f.chkExact.Checked = exact
                                                                 f.rdbHypRightSided.Checked = Not exact
                                                                 f.rdbHypLeftSided.Checked = exact
                                                                 f.cmdOK.PerformClick()
                                                             End Sub
                  ' The differences are 2 in the first ten rows and 9 - 11 = -2 in the last, so
                  ' there are 10 plus and 1 minus out of 11, with no ties.
                  Dim book As frmBook = NewBook({3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 9}, {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11})
                  ' Right-sided, normal with continuity: z = (10 - 0.5 - 5.5) / sqrt(11 / 4), upper tail 0.00793.
                  ProgramFixture.Answer(answer)
                  Dim text As String = Click(book, "mnuStatNonParamSign")
                  ' sqrt(11 / 4) = sqrt(2.75), about 1.6583, so z = 4 / 1.6583, about 2.412.
                  Assert.Equal(4 / Math.Sqrt(2.75), Value(text, "z statistic"), 5)
                  Assert.Equal(0.0079307, Value(text, "P value"), 5)
                  ' A p of 0.0079 on the right side leads to rejection; the conclusion row is
                  ' matched together with its label and tab.
                  Assert.Contains("Conclusion" & ControlChars.Tab & "The null hypothesis is rejected", text)
                  ' Left-sided, exact: P(X <= 10) = 1 - 1 / 2048.
                  exact = True
                  ProgramFixture.Answer(answer)
                  text = Click(book, "mnuStatNonParamSign")
                  ' Only the outcome with all 11 pairs positive lies above 10, with probability 1
                  ' / 2048, so the left tail is nearly 1 and the null hypothesis stands.
                  Assert.Equal(1 - 1 / 2048, Value(text, "P value"), 5)
                  Assert.Contains("Conclusion" & ControlChars.Tab & "The null hypothesis is accepted", text)
              End Sub)
    End Sub

    <Fact>
    Public Sub WilcoxonOneSample()
        P.Run(Sub()
                  ' Against 9.5: |d| 2.5 1.5 3.5 4.5 1.5 2.5 5.5 6.5 0.5 3.5, ranks with ties 4.5 2.5 6.5 8 2.5 4.5 9 10 1 6.5;
                  ' W+ = 47, W- = 8 (d = -1.5, -2.5, -0.5).
                  Dim book As frmBook = NewBook({12, 8, 13, 14, 11, 7, 15, 16, 9, 13})
                  ProgramFixture.Answer(Of frmNonParamWOne)(Sub(f)
                                                               f.cboDigitsAfterDecimal.SelectedIndex = 7
                                                               f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                                                               Take(f.lstVariable, f.cmdInsertData)
                                                               ' The hypothesized value 9.5 lies between the
                                                               ' integer data values, so no difference is zero and
                                                               ' all 10 enter the ranking.
                                                               f.txtMean.Text = "9.5"
                                                               ' The statistic is found by Name rather than by
                                                               ' position. If no item matches, FindIndex gives -1
                                                               ' and SetItemChecked throws
                                                               ' ArgumentOutOfRangeException.
                                                               f.lstStatistic.SetItemChecked(f.lstStatistic.Items.Cast(Of Statistic).ToList.FindIndex(Function(s) s.Name = STAT.CommonStatistic.CSS), True)
                                                               f.cmdOK.PerformClick()
                                                           End Sub)
                  Dim text As String = Click(book, "mnuStatNonParamWOne")
                  ' The report gives the signed rank sum W+ - W- = 39 and z = 39 / sqrt(sum of squared ranks = 383.5);
                  ' the two-sided p 0.0464 is below 5%: the alternative is accepted.
                  ' Mean 11.8: Σ(x - mean)² = 1474 - 10 · 11.8² = 81.6.
                  Assert.Equal(81.6, Value(text, "Corrected sum of squares"), 5)
                  ' The hypothesized value is reported back unchanged, so it is compared exactly.
                  Assert.Equal(9.5, Value(text, "Expected value"))
                  ' The signed rank sum is W+ minus W-: 47 - 8 = 39.
                  Assert.Equal(39.0, Value(text, "Rank sum"), 5)
                  ' The squared ranks are 2 · 4.5² + 2 · 2.5² + 2 · 6.5² + 8² + 9² + 10² + 1² =
                  ' 40.5 + 12.5 + 84.5 + 64 + 81 + 100 + 1 = 383.5, so z is about 1.9915.
                  Assert.Equal(39 / Math.Sqrt(383.5), Value(text, "z statistic"), 5)
                  Assert.Equal(0.046425, Value(text, "P value"), 5)
                  ' The expected conclusion comes from the program's own resources through
                  ' VST.mainres, so the check follows whatever text the program loads for that
                  ' key.
                  Assert.Contains("Conclusion" & ControlChars.Tab & VST.mainres.GetString("test.hypothesis.alternative.accept"), text)
              End Sub)
    End Sub

    <Fact>
    Public Sub WilcoxonPaired()
        P.Run(Sub()
                  ' Same differences as the one-sample case: W+ = 47, W- = 8, p 0.0464.
                  Dim book As frmBook = NewBook({12, 8, 13, 14, 11, 7, 15, 16, 9, 13}, Enumerable.Repeat(9.5, 10).ToArray)
                  ProgramFixture.Answer(Of frmNonParamWPair)(Sub(f)
                                                                f.cboDigitsAfterDecimal.SelectedIndex = 7
                                                                f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                                                                ' Variable 1 is the data column and variable 2 the
                                                                ' constant 9.5 column, so each pair's difference
                                                                ' equals the one-sample difference against 9.5.
                                                                Take(f.lstVariable, f.cmdInsertVariable1)
                                                                Take(f.lstVariable, f.cmdInsertVariable2)
                                                                f.cmdOK.PerformClick()
                                                            End Sub)
                  Dim text As String = Click(book, "mnuStatNonParamWPair")
                  ' The sorted differences are -2.5 -1.5 -0.5 1.5 2.5 3.5 3.5 4.5 5.5 6.5. With an
                  ' even count the median averages the middle two: (2.5 + 3.5) / 2 = 3.
                  Assert.Equal(3.0, Value(text, "Median difference"), 5)
                  Assert.Equal(39.0, Value(text, "Rank sum"), 5)
                  Assert.Equal(39 / Math.Sqrt(383.5), Value(text, "z statistic"), 5)
                  Assert.Contains("Conclusion" & ControlChars.Tab & VST.mainres.GetString("test.hypothesis.alternative.accept"), text)
              End Sub)
    End Sub

    <Fact>
    Public Sub MannWhitney()
        P.Run(Sub()
                  ' Ranks 1 3 3 5 | 3 6 7 8 9: R1 = 12, U1 = 12 - 10 = 2, U2 = 18.
                  Dim book As frmBook = NewBook({1, 3, 3, 5}, {3, 6, 8, 9, 10})
                  ProgramFixture.Answer(Of frmNonParamMW)(Sub(f)
                                                             f.cboDigitsAfterDecimal.SelectedIndex = 7
                                                             f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                                                             ' The four-value column is variable 1, so R1, U1 and
                                                             ' W in the comments refer to it.
                                                             Take(f.lstVariable, f.cmdInsertVariable1)
                                                             Take(f.lstVariable, f.cmdInsertVariable2)
                                                             f.cmdOK.PerformClick()
                                                         End Sub)
                  Dim text As String = Click(book, "mnuStatNonParamMW")
                  ' z with the ties correction: var = 20 / 12 * (10 - 24 / 72), z = (2 - 10) / sqrt(var) = -1.9931,
                  ' two-sided p 0.0463 below 5%: the alternative is accepted.
                  Assert.Equal(2.0, Value(text, "U statistic"), 5)
                  ' W is the rank sum of variable 1 itself: R1 = 1 + 3 + 3 + 5 = 12.
                  Assert.Equal(12.0, Value(text, "W statistic"), 5)
                  ' The three 3s share ranks 2, 3 and 4, at 3 each. One tie group of t = 3 gives
                  ' t³ - t = 24, and N(N - 1) = 72 with N = 9.
                  Assert.Equal(-8 / Math.Sqrt(20 / 12 * (10 - 24 / 72)), Value(text, "z statistic"), 5)
                  Assert.Contains("Conclusion" & ControlChars.Tab & VST.mainres.GetString("test.hypothesis.alternative.accept"), text)

                  ' Two equal samples of 6700 values, 0 to 9 over and over: n1·n2·(N+1) and 12·N·(N-1) are past the Integer range; z = 0.
                  Dim same As Double() = Enumerable.Range(0, 6700).Select(Function(i) CDbl(i Mod 10)).ToArray
                  ' Identical samples give equal rank sums, so U sits at its mean n1 · n2 / 2 =
                  ' 22,445,000. Also, 12 · 13400 · 13399 is about 2.15 billion, just beyond
                  ' Integer.MaxValue.
                  book = NewBook(same, same)
                  ProgramFixture.Answer(Of frmNonParamMW)(Sub(f)
                                                             f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                                                             Take(f.lstVariable, f.cmdInsertVariable1)
                                                             Take(f.lstVariable, f.cmdInsertVariable2)
                                                             f.cmdOK.PerformClick()
                                                         End Sub)
                  ' The report text is read at once, and only its z row is checked, to 5 decimal
                  ' places.
                  Assert.Equal(0, Value(Click(book, "mnuStatNonParamMW"), "z statistic"), 5)
              End Sub)
    End Sub

    <Fact>
    Public Sub KruskalWallis()
        P.Run(Sub()
                  ' Rank sums 6, 15, 24: H = 12 / 90 * (12 + 75 + 192) - 30 = 7.2, df 2, p = exp(-3.6).
                  Dim book As frmBook = NewBook({1, 2, 3}, {4, 5, 6}, {7, 8, 9})
                  ProgramFixture.Answer(Of frmNonParamKW)(Sub(f)
                                                             f.cboDigitsAfterDecimal.SelectedIndex = 7
                                                             f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                                                             ' The same button pressed three times inserts the
                                                             ' three columns as three groups, in column order.
                                                             Take(f.lstVariable, f.cmdInsertData)
                                                             Take(f.lstVariable, f.cmdInsertData)
                                                             Take(f.lstVariable, f.cmdInsertData)
                                                             ' Every statistic is set explicitly: the corrected
                                                             ' sum of squares is checked and all others are
                                                             ' cleared, so the statistics table holds just that
                                                             ' one.
                                                             For i As Integer = 0 To f.lstStatistic.Items.Count - 1
                                                                 f.lstStatistic.SetItemChecked(i, CType(f.lstStatistic.Items(i), Statistic).Name = STAT.CommonStatistic.CSS)
                                                             Next
                                                             f.cmdOK.PerformClick()
                                                         End Sub)
                  Dim text As String = Click(book, "mnuStatNonParamKW")
                  ' With N = 9: 12 / (9 · 10) · (6² / 3 + 15² / 3 + 24² / 3) - 3 · 10 = 12 / 90 ·
                  ' 279 - 30 = 7.2.
                  Assert.Equal(7.2, Value(text, "Kruskal-Wallis H"), 5)
                  ' As in the chi-square test above, 2 degrees of freedom give the upper tail
                  ' exp(-H / 2) = exp(-3.6), about 0.0273.
                  Assert.Equal(Math.Exp(-3.6), Value(text, "P value"), 5)
                  ' Corrected sum of squares of 1, 2, 3: 1 + 0 + 1 = 2.
                  Assert.Equal(2, Double.Parse(text.Split(ControlChars.Lf).First(Function(l) l.StartsWith("A" & ControlChars.Tab)).Split(ControlChars.Tab)(1)), 5)

                  ' Two equal columns of 650 values, 0 to 9 over and over, corrected for ties: equal rank sums, H = 0.
                  Dim same As Double() = Enumerable.Range(0, 650).Select(Function(i) CDbl(i Mod 10)).ToArray
                  ' Each value 0 to 9 appears 65 times per column and 130 times across both, so N
                  ' = 1300.
                  book = NewBook(same, same)
                  ProgramFixture.Answer(Of frmNonParamKW)(Sub(f)
                                                             f.cboDigitsAfterDecimal.SelectedIndex = 7
                                                             f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                                                             Take(f.lstVariable, f.cmdInsertData)
                                                             Take(f.lstVariable, f.cmdInsertData)
                                                             ' The ties correction divides H by 1 - Σ(t³ - t) /
                                                             ' (N³ - N). With ten tie groups of 130, that factor
                                                             ' is about 0.99, and the rank sums are equal anyway.
                                                             f.chkTies.Checked = True
                                                             f.cmdOK.PerformClick()
                                                         End Sub)
                  Assert.Equal(0, Value(Click(book, "mnuStatNonParamKW"), "Kruskal-Wallis H"), 5)
              End Sub)
    End Sub

    <Fact>
    Public Sub KolmogorovSmirnovOneSampleBeta()
        P.Run(Sub()
                  ' Beta(2, 1) has F(x) = x^2: F = .01 .16 .49 .81; D+ = max(i/4 - F) = .34, D- = max(F - (i-1)/4) = .06.
                  Dim book As frmBook = NewBook({0.1, 0.4, 0.7, 0.9})
                  Dim answer As Action(Of frmNonParamKSOne) = Sub(f)
                                                                  f.cboDigitsAfterDecimal.SelectedIndex = 7
                                                                  f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                                                                  Take(f.lstVariable, f.cmdInsertData)
                                                                  f.cboDistribution.SelectedIndex = 0
                                                                  ' The parameters are taken as the user leaves each box.
                                                                  f.tabOptions.SelectedTab = f.tbpHypothesis
                                                                  ' Each box gets focus before its text is set and
                                                                  ' loses it when the next control is focused. Moving
                                                                  ' focus to cmdOK last makes txtParam1 give up focus,
                                                                  ' so its value is taken before the click.
                                                                  f.txtParam0.Focus()
                                                                  f.txtParam0.Text = "2"
                                                                  f.txtParam1.Focus()
                                                                  f.txtParam1.Text = "1"
                                                                  f.cmdOK.Focus()
                                                                  f.cmdOK.PerformClick()
                                                              End Sub
                  ProgramFixture.Answer(answer)
                  Dim text As String = Click(book, "mnuStatNonParamKSOne")
                  ' For i = 1 to 4, i / 4 - F is .24, .34, .26 and .19; the largest is .34.
                  Assert.Equal(0.34, Value(text, "Max diff +"), 5)
                  ' For i = 1 to 4, F - (i - 1) / 4 is .01, -.09, -.01 and .06; the largest is
                  ' .06.
                  Assert.Equal(0.06, Value(text, "Max diff -"), 5)
                  ' D is the larger of D+ and D-.
                  Assert.Equal(0.34, Value(text, "D statistic"), 5)
                  ' The exact two-sided 5% critical value for n = 4.
                  Assert.Equal(0.624, Value(text, "Critical value"), 5)
                  ' F = .7225 .81 .9025 .9801: D = D- = .7225 > .624, though |i/4 - F| is at most .4725.
                  book = NewBook({0.85, 0.9, 0.95, 0.99})
                  ' The same answer is reused, so the same distribution and the parameters 2 and 1
                  ' apply to the second sample.
                  ProgramFixture.Answer(answer)
                  text = Click(book, "mnuStatNonParamKSOne")
                  Assert.Equal(0.7225, Value(text, "D statistic"), 5)
                  ' .7225 is above the critical value .624 for n = 4, so the null hypothesis is
                  ' rejected.
                  Assert.Contains("Conclusion" & ControlChars.Tab & VST.mainres.GetString("test.hypothesis.reject"), text)
              End Sub)
    End Sub

    <Fact>
    Public Sub KolmogorovSmirnovTwoSamples()
        P.Run(Sub()
                  ' Ties across the samples (four 3s, two 2s): at 3 the d.f.s are 1 and 0.5, D = 0.5.
                  Dim book As frmBook = NewBook({2, 3, 3, 3}, {4, 3, 4, 2})
                  ProgramFixture.Answer(Of frmNonParamKSInd)(Sub(f)
                                                                f.cboDigitsAfterDecimal.SelectedIndex = 7
                                                                f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                                                                Take(f.lstVariable, f.cmdInsertVariable1)
                                                                Take(f.lstVariable, f.cmdInsertVariable2)
                                                                f.cmdOK.PerformClick()
                                                            End Sub)
                  Dim text As String = Click(book, "mnuStatNonParamKSInd")
                  ' The d.f. of sample 1 is .25 at 2 and 1 at 3; that of sample 2 is .25 at 2, .5
                  ' at 3 and 1 at 4. The differences 0, .5 and 0 give D = .5.
                  Assert.Equal(0.5, Value(text, "D statistic"), 5)
                  ' 1.36 · sqrt((n1 + n2) / (n1 · n2)) with n1 = n2 = 4 is 1.36 · sqrt(0.5), about
                  ' 0.9617, checked to 4 decimal places.
                  Assert.Equal(1.36 * Math.Sqrt(8 / 16), Value(text, "Critical value"), 4)
              End Sub)
    End Sub

    <Fact>
    Public Sub SpearmanRho()
        P.Run(Sub()
                  ' d = -1 1 -1 1 0: rho = 1 - 6 * 4 / (5 * 24) = 0.8.
                  Dim book As frmBook = NewBook({1, 2, 3, 4, 5}, {2, 1, 4, 3, 5})
                  ProgramFixture.Answer(Of frmNonParamRhoS)(Sub(f)
                                                               f.cboDigitsAfterDecimal.SelectedIndex = 7
                                                               f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                                                               Take(f.lstVariable, f.cmdInsertVariable1)
                                                               Take(f.lstVariable, f.cmdInsertVariable2)
                                                               f.cmdOK.PerformClick()
                                                           End Sub)
                  Dim text As String = Click(book, "mnuStatNonParamRhoS")
                  Assert.Equal(0.8, Value(text, "Spearman's rho"), 5)
                  ' t = rho · sqrt((n - 2) / (1 - rho²)) = 0.8 · sqrt(3 / 0.36), about 2.3094, on
                  ' 3 degrees of freedom; its two-sided p is 0.104088.
                  Assert.Equal(0.8 * Math.Sqrt(3 / 0.36), Value(text, "t statistic"), 5)
                  Assert.Equal(0.104088, Value(text, "P value"), 5)

                  ' The same pairs by a factor 1, 2; the last value has a blank factor cell and is left out.
                  book = NewBook({1, 2, 3, 4, 5, 2, 1, 4, 3, 5, 9}, {1, 1, 1, 1, 1, 2, 2, 2, 2, 2})
                  ProgramFixture.Answer(Of frmNonParamRhoS)(Sub(f)
                                                               f.cboDigitsAfterDecimal.SelectedIndex = 7
                                                               f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                                                               ' The egpFactor group is selected before inserting;
                                                               ' the data and factor columns then go in through
                                                               ' cmdInsertData and cmdInsertFactor instead of the
                                                               ' two variable buttons.
                                                               f.exbData.Groups("egpFactor").Selected = True
                                                               Take(f.lstVariable, f.cmdInsertData)
                                                               Take(f.lstVariable, f.cmdInsertFactor)
                                                               f.cmdOK.PerformClick()
                                                           End Sub)
                  ' The rows with factor 1 hold 1 to 5 and the rows with factor 2 hold 2 1 4 3 5,
                  ' the two columns of the first book, so rho must again be 0.8.
                  Assert.Equal(0.8, Value(Click(book, "mnuStatNonParamRhoS"), "Spearman's rho"), 5)
              End Sub)
    End Sub

    <Fact>
    Public Sub KendallTau()
        P.Run(Sub()
                  ' 8 concordant, 2 discordant pairs of 10: tau = 0.6.
                  Dim answer As Action(Of frmNonParamRhoK) = Sub(f)
                                                                 f.cboDigitsAfterDecimal.SelectedIndex = 7
                                                                 f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                                                                 Take(f.lstVariable, f.cmdInsertVariable1)
                                                                 Take(f.lstVariable, f.cmdInsertVariable2)
                                                                 f.cmdOK.PerformClick()
                                                             End Sub
                  Dim book As frmBook = NewBook({1, 2, 3, 4, 5}, {2, 1, 4, 3, 5})
                  ProgramFixture.Answer(answer)
                  Dim text As String = Click(book, "mnuStatNonParamRhoK")
                  ' z = S / sqrt(n(n - 1)(2n + 5) / 18) = 6 / sqrt(50 / 3); p = 0.1416 keeps the null hypothesis.
                  Assert.Equal(6.0, Value(text, "K statistic"))
                  ' tau = S / (n(n - 1) / 2) = 6 / 10.
                  Assert.Equal(0.6, Value(text, "Kendall's tau"), 5)
                  ' n(n - 1)(2n + 5) / 18 = 5 · 4 · 15 / 18 = 50 / 3, so z = 6 / 4.0825, about
                  ' 1.4697; the report labels this value t statistic.
                  Assert.Equal(6 / Math.Sqrt(50 / 3), Value(text, "t statistic"), 5)
                  Assert.Equal(0.141645, Value(text, "P value"), 5)
                  Assert.Contains("Conclusion" & ControlChars.Tab & "The null hypothesis is accepted", text)

                  ' With ties (corrected, the default), three X tied up to the second-to-last value: X and Y
                  ' ties 2 and 3 each. S = 10, tau_b = 10 / 17; Var(S) = (798 - 84 - 84) / 18 + 8 * 8 / 84
                  ' + 6 * 6 / 1890.
                  book = NewBook({1, 1, 2, 3, 3, 3, 4}, {2, 1, 1, 3, 4, 3, 3})
                  ' The same answer is used, so no tie option is touched and the default applies.
                  ProgramFixture.Answer(answer)
                  text = Click(book, "mnuStatNonParamRhoK")
                  ' tau_b = S / sqrt((21 - 4)(21 - 4)): there are 21 pairs in all and 1 + 3 tied
                  ' pairs in each variable. This overload of Assert.Equal compares within an
                  ' absolute tolerance of 0.000001 rather than rounding.
                  Assert.Equal(10 / 17, Value(text, "Kendall's tau"), 0.000001)
                  ' With n = 7, 7 · 6 · 19 = 798, and each variable's ties give 2 · 1 · 9 + 3 · 2
                  ' · 11 = 84, so (798 - 168) / 18 = 35. Σt(t - 1) is 8 per variable, over 2n(n -
                  ' 1) = 84; Σt(t - 1)(t - 2) is 6 per variable, over 9n(n - 1)(n - 2) = 1890.
                  Assert.Equal(Math.Sqrt(35 + 64 / 84 + 36 / 1890), Value(text, "Standard error"), 0.000001)
              End Sub)
    End Sub
    <Fact>
    Public Sub KruskalWallisByNumericFactor()
        P.Run(Sub()
                  ' The same groups as KruskalWallis, given as a response and a factor coded 1, 2, 3; the
                  ' last two rows, coded 1 and 4, have no response: group 4 is empty, df 2, critical value 5.991465.
                  Dim book As frmBook = NewBook({1, 2, 3, 4, 5, 6, 7, 8, 9}, {1, 1, 1, 2, 2, 2, 3, 3, 3, 1, 4})
                  ProgramFixture.Answer(Of frmNonParamKW)(Sub(f)
                                                             f.cboDigitsAfterDecimal.SelectedIndex = 7
                                                             f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                                                             ' The response and factor columns go in through
                                                             ' their own buttons once the egpFactor group is
                                                             ' selected, as in the Spearman factor case.
                                                             f.exbData.Groups("egpFactor").Selected = True
                                                             Take(f.lstVariable, f.cmdInsertResponse)
                                                             Take(f.lstVariable, f.cmdInsertFactor)
                                                             f.cmdOK.PerformClick()
                                                         End Sub)
                  Dim text As String = Click(book, "mnuStatNonParamKW")
                  ' Rows 1 to 9 form the groups {1, 2, 3}, {4, 5, 6} and {7, 8, 9}, exactly the
                  ' columns of KruskalWallis, so H is again 7.2.
                  Assert.Equal(7.2, Value(text, "Kruskal-Wallis H"), 5)
                  ' 5.991465 is the 95% quantile of chi-square with 2 degrees of freedom; counting
                  ' the empty group 4 as a fourth group would make df 3.
                  Assert.Equal(5.991465, Value(text, "Critical value"), 5)
              End Sub)
    End Sub

    <Fact>
    Public Sub DecisionsWithTheSmallerSideAndOneSided()
        P.Run(Sub()
                  ' Sign test, exact, the columns the other way round: 1 plus, 6 minus, p = 2 * 8 / 128 still.
                  Dim book As frmBook = NewBook({3, 6, 8, 4, 5, 5, 4, 6}, {5, 7, 8, 6, 9, 4, 7, 8})
                  ProgramFixture.Answer(Of frmNonParamSign)(Sub(f)
                                                               f.cboDigitsAfterDecimal.SelectedIndex = 7
                                                               f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                                                               Take(f.lstVariable, f.cmdInsertVariable1)
                                                               Take(f.lstVariable, f.cmdInsertVariable2)
                                                               f.chkExact.Checked = True
                                                               f.cmdOK.PerformClick()
                                                           End Sub)
                  ' The differences are now 3 - 5 = -2 and so on, their signs reversed. The exact
                  ' two-sided p doubles the smaller tail, P(X <= 1) = 8 / 128, whichever sign is
                  ' the smaller.
                  Assert.Equal(0.125, Value(Click(book, "mnuStatNonParamSign"), "P value"), 5)

                  ' Spearman, left-sided: d = -3 -4 -2 2 2 5, rho = 1 - 6 * 62 / 210; t = -2.43 on 4 df, p = 0.036 < 5%.
                  book = NewBook({1, 2, 3, 4, 5, 6}, {4, 6, 5, 2, 3, 1})
                  ProgramFixture.Answer(Of frmNonParamRhoS)(Sub(f)
                                                               f.cboDigitsAfterDecimal.SelectedIndex = 7
                                                               f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                                                               Take(f.lstVariable, f.cmdInsertVariable1)
                                                               Take(f.lstVariable, f.cmdInsertVariable2)
                                                               ' Only the left side is asked for, matching the
                                                               ' negative rho.
                                                               f.rdbHypLeftSided.Checked = True
                                                               f.cmdOK.PerformClick()
                                                           End Sub)
                  Dim text As String = Click(book, "mnuStatNonParamRhoS")
                  ' n(n² - 1) = 6 · 35 = 210 and Σd² = 9 + 16 + 4 + 4 + 4 + 25 = 62, so rho is
                  ' about -0.7714.
                  Assert.Equal(1 - 6 * 62 / 210, Value(text, "Spearman's rho"), 5)
                  ' The range 0.025 to 0.05 tells the sides apart: the left-sided p is about
                  ' 0.036, while a two-sided p would be about twice that, above 0.05.
                  Assert.InRange(Value(text, "P value"), 0.025, 0.05)
                  Assert.Contains("Conclusion" & ControlChars.Tab & "The null hypothesis is rejected", text)
              End Sub)
    End Sub
End Class
