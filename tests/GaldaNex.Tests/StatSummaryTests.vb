Imports GaldaNex.Win
Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' Summary statistics, t tests and one-way ANOVA from the data book's Statistics menu, as a user
''' runs them; the report's numbers checked against values computed by hand.
''' </summary>
<Collection("Program")>
Public Class StatSummaryTests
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

    ''' <summary>
    ''' A new data book holding the columns (named as given), the command run with the dialog
    ''' filled by Fill (which clicks OK), no message said; returns the output the job added to the
    ''' report shown (from its marker ¤) and the other windows it showed (each chart checked shown
    ''' and drawn).
    ''' </summary>
    Private Function RunJob(Of T As Form)(ByVal Key As String, ByVal Names() As String, ByVal Columns()() As Object, ByVal Fill As Action(Of T), Optional ByRef Shown As List(Of Form) = Nothing) As String
        Dim text As String = Nothing, added As New List(Of Form)
        P.Run(Sub()
                  Dim book As frmBook = VST.fMainForm.NewDataBook(True, 1)
                  Dim sv As FarPoint.Win.Spread.SheetView = book.vspBook.ActiveSheet
                  For c As Integer = 0 To Columns.Length - 1
                      sv.Columns(c).Label = Names(c)
                      For r As Integer = 0 To Columns(c).Length - 1
                          sv.SetValue(r, c, Columns(c)(r))
                      Next
                  Next
                  Dim before As New List(Of Form)(VST.fMainForm.MdiChildren)
                  Dim messages As Integer = VST.fMainForm.rtfMessages.TextLength
                  ProgramFixture.Answer(Of T)(Fill)
                  book.tlbChildManager_ToolClick(book, New ToolClickEventArgs(book.tlbChildManager.Tools(Key), Nothing))
                  Dim said As String = VST.fMainForm.rtfMessages.Text.Substring(messages)
                  Assert.True(said = "", said)
                  Dim rpt As frmReport = Assert.IsType(Of frmReport)(VST.fMainForm.ActiveMdiChild)
                  text = rpt.rtfReport.Text
                  text = text.Substring(text.LastIndexOf("¤"))
                  For Each f As Form In VST.fMainForm.MdiChildren
                      If Not before.Contains(f) AndAlso f IsNot rpt Then added.Add(f)
                  Next
                  For Each f As frmChart In added.OfType(Of frmChart)
                      Assert.True(f.Visible)
                      Using bmp As New Bitmap(f.chtChart.Width, f.chtChart.Height)
                          f.chtChart.DrawToBitmap(bmp, New Rectangle(0, 0, bmp.Width, bmp.Height))
                          Dim colours As New HashSet(Of Integer)
                          For x As Integer = 0 To bmp.Width - 1 Step 3
                              For y As Integer = 0 To bmp.Height - 1 Step 3
                                  colours.Add(bmp.GetPixel(x, y).ToArgb)
                              Next
                          Next
                          Assert.True(colours.Count > 3, "chart not drawn")
                      End Using
                  Next
              End Sub)
        Shown = added
        Return text
    End Function

    ''' <summary>
    ''' Enters the source list (its Enter event sets the move direction), selects the named items
    ''' and clicks the move button.
    ''' </summary>
    Private Shared Sub Pick(ByVal Source As ListBox, ByVal Move As Button, ByVal ParamArray Names() As String)
        Source.FindForm.ActiveControl = Source
        Source.ClearSelected()
        For i As Integer = 0 To Source.Items.Count - 1
            If Array.IndexOf(Names, Source.GetItemText(Source.Items(i)).Trim) >= 0 Then Source.SetSelected(i, True)
        Next
        Move.PerformClick()
    End Sub

    ''' <summary>The Index-th number after Label on the last line of the report whose first cell is Label.</summary>
    Private Shared Function Value(ByVal Report As String, ByVal Label As String, Optional ByVal Index As Integer = 0) As Double
        For Each line As String In Report.Split(CChar(vbLf)).Reverse
            Dim parts() As String = line.Trim().Split(CChar(vbTab))
            If parts(0).Trim = Label Then
                parts = line.Trim().Substring(Label.Length).Split(New Char() {CChar(vbTab), " "c}, StringSplitOptions.RemoveEmptyEntries)
                Return Double.Parse(parts(Index), Globalization.CultureInfo.InvariantCulture)
            End If
        Next
        Throw New Xunit.Sdk.XunitException("no line " & Label & " in" & vbCrLf & Report)
    End Function

    Private Shared ReadOnly Data() As Object = {2, 4, 4, 4, 5, 5, 7, 9}

    <Fact>
    Public Sub DescriptiveStatistics()
        ' 2,4,4,4,5,5,7,9: n 8, mean 5, s² = 32/7 = 4.5714, s = 2.1381; 95% CI 5 ± t(7) s/√8.
        ' OK with no variable picked first says so in a sentence.
        Dim shown As List(Of Form) = Nothing, said As String = Nothing
        Dim rpt As String = RunJob(Of frmSummaryDesc)("mnuStatSummaryDesc", {"X"}, {Data},
            Sub(f)
                ProgramFixture.AnswerForm(Function(m) m.GetType.Name = "MessageBoxForm",
                                          Sub(m)
                                              said = CStr(m.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(m))
                                              m.Controls.OfType(Of Button).First.PerformClick()
                                          End Sub)
                f.cmdOK.PerformClick()
                Pick(f.lstVariable, f.cmdInsertData, "X")
                f.cboDigitsAfterDecimal.SelectedIndex = 5
                Check(f.lstStatistic, STAT.CommonStatistic.N, STAT.CommonStatistic.MEAN, STAT.CommonStatistic.STDDEV, STAT.CommonStatistic.VAR, STAT.CommonStatistic.MEDIAN)
                f.chkErrorBar.Checked = True
                f.cmdOK.PerformClick()
            End Sub, shown)
        Assert.Equal(8, Value(rpt, "Count"))
        Assert.Equal(5.0, Value(rpt, "Mean"))
        Assert.Equal(2.1381, Value(rpt, "Standard deviation"))
        Assert.Equal(4.5714, Value(rpt, "Variance"))
        Assert.Equal(4.5, Value(rpt, "Median"))
        Assert.Equal("Select at least one variable or sheet.", said)
        ' The report is headed by the command's name as the Statistics menu gives it.
        Assert.Contains(">>>>>>>>>>>>>>>>  DESCRIPTIVE STATISTICS  <<<<<<<<<<<<<<<<", rpt)
        ' The error bar is the 95% interval: t(0.975; 7) = 2.364624 (table) gives 5 ± 1.78749.
        Dim bar As C1.Win.C1Chart.ChartDataSeries = Assert.Single(shown.OfType(Of frmChart)).chtChart.ChartGroups(0).ChartData.SeriesList(0)
        Assert.Equal(5 - 1.78749, CDbl(bar.Y(0)), 4)
        Assert.Equal(5 + 1.78749, CDbl(bar.Y1(0)), 4)
    End Sub

    <Fact>
    Public Sub DescriptiveStatisticsStdErrBar()
        ' The std err bar takes the multiplier the user types: 5 ± 2·2.1381/√8 = 5 ± 1.5119.
        Dim shown As List(Of Form) = Nothing
        Dim enabled As Boolean
        RunJob(Of frmSummaryDesc)("mnuStatSummaryDesc", {"X"}, {Data},
            Sub(f)
                Pick(f.lstVariable, f.cmdInsertData, "X")
                Check(f.lstStatistic, STAT.CommonStatistic.MEAN)
                f.chkErrorBar.Checked = True
                f.cboMeanOption.SelectedIndex = 1
                enabled = f.txtMultiplier.Enabled
                f.txtMultiplier.Text = "2"
                f.cmdOK.PerformClick()
            End Sub, shown)
        Assert.True(enabled)
        Dim bar As C1.Win.C1Chart.ChartDataSeries = Assert.Single(shown.OfType(Of frmChart)).chtChart.ChartGroups(0).ChartData.SeriesList(0)
        Assert.Equal({5 - 1.5119, 5 + 1.5119}, {Math.Round(CDbl(bar.Y(0)), 4), Math.Round(CDbl(bar.Y1(0)), 4)})
    End Sub

    <Fact>
    Public Sub Frequencies()
        ' a b a (blank) c b a: a 3, b 2, c 1 of 6 valid, 7 with the missing one; a bar chart of counts.
        Dim shown As List(Of Form) = Nothing
        Dim rpt As String = RunJob(Of frmSummaryFreq)("mnuStatSummaryFreq", {"G"}, {New Object() {"a", "b", "a", Nothing, "c", "b", "a"}},
            Sub(f)
                Pick(f.lstVariable, f.cmdInsertData, "G")
                f.cboDigitsAfterDecimal.SelectedIndex = 3
                f.chkIncludeMissingValue.Checked = True
                f.rdbPlotBar.Checked = True
                f.rdbPlotCount.Checked = True
                f.cmdOK.PerformClick()
            End Sub, shown)
        Assert.Equal({3, 42.86, 50, 50}, {Value(rpt, "a"), Value(rpt, "a", 1), Value(rpt, "a", 2), Value(rpt, "a", 3)})
        Assert.Equal({2, 28.57, 33.33, 83.33}, {Value(rpt, "b"), Value(rpt, "b", 1), Value(rpt, "b", 2), Value(rpt, "b", 3)})
        Assert.Equal({1, 14.29, 16.67, 100}, {Value(rpt, "c"), Value(rpt, "c", 1), Value(rpt, "c", 2), Value(rpt, "c", 3)})
        Assert.Equal({7, 100, 100}, {Value(rpt, "Total"), Value(rpt, "Total", 1), Value(rpt, "Total", 2)})
        Dim bars As C1.Win.C1Chart.ChartDataSeries = Assert.Single(shown.OfType(Of frmChart)).chtChart.ChartGroups(0).ChartData.SeriesList(0)
        Assert.Equal({3.0, 2, 1, 1}, Enumerable.Range(0, 4).Select(Function(i) CDbl(bars.Y(i))).ToArray)
        ' The series labels come back in the array passed for them.
        Dim cht As C1.Win.C1Chart.C1Chart = Assert.Single(shown.OfType(Of frmChart)).chtChart, labels() As String = Nothing
        ChartTools.GetChartData(cht, labels)
        Assert.Equal({bars.Label}, labels)
    End Sub

    ''' <summary>Checks exactly the named statistics of a dialog's statistics list.</summary>
    Private Shared Sub Check(ByVal List As CheckedListBox, ByVal ParamArray Names() As STAT.CommonStatistic)
        For i As Integer = 0 To List.Items.Count - 1
            List.SetItemChecked(i, Array.IndexOf(Names, CType(List.Items(i), Statistic).Name) >= 0)
        Next
    End Sub

    <Fact>
    Public Sub MeansByGroup()
        ' Group 1: 2 4 4 4, mean 3.5, s 1, Σ(x - mean)² 3; group 2: 5 5 7 9, mean 6.5, s² 11/3,
        ' s 1.9149, Σ(x - mean)² 11.
        Dim shown As List(Of Form) = Nothing
        Dim rpt As String = RunJob(Of frmSummaryMean)("mnuStatSummaryMean", {"Y", "G"}, {Data, New Object() {1, 1, 1, 1, 2, 2, 2, 2}},
            Sub(f)
                Pick(f.lstVariable, f.cmdInsertData, "Y")
                Pick(f.lstVariable, f.cmdInsertLayer1, "G")
                f.cboDigitsAfterDecimal.SelectedIndex = 5
                Check(f.lstStatistic, STAT.CommonStatistic.CSS, STAT.CommonStatistic.N, STAT.CommonStatistic.MEAN, STAT.CommonStatistic.STDDEV)
                f.chkBarChart.Checked = True
                f.cmdOK.PerformClick()
            End Sub, shown)
        Assert.Equal({3, 3.5, 4, 1}, Enumerable.Range(0, 4).Select(Function(i) Value(rpt, "1", i)).ToArray)
        Assert.Equal({11, 6.5, 4, 1.9149}, Enumerable.Range(0, 4).Select(Function(i) Value(rpt, "2", i)).ToArray)
        Assert.Equal({32, 5, 8, 2.1381}, Enumerable.Range(0, 4).Select(Function(i) Value(rpt, "Total", i)).ToArray)
        Dim bars As C1.Win.C1Chart.ChartDataSeries = Assert.Single(shown.OfType(Of frmChart)).chtChart.ChartGroups(0).ChartData.SeriesList(0)
        Assert.Equal({3.5, 6.5}, {CDbl(bars.Y(0)), CDbl(bars.Y(1))})
    End Sub

    <Fact>
    Public Sub MeansByGroupBoxPlot()
        ' Three groups: one box each and nothing more. The series hold two Y values past their X
        ' points, which the chart leaves out as holes: the chart is drawn as if they were not there.
        Dim shown As List(Of Form) = Nothing
        RunJob(Of frmSummaryMean)("mnuStatSummaryMean", {"Y", "G"}, {New Object() {2, 4, 4, 4, 5, 5, 7, 9, 6, 8, 8, 10}, New Object() {1, 1, 1, 1, 2, 2, 2, 2, 3, 3, 3, 3}},
            Sub(f)
                Pick(f.lstVariable, f.cmdInsertData, "Y")
                Pick(f.lstVariable, f.cmdInsertLayer1, "G")
                f.chkBoxplot.Checked = True
                f.cmdOK.PerformClick()
            End Sub, shown)
        P.Run(Sub()
                  Dim chart As C1.Win.C1Chart.C1Chart = Assert.Single(shown.OfType(Of frmChart)).chtChart
                  Dim picture As Func(Of Byte()) = Function()
                                                       Using bmp As New Bitmap(chart.Width, chart.Height), png As New IO.MemoryStream
                                                           chart.DrawToBitmap(bmp, New Rectangle(0, 0, bmp.Width, bmp.Height))
                                                           bmp.Save(png, Imaging.ImageFormat.Png)
                                                           Return png.ToArray
                                                       End Using
                                                   End Function
                  Dim drawn() As Byte = picture()
                  For g As Integer = 0 To 1
                      For Each s As C1.Win.C1Chart.ChartDataSeries In chart.ChartGroups(g).ChartData.SeriesList
                          Assert.Equal(3, s.X.Length)
                          For Each a As C1.Win.C1Chart.ChartDataArray In {s.Y, s.Y1, s.Y2, s.Y3}
                              a.CopyDataIn(Enumerable.Range(0, Math.Min(3, a.Length)).Select(Function(i) CDbl(a(i))).ToArray)
                          Next
                      Next
                  Next
                  Assert.Equal(drawn, picture())
              End Sub)
    End Sub

    <Fact>
    Public Sub CrossTabulation()
        ' M: Y Y Y N, F: Y N N N; every expected count 2, Pearson χ² = 4·(1²/2) = 2 on 1 df, p =
        ' erfc(1) = 0.15730; G² = 2(6 ln 1.5 − 2 ln 2) = 2.09299, p 0.14798.
        Dim shown As List(Of Form) = Nothing
        Dim rpt As String = RunJob(Of frmSummaryCrossTabulation)("mnuStatSummaryCrossTabulation", {"Sex", "Answer"},
            {New Object() {"M", "M", "M", "M", "F", "F", "F", "F"}, New Object() {"Y", "Y", "Y", "N", "Y", "N", "N", "N"}},
            Sub(f)
                Pick(f.lstVariable, f.cmdInsertRowCategory, "Sex")
                Pick(f.lstVariable, f.cmdInsertColumnCategory, "Answer")
                f.cboDigitsAfterDecimal.SelectedIndex = 5
                f.chkTestPearson.Checked = True
                f.chkTestLikelihoodRatio.Checked = True
                f.rdbPlotBar.Checked = True
                f.chkSaveCellContent.Checked = True
                f.cboStorage.SelectedIndex = f.cboStorage.Items.Count - 1
                f.cmdOK.PerformClick()
            End Sub, shown)
        Assert.Equal({3, 1, 4}, {Value(rpt, "M"), Value(rpt, "M", 1), Value(rpt, "M", 2)})
        Assert.Equal({2, 1, 0.1573}, {Value(rpt, "Pearson chi-square"), Value(rpt, "Pearson chi-square", 1), Value(rpt, "Pearson chi-square", 2)})
        Assert.Equal({2.09299, 1, 0.14798}, {Value(rpt, "Likelihood ratio chi-square"), Value(rpt, "Likelihood ratio chi-square", 1), Value(rpt, "Likelihood ratio chi-square", 2)})
        Assert.Contains("Warning: 4 cells have an expected count below 5 (100% of the cells)", rpt)
        Dim bars As C1.Win.C1Chart.ChartDataSeries = Assert.Single(shown.OfType(Of frmChart)).chtChart.ChartGroups(0).ChartData.SeriesList(0)
        Assert.Equal({3.0, 1}, {CDbl(bars.Y(0)), CDbl(bars.Y(1))})
        ' The counts saved on a sheet of a new book.
        P.Run(Sub()
                  Dim book As frmBook = Assert.Single(shown.OfType(Of frmBook))
                  Assert.True(book.Visible)
                  Assert.Equal("3" & vbTab & "1" & vbCrLf & "1" & vbTab & "3", book.vspBook.Sheets(0).GetClipValue(0, 0, 2, 2).TrimEnd)
              End Sub)
    End Sub

    <Fact>
    Public Sub OneSampleTTest()
        ' H0 mu = 3: t = (5 - 3)/(2.1381/√8) = 2.6458 on 7 df, two-sided p = 0.0331; t(0.975; 7) =
        ' 2.3646 (table), 95% CI 5 ± 1.7875 leaves 3 out: the alternative is accepted at 5%. Σ(x - 5)² = 32.
        Dim shown As List(Of Form) = Nothing
        Dim rpt As String = RunJob(Of frmParamTTestOne)("mnuStatTTestOne", {"X"}, {Data},
            Sub(f)
                Pick(f.lstVariable, f.cmdInsertData, "X")
                f.cboDigitsAfterDecimal.SelectedIndex = 5
                f.txtMean.Text = "3"
                f.chkErrorBar.Checked = True
                Check(f.lstStatistic, STAT.CommonStatistic.CSS)
                f.cmdOK.PerformClick()
            End Sub, shown)
        Assert.Equal(32, Value(rpt, "Corrected sum of squares"))
        Assert.Equal(3, Value(rpt, "Expected value"))
        Assert.Equal(7, Value(rpt, "Degrees of freedom"))
        Assert.Equal(2.6458, Value(rpt, "t statistic"))
        Assert.InRange(Value(rpt, "P value"), 0.025, 0.05)
        Assert.Equal(2.3646, Value(rpt, "Critical t"))
        Assert.Equal(3.2125, Value(rpt, "Lower 95% confidence interval"))
        Assert.Equal(6.7875, Value(rpt, "Upper 95% confidence interval"))
        Assert.Contains(VST.mainres.GetString("test.conclusion.accept"), rpt)
    End Sub

    ''' <summary>
    ''' One-sided alternatives, H0 mu = 4, t = 1.3229 on 7 df: the upper tail 0.1137 is the p of
    ''' "greater"; "less" takes its complement 0.8863; the one bound is 5 ∓ t(0.95; 7)·se =
    ''' 5 ∓ 1.8946·0.7559 (table), the other NA.
    ''' </summary>
    <Theory>
    <InlineData(True, 0.1137, "Lower", 3.5678)>
    <InlineData(False, 0.8863, "Upper", 6.4322)>
    Public Sub OneSampleTTestOneSided(ByVal Greater As Boolean, ByVal PValue As Double, ByVal Bound As String, ByVal Limit As Double)
        Dim rpt As String = RunJob(Of frmParamTTestOne)("mnuStatTTestOne", {"X"}, {Data},
            Sub(f)
                Pick(f.lstVariable, f.cmdInsertData, "X")
                f.cboDigitsAfterDecimal.SelectedIndex = 5
                f.txtMean.Text = "4"
                If Greater Then f.rdbHypRightSided.Checked = True Else f.rdbHypLeftSided.Checked = True
                f.cmdOK.PerformClick()
            End Sub)
        Assert.Equal(PValue, Value(rpt, "P value"))
        Assert.Equal(1.8946, Value(rpt, "Critical t"))
        Assert.Equal(Limit, Value(rpt, Bound & " 95% confidence interval"))
        Assert.Contains(If(Greater, "Upper", "Lower") & " 95% confidence interval" & vbTab & "NA", rpt)
    End Sub

    <Fact>
    Public Sub TwoSampleTTest()
        ' 2 4 4 4 against 5 5 7 9: difference -3, pooled s² = (3·1 + 3·11/3)/6 = 7/3, se = √(7/3·(1/4 + 1/4))
        ' = 1.0801, t = -2.7775 on 6 df, two-sided p = 0.0321; t(0.975; 6) = 2.4469 (table), 95% CI
        ' -3 ± 2.6430 leaves 0 out: the alternative is accepted at 5%. A ninth Y without a group
        ' is left out. Σ(x - mean)²: 3 and 11.
        Dim shown As List(Of Form) = Nothing, orientations As String() = Nothing
        Dim rpt As String = RunJob(Of frmParamTTestTwo)("mnuStatTTestTwo", {"Y", "G"}, {Data.Concat(New Object() {8}).ToArray, New Object() {1, 1, 1, 1, 2, 2, 2, 2}},
            Sub(f)
                f.exbData.Groups("egpFactor").Selected = True
                Pick(f.lstVariable, f.cmdInsertData, "Y")
                Pick(f.lstVariable, f.cmdInsertFactor, "G")
                f.cboDigitsAfterDecimal.SelectedIndex = 5
                f.lstStatistic.SetItemChecked(f.lstStatistic.Items.Cast(Of Statistic).ToList.FindIndex(Function(t) t.Name = STAT.CommonStatistic.CSS), True)
                f.chkEqualVariance.Checked = True
                f.chkErrorBar.Checked = True
                f.chkBoxplot.Checked = True
                orientations = f.cboOrientation.Items.Cast(Of Object).Select(Function(i) f.cboOrientation.GetItemText(i)).ToArray
                f.cmdOK.PerformClick()
            End Sub, shown)
        Assert.Equal({3.5, 6.5}, {Value(rpt, "Mean"), Value(rpt, "Mean", 1)})
        Assert.Equal({3.0, 11.0}, {Value(rpt, "Corrected sum of squares"), Value(rpt, "Corrected sum of squares", 1)})
        Assert.Equal(-3, Value(rpt, "Difference of means"))
        Assert.Equal(1.0801, Value(rpt, "Standard deviation"))
        Assert.Equal(6, Value(rpt, "Degrees of freedom"))
        Assert.Equal(-2.7775, Value(rpt, "t statistic"))
        Assert.Equal(0.0321, Value(rpt, "P value"))
        Assert.Equal(2.4469, Value(rpt, "Critical t"))
        Assert.Equal({-5.643, -0.357}, {Value(rpt, "Lower 95% confidence interval"), Value(rpt, "Upper 95% confidence interval")})
        Assert.Contains(VST.mainres.GetString("test.conclusion.accept"), rpt)
        ' The charts' texts read as words joined to the names: box plot title and axis, error bars'
        ' title (none) and axis.
        Assert.Equal({"Box plot of Y by G|Y", "|95% confidence interval of Y"}, shown.OfType(Of frmChart).Select(Function(c) c.chtChart.Header.Text & "|" & c.chtChart.ChartArea.AxisY.Text).OrderBy(Function(t) t, StringComparer.Ordinal))
        Assert.Equal({"Vertical", "Horizontal"}, orientations)
    End Sub

    <Fact>
    Public Sub PairedTTest()
        ' Differences 2 1 0 2 3: mean 1.6, s² 1.3, se = √(1.3/5) = 0.5099, t = 3.1379 on 4 df,
        ' two-sided p = 0.0349; t(0.975; 4) = 2.7764 (table), 95% CI 1.6 ± 1.4157 leaves 0 out: the
        ' alternative is accepted at 5%.
        Dim shown As List(Of Form) = Nothing
        Dim rpt As String = RunJob(Of frmParamTTestPaired)("mnuStatTTestPaired", {"A", "B"}, {New Object() {10, 12, 9, 11, 13}, New Object() {8, 11, 9, 9, 10}},
            Sub(f)
                Pick(f.lstVariable, f.cmdInsertVariable1, "A")
                Pick(f.lstVariable, f.cmdInsertVariable2, "B")
                f.cboDigitsAfterDecimal.SelectedIndex = 5
                f.chkErrorBar.Checked = True
                f.cmdOK.PerformClick()
            End Sub, shown)
        Assert.Equal({1.6, 0.5099, 4}, {Value(rpt, "Mean difference"), Value(rpt, "Standard error"), Value(rpt, "Degrees of freedom")})
        Assert.Equal({3.1379, 0.0349, 2.7764}, {Value(rpt, "t statistic"), Value(rpt, "P value"), Value(rpt, "Critical t")})
        Assert.Equal({0.1843, 3.0157}, {Value(rpt, "Lower 95% confidence interval"), Value(rpt, "Upper 95% confidence interval")})
        Assert.Contains(VST.mainres.GetString("test.hypothesis.alternative.accept"), rpt)
        Dim bar As C1.Win.C1Chart.ChartDataSeries = Assert.Single(shown.OfType(Of frmChart)).chtChart.ChartGroups(0).ChartData.SeriesList(0)
        Assert.Equal({0.1843, 3.0157}, {Math.Round(CDbl(bar.Y(0)), 4), Math.Round(CDbl(bar.Y1(0)), 4)})
    End Sub

    <Fact>
    Public Sub OneWayANOVA()
        ' Groups coded 1 2 3 in a number column. Means 3.5 6.5 8 about 6: SSB = 4(2.5² + 0.5² + 2²)
        ' = 42 on 2 df, SSW = 3 + 11 + 8 = 22 on 9 df, F = 21/2.4444 = 8.5909, p = (1 + 2F/9)^-4.5
        ' = 0.0082, F(0.95; 2, 9) = 4.2565 (table). Levene on |x - mean|: F = 0.5833/0.75 = 0.7778.
        ' Fisher LSD 1 vs 2: -3 ± t(0.975; 9)·√(2.4444/2) = -3 ± 2.2622·1.1055.
        Dim shown As List(Of Form) = Nothing
        Dim rpt As String = RunJob(Of frmANOVAOneWay)("mnuStatANOVAOneWay", {"Y", "G"},
            {New Object() {2, 4, 4, 4, 5, 5, 7, 9, 6, 8, 8, 10}, New Object() {1, 1, 1, 1, 2, 2, 2, 2, 3, 3, 3, 3}},
            Sub(f)
                f.exbData.Groups("egpFactor").Selected = True
                Pick(f.lstVariable, f.cmdInsertResponse, "Y")
                Pick(f.lstVariable, f.cmdInsertFactor, "G")
                f.cboDigitsAfterDecimal.SelectedIndex = 5
                f.chkDes.Checked = True
                f.chkLevene.Checked = True
                f.chkFisher.Checked = True
                f.chkBarChart.Checked = True
                f.cmdOK.PerformClick()
            End Sub, shown)
        ' Group 1: 3.5 ± t(0.975; 3)·0.5 = 3.5 ± 3.1824·0.5.
        Assert.Contains("1" & vbTab & "4" & vbTab & "3.5000" & vbTab & "1.0000" & vbTab & "0.5000" & vbTab & "2.0000" & vbTab & "4.0000" & vbTab & "1.9088" & vbTab & "5.0912", rpt)
        Assert.Equal({2, 42, 21, 8.5909, 0.0082}, Enumerable.Range(0, 5).Select(Function(i) Value(rpt, "Between groups", i)).ToArray)
        Assert.Equal({9, 22, 2.4444}, Enumerable.Range(0, 3).Select(Function(i) Value(rpt, "Within groups", i)).ToArray)
        Assert.Equal({11, 64}, {Value(rpt, "Total"), Value(rpt, "Total", 1)})
        Assert.Equal("4.2565*", rpt.Split(CChar(vbLf)).First(Function(l) l.StartsWith("Between groups")).Split(CChar(vbTab))(6).Trim)
        Assert.Equal({2, 9, 0.7778}, Enumerable.Range(0, 3).Select(Function(i) Value(rpt, "Levene", i)).ToArray)
        Assert.Contains("1" & vbTab & "2" & vbTab & "-3.0000" & vbTab & "1.1055" & vbTab & "3.8376" & vbTab & "-5.5009" & vbTab & "-0.4991", rpt)
        Dim bars As C1.Win.C1Chart.ChartDataSeries = Assert.Single(shown.OfType(Of frmChart)).chtChart.ChartGroups(0).ChartData.SeriesList(0)
        Assert.Equal({3.5, 6.5, 8}, Enumerable.Range(0, 3).Select(Function(i) CDbl(bars.Y(i))).ToArray)
        ' A fourth level whose only row has no response is an empty group: the same table, with
        ' the empty group left out of the charts.
        rpt = RunJob(Of frmANOVAOneWay)("mnuStatANOVAOneWay", {"Y", "G"},
            {New Object() {2, 4, 4, 4, 5, 5, 7, 9, 6, 8, 8, 10, Nothing}, New Object() {1, 1, 1, 1, 2, 2, 2, 2, 3, 3, 3, 3, 4}},
            Sub(f)
                f.exbData.Groups("egpFactor").Selected = True
                Pick(f.lstVariable, f.cmdInsertResponse, "Y")
                Pick(f.lstVariable, f.cmdInsertFactor, "G")
                f.cboDigitsAfterDecimal.SelectedIndex = 5
                f.chkIrrelevant.Checked = True
                f.chkBarChart.Checked = True
                f.chkErrorBar.Checked = True
                f.cboMeanOption.SelectedIndex = 1
                f.chkBoxplot.Checked = True
                f.cmdOK.PerformClick()
            End Sub, shown)
        Assert.Equal({2, 42, 21, 8.5909, 0.0082}, Enumerable.Range(0, 5).Select(Function(i) Value(rpt, "Between groups", i)).ToArray)
        Assert.Equal({9, 22, 2.4444}, Enumerable.Range(0, 3).Select(Function(i) Value(rpt, "Within groups", i)).ToArray)
        Assert.Equal({11, 64}, {Value(rpt, "Total"), Value(rpt, "Total", 1)})
        Assert.Equal(3, shown.OfType(Of frmChart).Count)
    End Sub

    <Fact>
    Public Sub TwoSampleTTestUnequalVariances()
        ' Welch, two columns: se = √(1/4 + (11/3)/4) = 1.0801, df = 1.1667²/((1/4)²/3 + (11/12)²/3) =
        ' 4.5231, t = -2.7775; exact two-sided p 0.0436 and t(0.975; 4.5231) = 2.6543, which the
        ' program's own approximations (4-decimal tail area, Cornish-Fisher inverse) come near; p
        ' below 5%: the alternative is accepted.
        Dim rpt As String = RunJob(Of frmParamTTestTwo)("mnuStatTTestTwo", {"A", "B"}, {New Object() {2, 4, 4, 4}, New Object() {5, 5, 7, 9}},
            Sub(f)
                Pick(f.lstVariable, f.cmdInsertVariable1, "A")
                Pick(f.lstVariable, f.cmdInsertVariable2, "B")
                f.cboDigitsAfterDecimal.SelectedIndex = 5
                f.chkEqualVariance.Checked = False
                f.cmdOK.PerformClick()
            End Sub)
        Assert.Equal({1.0801, 4.5231, -2.7775}, {Value(rpt, "Standard deviation"), Value(rpt, "Degrees of freedom"), Value(rpt, "t statistic")})
        Assert.Equal(0.0436, Value(rpt, "P value"), 0.0005)
        Assert.Equal(-3 - 2.6543 * 1.0801, Value(rpt, "Lower 95% confidence interval"), 0.02)
        Assert.Equal(-3 + 2.6543 * 1.0801, Value(rpt, "Upper 95% confidence interval"), 0.02)
        Assert.Contains(VST.mainres.GetString("test.conclusion.accept"), rpt)
        ' |t| below 1: 2 4 4 4 against 3 4 4 5 give t = -0.7746 on 5.7692 df, exact two-sided p 0.4691,
        ' which the approximation comes near (0.5262).
        rpt = RunJob(Of frmParamTTestTwo)("mnuStatTTestTwo", {"A", "B"}, {New Object() {2, 4, 4, 4}, New Object() {3, 4, 4, 5}},
            Sub(f)
                Pick(f.lstVariable, f.cmdInsertVariable1, "A")
                Pick(f.lstVariable, f.cmdInsertVariable2, "B")
                f.cboDigitsAfterDecimal.SelectedIndex = 5
                f.chkEqualVariance.Checked = False
                f.cmdOK.PerformClick()
            End Sub)
        Assert.Equal(-0.7746, Value(rpt, "t statistic"))
        Assert.Equal(0.4691, Value(rpt, "P value"), 0.06)
    End Sub

    <Fact>
    Public Sub OneWayANOVAByColumnsPostHoc()
        ' The same three groups as columns; A vs B: -3 ± c·1.1055 with c the Bonferroni t(1 - 0.05/6;
        ' 9) = 2.9333, the Šidák t(1 - (1 - 0.95^(1/3))/2; 9) = 2.9229, the Scheffé √(2·F(0.95; 2, 9))
        ' = √(2·4.2565) = 2.9177.
        Dim rpt As String = RunJob(Of frmANOVAOneWay)("mnuStatANOVAOneWay", {"A", "B", "C"},
            {New Object() {2, 4, 4, 4}, New Object() {5, 5, 7, 9}, New Object() {6, 8, 8, 10}},
            Sub(f)
                f.exbData.Groups("egpColumn").Selected = True
                Pick(f.lstVariable, f.cmdInsertData, "A", "B", "C")
                f.cboDigitsAfterDecimal.SelectedIndex = 5
                f.chkBonferroni.Checked = True
                f.chkSidak.Checked = True
                f.chkScheffe.Checked = True
                f.cmdOK.PerformClick()
            End Sub)
        Assert.Equal(8.5909, Value(rpt, "Between groups", 3))
        Dim rows() As String = rpt.Split(CChar(vbLf)).Where(Function(l) l.StartsWith("A" & vbTab & "B")).ToArray
        Assert.Equal({"-6.2429", "-6.2314", "-6.2256"}, rows.Select(Function(l) l.Split(CChar(vbTab))(5)).ToArray)
    End Sub

    <Fact>
    Public Sub ReportLabelsStandApartFromTheirValues()
        ' The header labels end with ": ", and a statistic the engine cannot give (the mode of
        ' values that never repeat) keeps its tab before the error text.
        Dim rpt As String = RunJob(Of frmSummaryDesc)("mnuStatSummaryDesc", {"X"}, {New Object() {1, 2, 3}},
            Sub(f)
                Pick(f.lstVariable, f.cmdInsertData, "X")
                f.txtTitle.Text = "Heights"
                Check(f.lstStatistic, STAT.CommonStatistic.MEAN, STAT.CommonStatistic.MODE)
                f.cmdOK.PerformClick()
            End Sub)
        Assert.Matches("\nTitle: Heights\r?\nData book: \S.*\r?\nActive sheet: \S", rpt)
        Assert.Contains("Mode" & vbTab & "#N/A", rpt)
    End Sub

    <Fact>
    Public Sub TTestConclusionReadsInWords()
        ' H0 mu = 3 against mu > 3: t = 2/0.7559 = 2.6458 on 7 df, p = 0.0166 < 0.05, so the
        ' alternative is accepted and the two comment lines follow.
        Dim rpt As String = RunJob(Of frmParamTTestOne)("mnuStatTTestOne", {"X"}, {Data},
            Sub(f)
                Pick(f.lstVariable, f.cmdInsertData, "X")
                f.txtMean.Text = "3"
                f.rdbHypRightSided.Checked = True
                f.cmdOK.PerformClick()
            End Sub)
        Assert.Contains("Null hypothesis: mu `X´ = 3", rpt)
        Assert.Contains("Conclusion" & vbTab & "The alternative hypothesis is accepted" & vbLf &
                        vbTab & "Greater mean: the mean of X differs from the expected value at the 5% significance level" & vbLf &
                        vbTab & "Test of mu `X´ = 3  vs  mu X > 3 significant at alpha = 0.05", rpt)
    End Sub
End Class
