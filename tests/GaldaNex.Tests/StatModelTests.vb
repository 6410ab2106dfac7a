Imports GaldaNex.Win
Imports Infragistics.Win.UltraWinToolbars
Imports FarPoint.Win.Spread

''' <summary>
''' Contingency tests, correlation matrix, linear regression, curve estimation and the distribution
''' calculator, each from the data book's Statistics menu as a user runs it, checked against
''' textbook values worked out by hand.
''' </summary>
<Collection("Program")>
Public Class StatModelTests
    Implements IDisposable

    Private ReadOnly P As ProgramFixture

    Public Sub New(ByVal fixture As ProgramFixture)
        P = fixture
    End Sub

    ''' <summary>The job's book, report and charts are closed after each test: documents left open
    ''' pile up and slow every later test.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        P.Run(AddressOf MainWindowTests.CloseDocuments)
    End Sub

    ''' <summary>A new data book whose first sheet holds the rows given (Nothing leaves a cell empty).</summary>
    Private Shared Function NewBook(ByVal rows As Object()()) As frmBook
        Dim book As frmBook = VST.fMainForm.NewDataBook(True, 3)
        For i As Integer = 0 To rows.Length - 1
            For j As Integer = 0 To rows(i).Length - 1
                If rows(i)(j) IsNot Nothing Then book.vspBook.ActiveSheet.SetValue(i, j, rows(i)(j))
            Next
        Next
        Return book
    End Function

    ''' <summary>
    ''' Clicks the book's menu command (the dialog answered beforehand); checks that no message was
    ''' logged and returns the text of the report then active.
    ''' </summary>
    Private Shared Function Click(ByVal book As frmBook, ByVal key As String) As String
        Dim msgs As Integer = VST.fMainForm.rtfMessages.TextLength
        book.tlbChildManager_ToolClick(book, New ToolClickEventArgs(book.tlbChildManager.Tools(key), Nothing))
        Dim msg As String = VST.fMainForm.rtfMessages.Text.Substring(msgs)
        Assert.True(msg = "", msg)
        Return DirectCast(VST.fMainForm.ActiveMdiChild, frmReport).rtfReport.Text
    End Function

    ''' <summary>The numbers on the nth report line that starts with label and a tab.</summary>
    Private Shared Function Row(ByVal text As String, ByVal label As String, Optional ByVal nth As Integer = 0) As Double()
        Dim line As String = text.Split(ControlChars.Lf).Where(Function(l) l.StartsWith(label & ControlChars.Tab)).ElementAt(nth)
        Dim d As Double
        Return line.Split(ControlChars.Tab).Skip(1).Where(Function(s) Double.TryParse(s, Globalization.NumberStyles.Any, Nothing, d)).Select(Function(s) Double.Parse(s, Globalization.NumberStyles.Any)).ToArray
    End Function

    Private Shared Function Res(ByVal key As String) As String
        Return VST.mainres.GetString(key)
    End Function

    ''' <summary>A control of the dialog by its name.</summary>
    Private Shared Function Ctl(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return DirectCast(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' Answers a contingency dialog: 8 decimals, a new report, the active sheet moved to the data
    ''' list, Cramér's V asked for, then whatever more is given, OK.
    ''' </summary>
    Private Shared Sub AnswerContingency(Of T As Form)(Optional ByVal more As Action(Of T) = Nothing)
        ProgramFixture.Answer(Of T)(
            Sub(f)
                Ctl(Of ComboBox)(f, "cboDigitsAfterDecimal").SelectedIndex = 9
                Dim win As ComboBox = Ctl(Of ComboBox)(f, "cboWindow")
                win.SelectedIndex = win.Items.Count - 1
                Ctl(Of Button)(f, "cmdInsertData").PerformClick()
                Ctl(Of CheckBox)(f, "chkStatCramer").Checked = True
                If more IsNot Nothing Then more(f)
                Ctl(Of Button)(f, "cmdOK").PerformClick()
            End Sub)
    End Sub

    ''' <summary>Statistic, df and p of a contingency report, with Cramér's V.</summary>
    Private Shared Sub AssertChi2(ByVal text As String, ByVal statKey As String, ByVal stat As Double, ByVal df As Integer, ByVal pValue As Double, ByVal cramer As Double)
        Assert.Equal(stat, Row(text, Res(statKey))(0), 6)
        Assert.Equal(df, Row(text, Res("test.df"))(0))
        Assert.Equal(pValue, Row(text, Res("test.p-value"))(0), 7)
        Assert.Equal(cramer, Row(text, Res("test.stat.asso.cramer"))(0), 6)
    End Sub

    ' Observed 10 20 30 / 30 20 10: every expected count is 20, chi² = 4·100/20 = 20 with
    ' (2−1)(3−1) = 2 df, p = exp(−10); Cramér's V = √(20/120/1).
    <Fact>
    Public Sub ContingencyPearson()
        P.Run(Sub()
                  Dim book As frmBook = NewBook({New Object() {10, 20, 30}, New Object() {30, 20, 10}})
                  AnswerContingency(Of frmContingencyPearson)()
                  AssertChi2(Click(book, "mnuStatContingencyPearson"), "test.stat.pearson", 20, 2, Math.Exp(-10), Math.Sqrt(20 / 120))
              End Sub)
    End Sub

    ' Same table: G² = 2·Σ O·ln(O/E) = 4·(10·ln 0.5 + 30·ln 1.5) = 20.929926, p = exp(−G²/2).
    ' An expected sheet holding a zero count gives no statistic but an error.
    <Fact>
    Public Sub ContingencyLikelihoodRatio()
        P.Run(Sub()
                  Dim book As frmBook = NewBook({New Object() {10, 20, 30}, New Object() {30, 20, 10}})
                  AnswerContingency(Of frmContingencyLikelihoodRatio)()
                  Dim g2 As Double = 4 * (10 * Math.Log(0.5) + 30 * Math.Log(1.5))
                  AssertChi2(Click(book, "mnuStatContingencyLikelihoodRatio"), "test.stat.likelihoodratio", g2, 2, Math.Exp(-g2 / 2), Math.Sqrt(20 / 120))

                  book = NewBook({New Object() {12, 8}, New Object() {5, 15}})
                  Dim expected As SheetView = book.vspBook.Sheets(1)
                  expected.SetValue(0, 0, 8.5) : expected.SetValue(0, 1, 0)
                  expected.SetValue(1, 0, 8.5) : expected.SetValue(1, 1, 11.5)
                  AnswerContingency(Of frmContingencyLikelihoodRatio)(
                      Sub(f)
                          f.lstData.SelectedIndex = 0
                          f.cboSheet.SelectedItem = f.cboSheet.Items.Cast(Of XSheet).First(Function(x) x.SheetView Is expected)
                      End Sub)
                  Dim text As String = Click(book, "mnuStatContingencyLikelihoodRatio")
                  Assert.Contains(Res("value.nonvalid"), text)
                  Assert.DoesNotContain(Res("test.stat.likelihoodratio") & ControlChars.Tab, text)
              End Sub)
    End Sub

    ' Agresti's approval ratings 794 150 / 86 570: (86−150)²/(86+150) = 17.355932, 1 df,
    ' p = 0.0000310; the 2×2 V is (ad−bc)/√(margins) = 439680/√(880·720·944·656).
    <Fact>
    Public Sub ContingencyMcNemar()
        P.Run(Sub()
                  Dim book As frmBook = NewBook({New Object() {794, 86}, New Object() {150, 570}})
                  AnswerContingency(Of frmContingencyMcNemar)()
                  AssertChi2(Click(book, "mnuStatContingencyMcNemar"), "test.stat.mcnemar", 64.0 ^ 2 / 236, 1, 0.0000309929, 439680 / Math.Sqrt(880.0 * 720 * 944 * 656))

                  ' No discordant pair at all: the statistic is 0 and p is 1.
                  book = NewBook({New Object() {10, 0}, New Object() {0, 5}})
                  AnswerContingency(Of frmContingencyMcNemar)()
                  AssertChi2(Click(book, "mnuStatContingencyMcNemar"), "test.stat.mcnemar", 0, 1, 1, 1)
              End Sub)
    End Sub

    ' Bowker: 7²/13 + 3²/7 + 10²/20 = 10.054945 with 3·2/2 = 3 df, p = 0.0181048.
    <Fact>
    Public Sub ContingencyBowker()
        P.Run(Sub()
                  Dim book As frmBook = NewBook({New Object() {20, 10, 5}, New Object() {3, 30, 15}, New Object() {2, 5, 40}})
                  AnswerContingency(Of frmContingencyBowker)()
                  AssertChi2(Click(book, "mnuStatContingencyBowker"), "test.stat.bowker", 49 / 13 + 9 / 7 + 5, 3, 0.0181048, 0.5556221)

                  ' The empty pair (0,2)/(2,0) adds nothing: 7²/13 + 10²/20.
                  book = NewBook({New Object() {20, 10, 0}, New Object() {3, 30, 15}, New Object() {0, 5, 40}})
                  AnswerContingency(Of frmContingencyBowker)()
                  Assert.Equal(49 / 13 + 5, Row(Click(book, "mnuStatContingencyBowker"), Res("test.stat.bowker"))(0), 6)
              End Sub)
    End Sub

    ' Expected counts taken from another sheet with Yates' correction: for 12 8 / 5 15 against
    ' 8.5 11.5 / 8.5 11.5, Σ(|O−E|−½)²/E = 9·(2/8.5 + 2/11.5) = 3.682864, which is the textbook
    ' N(|ad−bc|−N/2)²/(r1 r2 c1 c2) = 40·120²/156400. A table with an empty column reports the
    ' zero total instead of a statistic.
    <Fact>
    Public Sub ContingencyPearsonExpectedSheetCorrectionAndZeroTotal()
        P.Run(Sub()
                  Dim book As frmBook = NewBook({New Object() {12, 8}, New Object() {5, 15}})
                  Dim expected As SheetView = book.vspBook.Sheets(1)
                  expected.SetValue(0, 0, 8.5) : expected.SetValue(0, 1, 11.5)
                  expected.SetValue(1, 0, 8.5) : expected.SetValue(1, 1, 11.5)
                  AnswerContingency(Of frmContingencyPearson)(
                      Sub(f)
                          f.lstData.SelectedIndex = 0
                          f.cboSheet.SelectedItem = f.cboSheet.Items.Cast(Of XSheet).First(Function(x) x.SheetView Is expected)
                          f.chkCorrection.Checked = True
                          f.chkCellChi2Percent.Checked = True
                      End Sub)
                  Dim text As String = Click(book, "mnuStatContingencyPearson")
                  Assert.Equal(9 * (2 / 8.5 + 2 / 11.5), Row(text, Res("test.stat.pearson"))(0), 6)
                  Assert.Equal(40 * 120.0 ^ 2 / 156400, Row(text, Res("test.stat.pearson"))(0), 6)
                  ' Shares of the corrected χ²: (9/8.5)/χ² = 28.75 % and −(9/11.5)/χ² = −21.25 %.
                  Dim shares As String = text.Substring(text.IndexOf(Res("test.chi2.partial")))
                  Assert.Equal({29.0, -21.0}, Row(shares, book.vspBook.ActiveSheet.Rows(0).Label))

                  ' Observed equal to expected: χ² = 0 and every share 0.
                  book = NewBook({New Object() {10, 10}, New Object() {10, 10}})
                  AnswerContingency(Of frmContingencyPearson)(Sub(f) f.chkCellChi2Percent.Checked = True)
                  text = Click(book, "mnuStatContingencyPearson")
                  Assert.Equal({0.0, 0.0}, Row(text.Substring(text.IndexOf(Res("test.chi2.partial"))), book.vspBook.ActiveSheet.Rows(0).Label))

                  ' A single data row leaves no degree of freedom: the sheet is reported as too small.
                  book = NewBook({New Object() {10, 20, 30}})
                  AnswerContingency(Of frmContingencyPearson)()
                  text = Click(book, "mnuStatContingencyPearson")
                  Assert.Contains(Res("analysis.data.few"), text)
                  Assert.DoesNotContain(Res("test.stat.pearson") & ControlChars.Tab, text)

                  book = NewBook({New Object() {5, Nothing, 3}, New Object() {2, Nothing, 4}})
                  book.vspBook.ActiveSheet.SetValue(0, 1, 0) : book.vspBook.ActiveSheet.SetValue(1, 1, 0)
                  AnswerContingency(Of frmContingencyPearson)()
                  text = Click(book, "mnuStatContingencyPearson")
                  Assert.Contains(Res("crosstab.nul.total"), text)
                  Assert.DoesNotContain(Res("test.stat.pearson") & ControlChars.Tab, text)
              End Sub)
    End Sub

    ''' <summary>Checks the corrected sum of squares in the dialog's lstStatistic.</summary>
    Private Shared Sub CheckCSS(ByVal f As Form)
        Dim lst As CheckedListBox = Ctl(Of CheckedListBox)(f, "lstStatistic")
        lst.SetItemChecked(lst.Items.Cast(Of Statistic).ToList.FindIndex(Function(t) t.Name = STAT.CommonStatistic.CSS), True)
    End Sub

    ''' <summary>Selects every variable of lstVariable and moves them to lstData.</summary>
    Private Shared Sub MoveAll(ByVal f As Form)
        Dim lst As ListBox = Ctl(Of ListBox)(f, "lstVariable")
        For i As Integer = 0 To lst.Items.Count - 1
            lst.SetSelected(i, True)
        Next
        Ctl(Of Button)(f, "cmdInsertData").PerformClick()
    End Sub

    ' x = 1..5 and a sixth row without x; y = 2 4 5 4 5 7, z = 5 3 4 2 1 9. Pairs with x use the
    ' 5 complete rows: r(y,x) = 0.7745967 (t = 2.1213, 3 df, two-sided p = 0.1240271), population
    ' covariance 1.2; r(z,x) = −0.9, p = 0.0373861. r(z,y) uses all 6: 0.4303315, p = 0.3943483.
    <Fact>
    Public Sub CorrelationMatrix()
        P.Run(Sub()
                  Dim book As frmBook = NewBook({New Object() {1, 2, 5}, New Object() {2, 4, 3}, New Object() {3, 5, 4}, New Object() {4, 4, 2}, New Object() {5, 5, 1}, New Object() {Nothing, 7, 9}})
                  ProgramFixture.Answer(Of frmRegressionBivariateCoor)(
                      Sub(f)
                          f.cboDigitsAfterDecimal.SelectedIndex = 9
                          f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                          MoveAll(f)
                          f.chkPValue.Checked = True
                          f.chkCovariance.Checked = True
                          f.chkNB.Checked = True
                          CheckCSS(f)
                          f.cmdOK.PerformClick()
                      End Sub)
                  Dim text As String = Click(book, "mnuStatRegressionCorrelation")
                  ' Corrected sum of squares of x = 1..5: 10.
                  Assert.Equal(10, Row(text, "A")(0), 6)
                  Dim lines As String() = text.Split(ControlChars.Lf)
                  Dim at As Integer = Array.FindLastIndex(lines, Function(l) l.StartsWith("B" & ControlChars.Tab))
                  Dim cells = Function(k As Integer) lines(at + k).Split(ControlChars.Tab).Where(Function(s) s.Trim <> "" AndAlso s <> "B" AndAlso s <> "C").Select(Function(s) Double.Parse(s)).ToArray
                  Assert.Equal(0.7745967, cells(0)(0), 6)
                  Assert.Equal(0.1240271, cells(1)(0), 6)
                  Assert.Equal(1.2, cells(2)(0), 6)
                  Assert.Equal(5, cells(3)(0))
                  Assert.Equal({-0.9, 0.4303315}, cells(5), New RoundedComparer(6))
                  Assert.Equal({0.0373861, 0.3943483}, cells(6), New RoundedComparer(6))
                  Assert.Equal({5.0, 6.0}, cells(8))
              End Sub)
    End Sub

    Private Class RoundedComparer ' equal to within half a unit of the given decimal place
        Implements IEqualityComparer(Of Double)
        Private ReadOnly m_Digits As Integer
        Public Sub New(ByVal digits As Integer)
            m_Digits = digits
        End Sub
        Public Overloads Function Equals(ByVal x As Double, ByVal y As Double) As Boolean Implements IEqualityComparer(Of Double).Equals
            Return Math.Abs(x - y) < 0.5 * 10 ^ -m_Digits
        End Function
        Public Overloads Function GetHashCode(ByVal obj As Double) As Integer Implements IEqualityComparer(Of Double).GetHashCode
            Return 0
        End Function
    End Class

    ' y on x1, x2 over 8 complete rows (the row with x1 missing is left out): b = (1.025, 1.525,
    ' 0.525) by the normal equations, SSE 5.4, SSR 170.1, R² = 170.1/175.5, F = 85.05/1.08 = 78.75
    ' on 2 and 5 df, p = 0.000166070; se(b1) = √(1.08·0.13125) = 0.376497. Saved for row 1: fit
    ' 3.6, residual −0.6, leverage 0.475, Cook 0.191484; the residual plot gets the same points.
    <Fact>
    Public Sub LinearRegression()
        P.Run(Sub()
                  Dim book As frmBook = NewBook({New Object() {3, 1, 2}, New Object() {5, 2, 1}, New Object() {7, 3, 4}, New Object() {40, Nothing, 9},
                                                 New Object() {10, 4, 3}, New Object() {12, 5, 6}, New Object() {12, 6, 5}, New Object() {17, 7, 8}, New Object() {16, 8, 7}})
                  ProgramFixture.Answer(Of frmRegressionLinear)(
                      Sub(f)
                          f.cboDigitsAfterDecimal.SelectedIndex = 9
                          f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                          f.cmdInsertDependent.PerformClick()
                          f.lstVariable.SetSelected(0, True)
                          f.lstVariable.SetSelected(1, True)
                          f.cmdInsertIndependent.PerformClick()
                          f.chkANOVA.Checked = True
                          f.chkCoeff.Checked = True
                          CheckCSS(f)
                          f.tabOptions.SelectedTab = f.tpbPlot
                          f.cmdInsertPlot.PerformClick()
                          For Each c As CheckBox In {f.chkSaveFit, f.chkSaveFitSE, f.chkSaveFitCI, f.chkSaveRes, f.chkSaveResStudent, f.chkSaveResJack, f.chkSaveLeverage, f.chkSaveCook, f.chkSaveDFFITS}
                              c.Checked = True
                          Next
                          f.cboStorage.SelectedIndex = f.cboStorage.Items.Count - 1
                          f.cmdOK.PerformClick()
                      End Sub)
                  Dim text As String = Click(book, "mnuStatRegressionLinear")
                  Assert.Contains("A = 1.02500000 + 1.52500000 * B + 0.52500000 * C", text)
                  Assert.Equal(170.1 / 175.5, Row(text, Res("reg.r2"))(0), 7)
                  Assert.Equal({2, 170.1, 85.05, 78.75, 0.00016607}, Row(text, Res("reg.regression")), New RoundedComparer(7))
                  Assert.Equal({1.525, 0.37649701}, Row(text, "B").Take(2), New RoundedComparer(7))
                  ' Σ(x - mean)² of y and x1 over the 8 rows: 175.5 and 42.
                  Assert.Equal({175.5, 42}, Row(text, "Corrected sum of squares").Take(2), New RoundedComparer(7))

                  Dim saved As SheetView = VST.fMainForm.MdiChildren.OfType(Of frmBook).Last.vspBook.ActiveSheet
                  Assert.Equal(8, saved.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1)
                  Assert.Equal({5.0, 10, 4.6, 8.7, 0.4, 1.3, 0.475, 0.275}, {saved.GetValue(3, 1), saved.GetValue(3, 3), saved.GetValue(1, 4), saved.GetValue(3, 4), saved.GetValue(1, 8), saved.GetValue(3, 8), saved.GetValue(1, 11), saved.GetValue(3, 11)}.Select(Function(v) CDbl(v)), New RoundedComparer(7))
                  Assert.Equal(0.191484, CDbl(saved.GetValue(0, 12)), 6)

                  Dim plot = VST.fMainForm.MdiChildren.OfType(Of frmChart).Last.chtChart.ChartGroups(0).ChartData.SeriesList(0)
                  Assert.Equal(8, plot.X.Length)
                  Assert.Equal(-0.6, CDbl(plot.X(0)), 7)
                  Assert.Equal(3.6, CDbl(plot.Y(0)), 7)

                  ' Only the standard error of the fit saved: √(1.08·0.475) for the row of leverage 0.475.
                  ProgramFixture.Answer(Of frmRegressionLinear)(
                      Sub(f)
                          f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                          f.cmdInsertDependent.PerformClick()
                          f.lstVariable.SetSelected(0, True)
                          f.lstVariable.SetSelected(1, True)
                          f.cmdInsertIndependent.PerformClick()
                          f.chkSaveFitSE.Checked = True
                          f.cboStorage.SelectedIndex = f.cboStorage.Items.Count - 1
                          f.cmdOK.PerformClick()
                      End Sub)
                  Click(book, "mnuStatRegressionLinear")
                  saved = VST.fMainForm.MdiChildren.OfType(Of frmBook).Last.vspBook.ActiveSheet
                  Assert.Equal(Math.Sqrt(1.08 * 0.475), CDbl(saved.GetValue(1, 4)), 6)
              End Sub)
    End Sub

    ' x = 1..6, y = 2.1 3.9 8.2 15.8 32.5 63. Least squares by hand: linear a = −18.873333,
    ' b = 11.368571, R² = 0.826459, F = 19.049311 (p = 0.0120192); exponential (ln y on x)
    ' a = e^0.029640 = 1.030084, b = 0.686362; logarithmic a = −9.643374, b = 27.869470;
    ' S (ln y on 1/x) a = 3.893665, b = −3.579819. Saved linear fit at x = 1: −7.504762.
    <Fact>
    Public Sub CurveEstimation()
        P.Run(Sub()
                  Dim book As frmBook = NewBook({New Object() {1, 2.1}, New Object() {2, 3.9}, New Object() {3, 8.2}, New Object() {4, 15.8}, New Object() {5, 32.5}, New Object() {6, 63}})
                  ProgramFixture.Answer(Of frmRegressionCurve)(
                      Sub(f)
                          f.cboDigitsAfterDecimal.SelectedIndex = 9
                          f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                          f.cmdInsertIndependent.PerformClick()
                          f.lstVariable.SetSelected(0, True)
                          f.cmdInsertDependent.PerformClick()
                          For i As Integer = 0 To f.lstModel.Items.Count - 1
                              f.lstModel.SetItemChecked(i, True)
                          Next
                          f.chkAnova.Checked = True
                          f.rdbReportFull.Checked = True
                          f.chkSaveFit.Checked = True
                          f.cboStorage.SelectedIndex = f.cboStorage.Items.Count - 1
                          f.cmdOK.PerformClick()
                      End Sub)
                  Dim lines As String() = Click(book, "mnuStatRegressionCurve").Split(ControlChars.Lf)
                  ' Models in list order: linear, exponential, power, compound, logarithmic, inverse, S, ...
                  Dim fits = lines.Select(Function(l, i) i).Where(Function(i) lines(i).StartsWith("a" & ControlChars.Tab & "b")).Select(Function(i) lines(i + 1).Split(ControlChars.Tab).Select(Function(s) Double.Parse(s)).ToArray).ToArray
                  Dim cmp As New RoundedComparer(5)
                  Assert.Equal({-18.873333, 11.368571, 0.826459}, fits(0), cmp)
                  Assert.Equal({1.030084, 0.686362}, fits(1).Take(2), cmp)
                  Assert.Equal({-9.643374, 27.86947}, fits(4).Take(2), cmp)
                  Assert.Equal({3.893665, -3.579819}, fits(6).Take(2), cmp)
                  Dim text As String = String.Join(ControlChars.Lf, lines)
                  Assert.Equal({19.049311, 0.012019}, Row(text, Res("reg.regression")).Skip(3), cmp)

                  Dim saved As SheetView = VST.fMainForm.MdiChildren.OfType(Of frmBook).Last.vspBook.ActiveSheet
                  Assert.Equal(-7.504762, CDbl(saved.GetValue(0, 2)), 5)

                  ' A second predictor C = 2 1 4 3 6 5, and a last row with C missing, left out. Short
                  ' report: B on A as above, F on 1 and 4 df. Linear fit on C: a = −10.893333,
                  ' b = 9.088571, saved on C's own sheet: 7.283810 at C = 2.
                  book = NewBook({New Object() {1, 2.1, 2}, New Object() {2, 3.9, 1}, New Object() {3, 8.2, 4}, New Object() {4, 15.8, 3}, New Object() {5, 32.5, 6}, New Object() {6, 63, 5}, New Object() {7, 100}})
                  ProgramFixture.Answer(Of frmRegressionCurve)(
                      Sub(f)
                          f.cboDigitsAfterDecimal.SelectedIndex = 9
                          f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                          f.lstVariable.ClearSelected()
                          f.lstVariable.SetSelected(0, True)
                          f.lstVariable.SetSelected(2, True)
                          f.cmdInsertIndependent.PerformClick()
                          f.lstVariable.SetSelected(0, True)
                          f.cmdInsertDependent.PerformClick()
                          f.lstModel.SetItemChecked(0, True)
                          f.rdbReportShort.Checked = True
                          f.chkSaveFit.Checked = True
                          f.cboStorage.SelectedIndex = f.cboStorage.Items.Count - 1
                          f.cmdOK.PerformClick()
                      End Sub)
                  text = Click(book, "mnuStatRegressionCurve")
                  Assert.Equal({0.826459, 4, 19.049311, 0.012019, -18.873333, 11.368571}, Row(text, "A"), cmp)
                  saved = VST.fMainForm.MdiChildren.OfType(Of frmBook).Last.vspBook.ActiveSheet
                  Assert.Equal(7.28381, CDbl(saved.GetValue(0, 2)), 5)
              End Sub)
    End Sub

    ''' <summary>Answers the distribution calculator: distribution, parameters, type, input.</summary>
    Private Shared Sub AnswerDistribution(ByVal dist As STAT.DistributionFunction, ByVal params As String(), ByVal type As Func(Of frmDistribution, RadioButton), ByVal value As String)
        ProgramFixture.Answer(Of frmDistribution)(
            Sub(f)
                f.cboDigitsAfterDecimal.SelectedIndex = 9
                f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                f.cboDistribution.SelectedItem = f.cboDistribution.Items.Cast(Of Distribution).First(Function(d) d.Name = dist)
                f.txtParam0.Text = params(0)
                If params.Length > 1 Then f.txtParam1.Text = params(1)
                type(f).Checked = True
                If value Is Nothing Then
                    f.rdbInputVariable.Checked = True
                    f.cboVariable.SelectedIndex = 0
                    f.txtOutputColumn.Text = "Prob"
                Else
                    f.rdbInputConstant.Checked = True
                    f.txtValue.Text = value
                End If
                f.cmdOK.PerformClick()
            End Sub)
    End Sub

    ' Φ(1.96) = 0.9750021; the 95% point of chi² with 2 df is −2·ln 0.05 = 5.9914645; the
    ' binomial(10, ½) probabilities of 0..3 are 1, 10, 45, 120 over 1024, the text cell left empty.
    <Fact>
    Public Sub DistributionCalculator()
        P.Run(Sub()
                  Dim book As frmBook = NewBook({New Object() {0}, New Object() {1}, New Object() {"x"}, New Object() {2}, New Object() {3}})
                  AnswerDistribution(STAT.DistributionFunction.Normal, {"0", "1"}, Function(f) f.rdbTypeCDF, "1.96")
                  Assert.EndsWith("(1.96) = 0.97500210", Click(book, "mnuStatDistribution").TrimEnd)
                  book.Activate()
                  AnswerDistribution(STAT.DistributionFunction.ChiSquare, {"2"}, Function(f) f.rdbTypeInvCDF, "0.95")
                  Assert.EndsWith("(0.95) = " & FormatNumber(-2 * Math.Log(0.05), 8), Click(book, "mnuStatDistribution").TrimEnd)
                  book.Activate()
                  AnswerDistribution(STAT.DistributionFunction.Binomial, {"10", "0.5"}, Function(f) f.rdbTypePDF, Nothing)
                  Dim text As String = Click(book, "mnuStatDistribution")
                  Assert.EndsWith("-> Prob", text.TrimEnd)
                  Assert.Contains(ControlChars.Tab & "Success probability = 0.5", text)
                  Dim sv As SheetView = book.vspBook.ActiveSheet
                  Assert.Equal("Prob", sv.Columns(1).Label)
                  Assert.Equal({1 / 1024, 10 / 1024, 45 / 1024, 120 / 1024}, {0, 1, 3, 4}.Select(Function(i) CDbl(sv.GetValue(i, 1))), New RoundedComparer(12))
                  Assert.Null(sv.GetValue(2, 1))
              End Sub)
    End Sub

    ' An inverse distribution function is asked for a probability above 1: the dialog logs the
    ' error and writes neither report nor column.
    <Fact>
    Public Sub DistributionInverseOutsideZeroOneIsRefused()
        P.Run(Sub()
                  Dim book As frmBook = NewBook({New Object() {0.5}, New Object() {1.5}})
                  Dim reports As Integer = VST.fMainForm.MdiChildren.OfType(Of frmReport).Count
                  Dim msgs As Integer = VST.fMainForm.rtfMessages.TextLength
                  AnswerDistribution(STAT.DistributionFunction.Poisson, {"2"}, Function(f) f.rdbTypeInvCDF, Nothing)
                  book.tlbChildManager_ToolClick(book, New ToolClickEventArgs(book.tlbChildManager.Tools("mnuStatDistribution"), Nothing))
                  Assert.Contains("ArgumentOutOfRange", VST.fMainForm.rtfMessages.Text.Substring(msgs))
                  Assert.Equal(reports, VST.fMainForm.MdiChildren.OfType(Of frmReport).Count)
                  Assert.Equal(0, book.vspBook.ActiveSheet.GetLastNonEmptyColumn(NonEmptyItemFlag.Data))
              End Sub)
    End Sub
End Class
