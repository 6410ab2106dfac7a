Imports GaldaNex.Win
Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' Multivariate analyses from the data book's Statistics menu (PCA, simple and multiple
''' correspondence analysis, clustering of rows), checked against values worked out by hand, and
''' the chart documents: new, from a dialog, from the chart wizard; saved, closed, opened again.
''' </summary>
<Collection("Program")>
Public Class MultivariateChartTests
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

    ''' <summary>A new data book whose first sheet holds the rows given.</summary>
    Private Shared Function NewBook(ByVal rows As Object()()) As frmBook
        Dim book As frmBook = VST.fMainForm.NewDataBook(True, 3)
        For i As Integer = 0 To rows.Length - 1
            For j As Integer = 0 To rows(i).Length - 1
                book.vspBook.ActiveSheet.SetValue(i, j, rows(i)(j))
            Next
        Next
        Return book
    End Function

    ''' <summary>Clicks the book's menu command; no message may be written on the way.</summary>
    Private Shared Sub Click(ByVal book As frmBook, ByVal key As String)
        Dim msgs As Integer = VST.fMainForm.rtfMessages.TextLength
        book.tlbChildManager_ToolClick(book, New ToolClickEventArgs(book.tlbChildManager.Tools(key), Nothing))
        Dim msg As String = VST.fMainForm.rtfMessages.Text.Substring(msgs)
        Assert.True(msg = "", msg)
    End Sub

    ''' <summary>The text of the active report.</summary>
    Private Shared Function ReportText() As String
        Return DirectCast(VST.fMainForm.ActiveMdiChild, frmReport).rtfReport.Text
    End Function

    ''' <summary>Selects every variable of the list and moves it with the button.</summary>
    Private Shared Sub MoveAll(ByVal lst As ListBox, ByVal cmd As Button, Optional ByVal count As Integer = -1)
        If count < 0 Then count = lst.Items.Count
        For i As Integer = 0 To lst.Items.Count - 1
            lst.SetSelected(i, i < count)
        Next
        Press(cmd)
    End Sub

    ''' <summary>A mouse click on a button that takes no focus (PerformClick would do nothing).</summary>
    Private Shared Sub Press(ByVal cmd As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(cmd, {EventArgs.Empty})
    End Sub

    ''' <summary>The charts open in the main window.</summary>
    Private Shared Function Charts() As List(Of frmChart)
        Return VST.fMainForm.MdiChildren.OfType(Of frmChart).ToList
    End Function

    <Fact>
    Public Sub PrincipalComponents()
        Dim book As frmBook = Nothing
        P.Run(Sub()
                  ' x = 1..4, y = 2,1,4,3: r = 3/5, so the correlation matrix has eigenvalues
                  ' 1.6 and 0.4; each variable correlates sqrt(0.8) with the first axis.
                  ' z = 2,2,0,8 is supplementary; centred, it is (-1,-1,1,1) + 2 (-1,1,-1,1) + 2 (1,-1,-1,1),
                  ' the axes' row coordinates (signs as for x) and a third orthogonal to both, so it
                  ' correlates 1/3 and 2/3 with the axes.
                  book = NewBook({New Object() {1, 2, 2}, New Object() {2, 1, 2}, New Object() {3, 4, 0}, New Object() {4, 3, 8}})
                  Dim before As Integer = Charts.Count
                  ProgramFixture.Answer(Of frmMultivariatePCA)(
                      Sub(f)
                          MoveAll(f.lstVariable, f.cmdVariableMain, 2)
                          MoveAll(f.lstVariable, f.cmdVariableSupp)
                          f.chkPlotRow.Checked = True
                          f.chkPlotColumn.Checked = True
                          f.chkPlotColumnSupp.Checked = True
                          f.chkPrintJSupp.Checked = True
                          f.chkSaveColumn.Checked = True
                          f.chkPrintVector.Checked = True
                          f.chkPrintIMain.Checked = True
                          f.chkPrintJMain.Checked = True
                          f.cboStorage.SelectedIndex = f.cboStorage.Items.Count - 1
                          f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                          f.cmdOK.PerformClick()
                      End Sub)
                  Click(book, "mnuStatMultivariatePCA")
                  Dim text As String = ReportText()
                  Assert.Contains("    1 | 1.600000 | 0.8000 | 0.8000 |", text)
                  Assert.Contains("    2 | 0.400000 | 0.2000 | 1.0000 |", text)
                  Console.WriteLine(text)
                  ' z's coordinates (x 1000, its line in the supplementary columns table) are
                  ' 333 and 667 with the signs of x's.
                  Dim coords As Func(Of Integer, Integer()) = Function(c) text.Split(ChrW(10)).Last(Function(l) l.Contains("|" & book.vspBook.ActiveSheet.Columns(c).Label.PadRight(8) & "|")).Split("|"c).Skip(3).Take(2).Select(Function(b) CInt(b.Substring(0, 7))).ToArray
                  Dim z As Integer() = {333 * Math.Sign(coords(0)(0)), 667 * Math.Sign(coords(0)(1))}
                  Assert.Equal(z, coords(2))
                  ' Headings: between the eigenvalue table's two rules, its column header
                  ' line with each "|" under the rule's "*"; the eigenvector table headed
                  ' "Eigenvectors" (form feed, heading, blank line, rule, "Variable |" line).
                  Dim lines As String() = text.Split(ChrW(10))
                  Dim rule As Integer = Array.FindIndex(lines, Function(l) l.StartsWith("------*"))
                  Dim vector As Integer = Array.FindIndex(lines, Function(l) l.Contains("Variable |"))
                  Assert.Equal(lines(rule).Substring(0, 36) & ChrW(12) & "Eigenvectors",
                               String.Concat(lines(rule + 1).Take(36).Select(Function(c) If(c = "|"c, "*"c, "-"c))) &
                               lines(vector - 3))
                  ' Each "Axis n" of the eigenvector header, and each "n#F COR CTR" of the
                  ' Rows and Columns profile headers, stands in its own axis block of the rule above
                  ' (between its "*"); each "|" of a profile header stands under a "*". The same for
                  ' the supplementary headers, which take their own first part before the same rest.
                  Assert.Equal("1 2", AxisLabels(lines(vector - 1), lines(vector), 1, "Axis (\d+)"))
                  Dim res As Func(Of String, String) = Function(key) VST.mainres.GetString("multivariate.out." & key)
                  Dim profile As Integer = Array.FindIndex(lines, Function(l) l.Contains("1#F COR CTR"))
                  Dim axes As String = lines(profile).Substring(res("112").Length)
                  Dim stars As String = String.Concat(lines(profile - 1).Select(Function(c) If(c = "*"c, "*"c, "-"c)))
                  For Each head As String In lines.Where(Function(l) l.Contains("1#F COR CTR")).Concat({res("113") & axes, res("115") & axes})
                      Assert.Equal("1 2", AxisLabels(lines(profile - 1), head, 3, "(\d+)#F COR CTR"))
                      Assert.Equal(stars, String.Concat(head.Select(Function(c) If(c = "|"c, "*"c, "-"c))))
                  Next
                  ' The first run into a new report keeps its formatting once the report shows: the
                  ' heading bold, the table in its monospaced font (Courier New 9), also once saved
                  ' as .vsr and opened again.
                  Dim looks As Func(Of frmReport, String) = Function(r)
                                                                r.rtfReport.Select(r.rtfReport.Text.IndexOf("PRINCIPAL"), 9)
                                                                Dim heading As Boolean = r.rtfReport.SelectionFont.Bold
                                                                r.rtfReport.Select(r.rtfReport.Text.IndexOf("    1 | 1.6"), 11)
                                                                Return heading & ", " & r.rtfReport.SelectionFont.Name & " " & r.rtfReport.SelectionFont.Size
                                                            End Function
                  Dim table As String = "True, " & New Font("Courier New", 9).Name & " 9"
                  Assert.Equal(table, looks(DirectCast(VST.fMainForm.ActiveMdiChild, frmReport)))
                  ' The rules are dashes, not " 14 14" (Mono's \'2014 read back; one " 14" may be a book's number), also once saved as .vsr
                  ' and opened again.
                  Assert.Contains(New String("—"c, 20), text)
                  Assert.DoesNotContain(" 14 14", text)
                  Dim vsr As String = IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid.ToString("N") & ".vsr")
                  DataBookTests.AnswerFile(vsr)
                  Dim report As frmReport = DirectCast(VST.fMainForm.ActiveMdiChild, frmReport)
                  Assert.True(report.SaveAsDocument())
                  report.Close()
                  Dim again As frmReport = DirectCast(VST.fMainForm.Open(vsr, False), frmReport)
                  Assert.Equal(text, again.rtfReport.Text)
                  Assert.Equal(table, looks(again))
                  IO.File.Delete(vsr)
                  ' One symmetric plot, plane 1 x 2, shown: rows and columns as two series.
                  Dim chart As frmChart = Charts.Last
                  Assert.Equal(before + 1, Charts.Count)
                  Assert.True(chart.Visible)
                  Console.WriteLine(chart.chtChart.Header.Text)
                  For Each s As C1.Win.C1Chart.ChartDataSeries In chart.chtChart.ChartGroups(0).ChartData.SeriesList
                      Console.WriteLine(s.Label & " " & s.X.Length & " " & s.X(0).ToString & " / " & s.Y(0).ToString)
                  Next
                  ' z is drawn, last, as the supplementary column point.
                  Dim zs As C1.Win.C1Chart.ChartDataSeries = chart.chtChart.ChartGroups(0).ChartData.SeriesList.Cast(Of C1.Win.C1Chart.ChartDataSeries).Last
                  Assert.Equal(book.vspBook.ActiveSheet.Columns(2).Label & " 1 " & z(0) & " " & z(1), zs.Label & " " & zs.X.Length & " " & CInt(1000 * zs.X(0)) & " " & CInt(1000 * zs.Y(0)))
                  ' The plot is a chart document like any other: saved, closed, opened again.
                  Dim opened As frmChart = SaveCloseOpen(chart)
                  Assert.Equal("1 x 2", opened.Summary.Title)
                  opened.Close()
                  ' The column coordinates in a new book: each variable at sqrt(0.8) on axis 1.

                  Dim saved As frmBook = VST.fMainForm.MdiChildren.OfType(Of frmBook).Last
                  Assert.NotSame(book, saved)
                  With saved.vspBook.ActiveSheet
                      Console.WriteLine(.RowCount & " x " & .ColumnCount)
                      Assert.Equal(Math.Sqrt(0.8), Math.Abs(CDbl(.GetValue(0, 0))), 6)
                      Assert.Equal(Math.Sqrt(0.8), Math.Abs(CDbl(.GetValue(1, 0))), 6)
                      Assert.Equal(Math.Sqrt(0.2), Math.Abs(CDbl(.GetValue(1, 1))), 6)
                  End With
              End Sub)
        ' Run again into a new report, a line typed there made bold (Home, Shift+End, Bold),
        ' then End, Return: no exception (the report still paints), the keys typed next arrive on a
        ' new line, and the line stays bold.
        Dim analysis As frmReport = Nothing, bold As StateButtonTool = Nothing, at As Point, errors As Integer
        P.Run(Sub()
                  ProgramFixture.Answer(Of frmMultivariatePCA)(Sub(f)
                                                                   MoveAll(f.lstVariable, f.cmdVariableMain)
                                                                   f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                                                                   f.cmdOK.PerformClick()
                                                               End Sub)
                  Click(book, "mnuStatMultivariatePCA")
                  analysis = DirectCast(VST.fMainForm.ActiveMdiChild, frmReport)
                  bold = CType(analysis.tlbChildManager.Tools("cbtFormatBold"), StateButtonTool)
                  at = analysis.rtfReport.PointToScreen(New Point(20, 8))
              End Sub)
        ProgramFixture.Xdotool(String.Format("mousemove {0} {1} click 1 sleep 0.3 key ctrl+End Return type ""my own line""", at.X, at.Y))
        ProgramFixture.Xdotool("key Home shift+End")
        P.Run(Sub() bold.Checked = True)
        ProgramFixture.Xdotool("key End Return type ""next""")
        P.Run(Sub()
                  analysis.rtfReport.Refresh()
                  errors = Application.OpenForms.OfType(Of frmException)().Count
                  Application.OpenForms.OfType(Of frmException)().ToList.ForEach(Sub(f) f.cmdContinue.PerformClick())
                  Assert.Equal(0, errors)
                  Assert.EndsWith("my own line" & vbLf & "next", analysis.rtfReport.Text.TrimEnd(ChrW(10)))
                  analysis.rtfReport.Select(analysis.rtfReport.Text.LastIndexOf("my own"), 6)
                  Assert.True(analysis.rtfReport.SelectionFont.Bold)
              End Sub)
        ' The covariance model, z and w = 2x supplementary: x and y's covariance matrix
        ' [[5/3, 1], [1, 5/3]] has eigenvalues 8/3 and 2/3; a column lies at its correlation with
        ' the axis times its deviation: x at sqrt(4/3) and sqrt(1/3), z (deviation 2 sqrt(3)) at
        ' 2 / sqrt(3) and 4 / sqrt(3) with x's signs, w at twice x.
        P.Run(Sub()
                  book = NewBook({New Object() {1, 2, 2, 2}, New Object() {2, 1, 2, 4}, New Object() {3, 4, 0, 6}, New Object() {4, 3, 8, 8}})
                  ProgramFixture.Answer(Of frmMultivariatePCA)(
                      Sub(f)
                          MoveAll(f.lstVariable, f.cmdVariableMain, 2)
                          MoveAll(f.lstVariable, f.cmdVariableSupp)
                          f.rdbModelCov.Checked = True
                          f.chkSaveColumn.Checked = True
                          f.chkSaveColumnSupp.Checked = True
                          f.cboStorage.SelectedIndex = f.cboStorage.Items.Count - 1
                          f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                          f.cmdOK.PerformClick()
                      End Sub)
                  Click(book, "mnuStatMultivariatePCA")
                  With VST.fMainForm.MdiChildren.OfType(Of frmBook).Last.vspBook.ActiveSheet
                      Dim x As Double() = {CDbl(.GetValue(0, 0)), CDbl(.GetValue(0, 1))}
                      Assert.Equal(Math.Sqrt(4 / 3), Math.Abs(x(0)), 6)
                      Assert.Equal(Math.Sqrt(1 / 3), Math.Abs(x(1)), 6)
                      Assert.Equal(2 / Math.Sqrt(3) * Math.Sign(x(0)), CDbl(.GetValue(2, 0)), 6)
                      Assert.Equal(4 / Math.Sqrt(3) * Math.Sign(x(1)), CDbl(.GetValue(2, 1)), 6)
                      Assert.Equal(2 * x(0), CDbl(.GetValue(3, 0)), 6)
                      Assert.Equal(2 * x(1), CDbl(.GetValue(3, 1)), 6)
                  End With
              End Sub)
        ' y = 3,4,1,2 (5 - y of the first run): r = -3/5, the same eigenvalues; Matrix.Jacobi says it succeeded.
        P.Run(Sub()
                  book = NewBook({New Object() {1, 3}, New Object() {2, 4}, New Object() {3, 1}, New Object() {4, 2}})
                  ProgramFixture.Answer(Of frmMultivariatePCA)(Sub(f)
                                                                   MoveAll(f.lstVariable, f.cmdVariableMain, 2)
                                                                   f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                                                                   f.cmdOK.PerformClick()
                                                               End Sub)
                  Click(book, "mnuStatMultivariatePCA")
                  Assert.Contains("    2 | 0.400000 | 0.2000 | 1.0000 |", ReportText())
                  Dim ev(1) As Double
                  Assert.True(Matrix.Jacobi(New Double(,) {{1, 0.6}, {0.6, 1}}, ev, 2))
              End Sub)
    End Sub

    ''' <summary>The axis labels a table's header line shows in each axis block of its rule (the
    ''' parts between the rule's "*" after the first <paramref name="lead"/>): for each block, the
    ''' numbers of the whole matches of <paramref name="label"/> in it; blocks joined by spaces.</summary>
    Private Shared Function AxisLabels(ByVal rule As String, ByVal header As String, ByVal lead As Integer, ByVal label As String) As String
        Dim stars As Integer() = Enumerable.Range(0, rule.Length).Where(Function(i) rule(i) = "*"c).ToArray
        Dim blocks As New List(Of String)
        For b As Integer = lead To stars.Length - 1
            Dim part As String = header.PadRight(rule.Length).Substring(stars(b - 1) + 1, stars(b) - stars(b - 1) - 1)
            blocks.Add(String.Concat(Text.RegularExpressions.Regex.Matches(part, label).Cast(Of Text.RegularExpressions.Match).Select(Function(m) m.Groups(1).Value)))
        Next
        Return String.Join(" ", blocks)
    End Function

    <Fact>
    Public Sub PrincipalComponentsOfOneVariable()
        P.Run(Sub()
                  ' A alone in Active: its correlation matrix (1) has the one eigenvalue 1, 100 %.
                  Dim book As frmBook = NewBook({New Object() {1, 2}, New Object() {2, 1}, New Object() {4, 4}})
                  ProgramFixture.Answer(Of frmMultivariatePCA)(
                      Sub(f)
                          MoveAll(f.lstVariable, f.cmdVariableMain, 1)
                          f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                          f.cmdOK.PerformClick()
                      End Sub)
                  Click(book, "mnuStatMultivariatePCA")
                  Assert.Contains("    1 | 1.000000 | 1.0000 | 1.0000 |", ReportText())
              End Sub)
    End Sub

    <Fact>
    Public Sub OlderPrincipalComponentDialog()
        P.Run(Sub()
                  ' x = 5 + a, y = 10 + 3a + 4b, z = 2 + c, with a = (1,-1,1,-1,0,0),
                  ' b = (1,1,-1,-1,0,0), c = (0,0,0,0,1,-1) centred and orthogonal: r(x, y) =
                  ' 3 * 4 / (2 * 10) = 0.6 and z is uncorrelated, so the correlation matrix has
                  ' eigenvalues 1.6, 1 and 0.4 (53.333 %, 33.333 %, 13.333 %).
                  NewBook({New Object() {6, 17, 2}, New Object() {4, 11, 2}, New Object() {6, 9, 2},
                           New Object() {4, 3, 2}, New Object() {5, 10, 3}, New Object() {5, 10, 1}})
                  ' No menu opens this dialog: it is shown as its caller would, over the active book.
                  Dim dlg As New frmMultivariateACP
                  ProgramFixture.Answer(Of frmMultivariateACP)(
                      Sub(f)
                          Assert.Equal("6", f.txtIPal.Text)
                          f.cboFactor.SelectedIndex = 1
                          f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                          f.cmdOK.PerformClick()
                      End Sub)
                  Assert.Equal(DialogResult.OK, dlg.ShowDialog())
                  Dim text As String = dlg.Report.rtfReport.Text
                  dlg.Report.Show()
                  dlg.Dispose()
                  Assert.StartsWith("¤", text)
                  Assert.Contains("    1 |   1.60000 |   53.333 |  53.333 |", text)
                  Assert.Contains("    2 |   1.00000 |   33.333 |  86.667 |", text)
                  Assert.Contains("    3 |   0.40000 |   13.333 | 100.000 |", text)
                  ' An empty sheet: the failure goes to the messages, the dialog closes.
                  NewBook({})
                  Dim msgs As Integer = VST.fMainForm.rtfMessages.TextLength
                  dlg = New frmMultivariateACP
                  ProgramFixture.Answer(Of frmMultivariateACP)(Sub(f) f.cmdOK.PerformClick())
                  Assert.Equal(DialogResult.Cancel, dlg.ShowDialog())
                  dlg.Dispose()
                  Assert.NotEqual("", VST.fMainForm.rtfMessages.Text.Substring(msgs))
              End Sub)
    End Sub

    <Fact>
    Public Sub SimpleCorrespondence()
        P.Run(Sub()
                  ' Table [[5,1,2],[1,5,2],[2,2,4]], all margins 8, n = 24: chi2 = 7.5, total
                  ' inertia 0.3125 = 0.25 + 0.0625 (axis 1 opposes levels 1 and 2 at
                  ' +-sqrt(0.25 * 24 / 8 / 2) = 0.612372; axis 2 puts level 3 at
                  ' -2 * sqrt(0.0625 * 3 / 6) = -0.353553).
                  Dim book As frmBook = NewBook({New Object() {5, 1, 2}, New Object() {1, 5, 2}, New Object() {2, 2, 4}})
                  Dim before As Integer = Charts.Count
                  ProgramFixture.Answer(Of frmMultivariateSCA)(
                      Sub(f)
                          f.exbData.Groups(1).Selected = True
                          MoveAll(f.lstVariable, f.cmdVariableMain)
                          ' A toggle shows its state: the pressed button's box gets its tick.
                          Dim tick As Func(Of Single) = Function() DirectCast(f.ilsSTAT.Images(CInt(f.ddbPlotSym.Appearance.Image)), Bitmap).GetPixel(7, 10).GetBrightness
                          Dim off As Single = tick()
                          Press(f.ddbPlotSym)
                          Assert.True(tick() < off - 0.5, "Plot sym shows no state")
                          Press(f.ddbSavePrincipalCoord)
                          f.cboStorage.SelectedIndex = f.cboStorage.Items.Count - 1
                          f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                          f.cmdOK.PerformClick()
                      End Sub)
                  Click(book, "mnuStatMultivariateSCA")
                  Dim text As String = ReportText()
                  Console.WriteLine(text)
                  Assert.Contains("Val(0) = 1.00000000", text)
                  Assert.Contains("    1 | 0.250000 | 0.8000 | 0.8000 |", text)
                  Assert.Contains("    2 | 0.062500 | 0.2000 | 1.0000 |", text)
                  Assert.Equal(before + 1, Charts.Count)
                  Dim chart As frmChart = Charts.Last
                  Assert.True(chart.Visible)
                  Console.WriteLine(chart.chtChart.Header.Text)
                  For Each s As C1.Win.C1Chart.ChartDataSeries In chart.chtChart.ChartGroups(0).ChartData.SeriesList
                      Console.WriteLine(s.Label & " " & s.X.Length & " " & s.X(0).ToString & " / " & s.Y(0).ToString)
                  Next
                  ' Principal coordinates of the rows in a new book.
                  Dim saved As frmBook = VST.fMainForm.MdiChildren.OfType(Of frmBook).Last
                  Assert.NotSame(book, saved)
                  With saved.vspBook.ActiveSheet
                      Console.WriteLine(.SheetName & " " & .RowCount & " x " & .ColumnCount)
                      Assert.Equal(3, .RowCount)
                      Assert.Equal(0.612372, Math.Abs(CDbl(.GetValue(0, 0))), 6)
                      Assert.Equal(-CDbl(.GetValue(0, 0)), CDbl(.GetValue(1, 0)), 6)
                      Assert.Equal(0.0, CDbl(.GetValue(2, 0)), 6)
                      Assert.Equal(0.353553, Math.Abs(CDbl(.GetValue(2, 1))), 6)
                  End With
                  ' The other version's class saves the same axes: F1 is axis 1, not the trivial axis 0.
                  Dim ca As New CorrespondenceAnalysis With {.Param = New CorrespondenceAnalysis.StatInfo With {.RowCount = 3, .ColumnCount = 3, .FactorCount = 2, .RowPlotOptions = CorrespondenceAnalysis.SelectPoint.Active}}
                  Assert.True(ca.Compute(book.vspBook.ActiveSheet), ca.RoutineException?.ToString)
                  Assert.Equal(0.612372, Math.Abs(CDbl(ca.Factor.GetValue(0, 0))), 6)
                  ' Its eigenvector table (Vect) shows the same axes: level 3 is 0 on axis 1 and
                  ' 2 / sqrt(6) on axis 2. The rows' and the columns' tables each total 1000 per mille of
                  ' the inertia. With 51 columns the header repeated after 50 lines is the first one.
                  ca = New CorrespondenceAnalysis With {.Param = New CorrespondenceAnalysis.StatInfo With {.RowCount = 3, .ColumnCount = 3, .FactorCount = 2, .Vect = True, .IPrint = CorrespondenceAnalysis.SelectPoint.Active, .JPrint = CorrespondenceAnalysis.SelectPoint.Active}}
                  Assert.True(ca.Compute(book.vspBook.ActiveSheet), ca.RoutineException?.ToString)
                  Assert.Equal(2, IO.File.ReadAllLines(ca.OutputFile).Count(Function(l) l.StartsWith("     |        |      24  1000|")))
                  Dim vector As String() = IO.File.ReadAllLines(ca.OutputFile).First(Function(l) l.StartsWith(book.vspBook.ActiveSheet.Columns(2).Label.PadLeft(8) & "  |")).Split("|"c)
                  Assert.Equal({0.0, 0.816497}, {Math.Abs(CDbl(vector(1))), Math.Round(Math.Abs(CDbl(vector(2))), 6)})
                  Dim wide As New FarPoint.Win.Spread.SheetView With {.RowCount = 2, .ColumnCount = 51}
                  For j As Integer = 0 To 50
                      wide.SetValue(0, j, 1 + j Mod 2)
                      wide.SetValue(1, j, 2 - j Mod 2)
                  Next
                  ca = New CorrespondenceAnalysis With {.Param = New CorrespondenceAnalysis.StatInfo With {.RowCount = 2, .ColumnCount = 51, .FactorCount = 1, .Vect = True}}
                  Assert.True(ca.Compute(wide), ca.RoutineException?.ToString)
                  Dim heads As String() = IO.File.ReadAllLines(ca.OutputFile).Where(Function(l) l.Contains("Variable |")).Select(Function(l) l.TrimStart(ChrW(12))).ToArray
                  Assert.Equal({heads(0), "Variable |         Axis 1 |"}, heads)
              End Sub)
        ' Rows typed 1 make the same table, a row typed 1 with an empty cell is left out, and the
        ' row typed 2 after it has row 1's profile: it is printed, as point 4, at row 1's place.
        P.Run(Sub()
                  Dim book As frmBook = NewBook({New Object() {5, 1, 2, 1}, New Object() {1, 5, 2, 1}, New Object() {2, Nothing, 4, 1},
                                                 New Object() {2, 2, 4, 1}, New Object() {5, 1, 2, 2}})
                  ProgramFixture.Answer(Of frmMultivariateSCA)(
                      Sub(f)
                          f.exbData.Groups(1).Selected = True
                          MoveAll(f.lstVariable, f.cmdVariableMain, 3)
                          MoveAll(f.lstVariable, f.cmdRowType, 1)
                          f.chkPrintIMain.Checked = True
                          f.chkPrintISupp.Checked = True
                          f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                          f.cmdOK.PerformClick()
                      End Sub)
                  Click(book, "mnuStatMultivariateSCA")
                  Dim lines As String() = ReportText().Split(ChrW(10))
                  Assert.Contains("    4|5       " & lines.First(Function(l) l.StartsWith("    1|1       |")).Substring(14), lines)
              End Sub)
    End Sub

    <Fact>
    Public Sub SimpleCorrespondenceOfTwoFactors()
        P.Run(Sub()
                  ' The same table as above, counted from one row per case: the row factor
                  ' crossed with the column factor gives [[5,1,2],[1,5,2],[2,2,4]].
                  Dim counts(,) As Integer = {{5, 1, 2}, {1, 5, 2}, {2, 2, 4}}
                  Dim rows As New List(Of Object())
                  For i As Integer = 0 To 2
                      For j As Integer = 0 To 2
                          For n As Integer = 1 To counts(i, j)
                              rows.Add(New Object() {"abc"(i).ToString, "xyz"(j).ToString})
                          Next
                      Next
                  Next
                  Dim book As frmBook = NewBook(rows.ToArray)
                  ProgramFixture.Answer(Of frmMultivariateSCA)(
                      Sub(f)
                          f.exbData.Groups(0).Selected = True
                          MoveAll(f.lstVariable, f.cmdRow, 1)
                          MoveAll(f.lstVariable, f.cmdColumn, 1)
                          f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                          f.cmdOK.PerformClick()
                      End Sub)
                  Click(book, "mnuStatMultivariateSCA")
                  Dim text As String = ReportText()
                  Assert.Contains("    1 | 0.250000 | 0.8000 | 0.8000 |", text)
                  Assert.Contains("    2 | 0.062500 | 0.2000 | 1.0000 |", text)
              End Sub)
    End Sub

    <Fact>
    Public Sub PrincipalComponentsWithSupplementaryRow()
        P.Run(Sub()
                  ' Rows typed 1 make the axes (as in PrincipalComponents: 1.6 and 0.4, along
                  ' (1,1) and (1,-1)); the row typed 2, (3, 2), standardizes to (1, -1) / sqrt(5),
                  ' so it is projected at 0 on axis 1 and at sqrt(2/5) on axis 2.
                  Dim book As frmBook = NewBook({New Object() {1, 2, 1}, New Object() {2, 1, 1}, New Object() {3, 2, 2},
                                                 New Object() {3, 4, 1}, New Object() {4, 3, 1}})
                  ProgramFixture.Answer(Of frmMultivariatePCA)(
                      Sub(f)
                          MoveAll(f.lstVariable, f.cmdVariableMain, 2)
                          MoveAll(f.lstVariable, f.cmdRowType, 1)
                          f.chkSaveRow.Checked = True
                          f.chkSaveRowSupp.Checked = True
                          f.cboStorage.SelectedIndex = f.cboStorage.Items.Count - 1
                          f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                          f.cmdOK.PerformClick()
                      End Sub)
                  Click(book, "mnuStatMultivariatePCA")
                  Dim text As String = ReportText()
                  Assert.Contains("    1 | 1.600000 | 0.8000 | 0.8000 |", text)
                  Dim saved As frmBook = VST.fMainForm.MdiChildren.OfType(Of frmBook).Last
                  With saved.vspBook.ActiveSheet
                      ' Main rows first (the first one at -sqrt(1.6) on axis 1), then the
                      ' supplementary row.
                      Assert.Equal(5, .RowCount)
                      Assert.Equal(Math.Sqrt(1.6), Math.Abs(CDbl(.GetValue(0, 0))), 6)
                      Assert.Equal("3", .RowHeader.Rows(4).Label)
                      Assert.Equal(0.0, CDbl(.GetValue(4, 0)), 9)
                      Assert.Equal(Math.Sqrt(0.4), Math.Abs(CDbl(.GetValue(4, 1))), 6)
                  End With
              End Sub)
        ' The same with a row typed 1 whose empty cell leaves it out: the supplementary row still
        ' follows the kept main rows.
        P.Run(Sub()
                  Dim book As frmBook = NewBook({New Object() {1, 2, 1}, New Object() {2, 1, 1}, New Object() {3, 2, 2},
                                                 New Object() {3, 4, 1}, New Object() {4, 3, 1}, New Object() {5, Nothing, 1}})
                  ProgramFixture.Answer(Of frmMultivariatePCA)(
                      Sub(f)
                          MoveAll(f.lstVariable, f.cmdVariableMain, 2)
                          MoveAll(f.lstVariable, f.cmdRowType, 1)
                          f.chkSaveRowSupp.Checked = True
                          f.cboStorage.SelectedIndex = f.cboStorage.Items.Count - 1
                          f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                          f.cmdOK.PerformClick()
                      End Sub)
                  Click(book, "mnuStatMultivariatePCA")
                  With VST.fMainForm.MdiChildren.OfType(Of frmBook).Last.vspBook.ActiveSheet
                      Assert.Equal("3", .RowHeader.Rows(.RowCount - 1).Label)
                      Assert.Equal(Math.Sqrt(0.4), Math.Abs(CDbl(.GetValue(.RowCount - 1, 1))), 6)
                  End With
              End Sub)
    End Sub

    <Fact>
    Public Sub MultipleCorrespondence()

        P.Run(Sub()
                  ' Two variables coded 1/2 that cross as [[3,1],[1,3]] (phi = 0.5): the indicator
                  ' table has eigenvalues (1 + 0.5) / 2 = 0.75 and (1 - 0.5) / 2 = 0.25, summing to
                  ' (J - Q) / Q = 1; every category weighs 1/4, so it lies at sqrt(0.75) on axis 1
                  ' and at sqrt(0.25) on axis 2.
                  Dim book As frmBook = NewBook({New Object() {1, 1}, New Object() {1, 1}, New Object() {1, 1}, New Object() {1, 2},
                                                 New Object() {2, 1}, New Object() {2, 2}, New Object() {2, 2}, New Object() {2, 2}})
                  Dim before As Integer = Charts.Count
                  ProgramFixture.Answer(Of frmMultivariateMCA)(
                      Sub(f)
                          MoveAll(f.lstVariable, f.cmdVariableMain)
                          f.chkPrintIMain.Checked = True
                          f.chkPlotColumn.Checked = True
                          f.chkSaveColumn.Checked = True
                          f.cboStorage.SelectedIndex = f.cboStorage.Items.Count - 1
                          f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                          f.cmdOK.PerformClick()
                      End Sub)
                  Click(book, "mnuStatMultivariateMCA")
                  Dim text As String = ReportText()
                  Console.WriteLine(text)
                  Assert.Contains("    1 | 0.750000 | 0.7500 | 0.7500 |", text)
                  Assert.Contains("    2 | 0.250000 | 0.2500 | 1.0000 |", text)
                  ' The Rows and the Columns footers each total their own block's inertia: 1000 per mille.
                  Dim totals = System.Text.RegularExpressions.Regex.Matches(text, "(?m)^     \|        \|.{6}(.{7})\|")
                  Assert.Equal({"1000", "1000"}, totals.Cast(Of System.Text.RegularExpressions.Match).Select(Function(m) m.Groups(1).Value.Trim))
                  Assert.Equal(before + 1, Charts.Count)
                  Assert.True(Charts.Last.Visible)
                  Dim saved As frmBook = VST.fMainForm.MdiChildren.OfType(Of frmBook).Last
                  Assert.NotSame(book, saved)
                  With saved.vspBook.ActiveSheet
                      Assert.Equal(4, .RowCount)
                      For i As Integer = 0 To 3
                          Console.WriteLine(.RowHeader.Rows(i).Label & " " & CStr(.GetValue(i, 0)) & " " & CStr(.GetValue(i, 1)))
                          Assert.Equal(Math.Sqrt(0.75), Math.Abs(CDbl(.GetValue(i, 0))), 6)
                          Assert.Equal(0.5, Math.Abs(CDbl(.GetValue(i, 1))), 6)
                      Next
                  End With
              End Sub)
    End Sub

    <Fact>
    Public Sub ClusterRows()
        P.Run(Sub()
                  ' Three rows close together and one far: cut in two clusters, rows 1-3 and row 4 alone.
                  Dim rows()() As Object = {New Object() {1, 1}, New Object() {2, 1}, New Object() {1, 2}, New Object() {20, 20}}
                  Dim book As frmBook = NewBook(rows)
                  ProgramFixture.Answer(Of frmMultivariateCR)(
                      Sub(f)
                          MoveAll(f.lstVariable, f.cmdData)
                          f.rdbMeasureEuclid.Checked = True
                          f.chkOutTable.Checked = True
                          f.chkSaveCluster.Checked = True
                          f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                          f.cmdOK.PerformClick()
                      End Sub)
                  Click(book, "mnuStatMultivariateCR")
                  ' The data table gives each row under its own label.
                  Assert.Contains(String.Join(vbLf, rows.Select(Function(r, i) (i + 1) & vbTab & FormatNumber(r(0)) & vbTab & FormatNumber(r(1)))), ReportText())
                  ' The membership column goes next to the data of the active sheet.
                  With book.vspBook.ActiveSheet
                      Dim id() As Integer = Enumerable.Range(0, 4).Select(Function(i) CInt(.GetValue(i, 2))).ToArray
                      Assert.Equal(id(0), id(1))
                      Assert.Equal(id(0), id(2))
                      Assert.Equal({1, 2}, id.Distinct.OrderBy(Function(i) i).ToArray)
                  End With
                  ' Centroid linkage on the stored squared distances: 0, 1, 3 standardised are
                  ' 3(a-b)²/14 apart, so 0 and 1 merge at 3/14 and 3 joins their centre at 2.5² * 3/14.
                  Dim line As frmBook = NewBook({New Object() {0}, New Object() {1}, New Object() {3}})
                  ProgramFixture.Answer(Of frmMultivariateCR)(
                      Sub(f)
                          MoveAll(f.lstVariable, f.cmdData)
                          f.rdbMeasureEuclid.Checked = True
                          f.rdbMethodCentroïd.Checked = True
                          f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                          f.cmdOK.PerformClick()
                      End Sub)
                  Click(line, "mnuStatMultivariateCR")
                  Assert.Contains("|     4 |       214 |", ReportText())
                  Assert.Contains("|     5 |      1339 |", ReportText())
              End Sub)
    End Sub

    <Fact>
    Public Sub ChartWizardOpensItsChart()
        P.Run(Sub()
                  ' X = 1, 1, 2: the bar chart counts 2 rows at level 1 and 1 at level 2.
                  Dim book As frmBook = NewBook({New Object() {1, 5}, New Object() {1, 7}, New Object() {2, 9}})
                  Dim before As Integer = Charts.Count
                  ' The user picks the X variable; the preview follows (bar chart of counts).
                  ProgramFixture.Answer(Of frmChartWizard)(
                      Sub(f)
                          f.cboXAxis.SelectedIndex = 0
                          f.cmdFinish.PerformClick()
                      End Sub)
                  Click(book, "mnuChartWizard")
                  Assert.Equal(before + 1, Charts.Count)
                  Dim chart As frmChart = Charts.Last
                  Assert.True(chart.Visible)
                  Assert.Same(chart, VST.fMainForm.ActiveMdiChild)
                  With chart.chtChart.ChartGroups(0).ChartData.SeriesList
                      Assert.Equal(1, .Count)
                      Assert.Equal({1.0, 2.0}, Enumerable.Range(0, .Item(0).X.Length).Select(Function(i) CDbl(.Item(0).X(i))))
                      Assert.Equal({2.0, 1.0}, Enumerable.Range(0, .Item(0).X.Length).Select(Function(i) CDbl(.Item(0).Y(i))))
                  End With
              End Sub)
    End Sub

    ''' <summary>
    ''' Saves the chart document (2D .vsc or 3D .vsc3d), closes it with its Close command and opens
    ''' the file again as the user does (frmMain.Open); the chart strings before and after must be
    ''' the same. Returns the document opened.
    ''' </summary>
    Private Shared Function SaveCloseOpen(Of T As Document)(ByVal chart As T) As T
        Dim is2D As Boolean = TypeOf chart Is frmChart
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid.ToString("N") & If(is2D, ".vsc", ".vsc3d"))
        Dim chartString As Func(Of Form, String) = Function(f) If(is2D, DirectCast(f, frmChart).chtChart.SaveChartToString, DirectCast(f, frmChart3D).chtChart3D.SaveChartToString)
        Try
            Dim saved As String = chartString(chart)
            Dim tools As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager = If(is2D, DirectCast(CObj(chart), frmChart).tlbChildManager, DirectCast(CObj(chart), frmChart3D).tlbChildManager)
            Assert.Equal(VST.VSTResult.OK, If(is2D, DirectCast(CObj(chart), frmChart).Save(file), DirectCast(CObj(chart), frmChart3D).Save(file)))
            Assert.Equal(IO.Path.GetFileName(file), chart.Text)
            Dim e As New ToolClickEventArgs(tools.Tools("mnuFileClose"), Nothing)
            If is2D Then DirectCast(CObj(chart), frmChart).tlbChildManager_ToolClick(chart, e) Else DirectCast(CObj(chart), frmChart3D).tlbChildManager_ToolClick(chart, e)
            Assert.True(chart.IsDisposed)
            Dim opened As T = TryCast(VST.fMainForm.Open(file, False), T)
            Assert.NotNull(opened)
            Assert.Equal(IO.Path.GetFileName(file), opened.Text)
            Assert.Equal(saved, chartString(opened))
            Return opened
        Finally
            IO.File.Delete(file)
        End Try
    End Function

    ''' <summary>
    ''' Answers the print dialog (a form of Mono's own, titled "Print") that the next step opens:
    ''' OK on the printer it offers. Mono's print to file ends the program: a dialog offering it is
    ''' closed, and no PDF comes.
    ''' </summary>
    Private Shared Sub AnswerPrintDialog()
        ProgramFixture.AnswerForm(Function(f) f.Modal AndAlso f.Text = "Print" AndAlso f.AcceptButton IsNot Nothing,
                                  Sub(f)
                                      If Offers(f, "Print to file") Then f.Close() Else f.AcceptButton.PerformClick()
                                  End Sub)
    End Sub

    ''' <summary>Whether a control inside c, at any depth, is an enabled one of that text.</summary>
    Private Shared Function Offers(ByVal c As Control, ByVal text As String) As Boolean
        Return c.Controls.Cast(Of Control).Any(Function(child) (child.Text.Replace("&", "") = text AndAlso child.Enabled) OrElse Offers(child, text))
    End Function

    ''' <summary>
    ''' Runs a print step and returns the PDF that the print queue (CUPS with its PDF printer, see
    ''' the README) writes for it into ~/PDF. Others print into the same folder, and a file is there,
    ''' empty, before the queue has written it: the step's own job is the first it added to the queue
    ''' (cups-pdf ends the file's name with the job's number), awaited until the queue completed it.
    ''' </summary>
    Private Shared Function PrintedPdf(ByVal print As Action) As String
        Assert.True(Drawing.Printing.PrinterSettings.InstalledPrinters.Count > 0, "no printer: cups and printer-driver-cups-pdf, with cupsd started")
        Dim folder As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim last As Integer = Jobs("all").DefaultIfEmpty(0).Max
        print()
        Dim job As Integer = Jobs("all").Where(Function(j) j > last).DefaultIfEmpty(0).Min
        For i As Integer = 1 To 300
            If Jobs("completed").Contains(job) Then Return IO.Directory.GetFiles(folder, "*-job_" & job & ".pdf").FirstOrDefault
            Application.DoEvents()
            Threading.Thread.Sleep(100)
        Next
        Return Nothing
    End Function

    ''' <summary>The numbers of the PDF printer's jobs that lpstat lists: "all" or "completed".</summary>
    Private Shared Function Jobs(ByVal which As String) As List(Of Integer)
        Dim lpstat As Process = Process.Start(New ProcessStartInfo("lpstat", "-W " & which & " -o PDF") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Return Text.RegularExpressions.Regex.Matches(lpstat.StandardOutput.ReadToEnd, "^PDF-(\d+) ", Text.RegularExpressions.RegexOptions.Multiline).Cast(Of Text.RegularExpressions.Match).Select(Function(m) CInt(m.Groups(1).Value)).ToList
    End Function

    <Fact>
    Public Sub ChartsPrintedAndPreviewed()
        P.Run(Sub()
                  ' A 2D and a 3D chart: preview, then print (a printed picture of the chart).
                  Dim chart2D As frmChart = VST.fMainForm.NewChart("", True)
                  VST.fMainForm.NewChart3D()
                  Dim chart3D As frmChart3D = DirectCast(VST.fMainForm.ActiveMdiChild, frmChart3D)
                  For Each click As Action(Of String) In {Sub(key As String) chart2D.tlbChildManager_ToolClick(chart2D.tlbChildManager, New ToolClickEventArgs(chart2D.tlbChildManager.Tools(key), Nothing)),
                                                          Sub(key As String) chart3D.tlbChildManager_ToolClick(chart3D.tlbChildManager, New ToolClickEventArgs(chart3D.tlbChildManager.Tools(key), Nothing))}
                      Dim msgs As Integer = VST.fMainForm.rtfMessages.TextLength
                      Dim page As Bitmap = Nothing
                      ProgramFixture.Answer(Of PrintPreviewDialog)(Sub(f)
                                                                       ' The page the preview shows, drawn again by the chart's own handlers.
                                                                       Dim c As New Drawing.Printing.PreviewPrintController
                                                                       f.Document.PrintController = c
                                                                       f.Document.Print()
                                                                       page = DirectCast(c.GetPreviewPageInfo()(0).Image, Bitmap)
                                                                       f.Close()
                                                                   End Sub)
                      click("mnuFilePreview")
                      ' A landscape page with the chart in its middle: as much white left of it as right.
                      Assert.True(page.Width > page.Height, page.Size.ToString)
                      Dim inked As List(Of Integer) = Enumerable.Range(0, page.Width).Where(Function(x) Enumerable.Range(0, page.Height \ 4).Any(Function(y) page.GetPixel(x, 4 * y).ToArgb <> Color.White.ToArgb)).ToList
                      Assert.True(inked.First > 0 AndAlso Math.Abs(inked.First + inked.Last + 1 - page.Width) <= 2, inked.First & ".." & inked.Last & " of " & page.Width)
                      Dim pdf As String = PrintedPdf(Sub()
                                                         AnswerPrintDialog()
                                                         click("mnuFilePrint")
                                                     End Sub)
                      Assert.NotNull(pdf)
                      Assert.True(New IO.FileInfo(pdf).Length > 1000)
                      Assert.Equal("", VST.fMainForm.rtfMessages.Text.Substring(msgs))
                  Next
                  chart2D.Close()
                  chart3D.Close()
              End Sub)
    End Sub


    <Fact>
    Public Sub DataBookPrintedAndPreviewed()
        P.Run(Sub()
                  ' A landscape book of 60 rows: more than one page.
                  Dim book As frmBook = NewBook(Enumerable.Range(1, 60).Select(Function(i) New Object() {i, 2 * i}).ToArray)
                  book.vspBook.ActiveSheet.PrintInfo.Orientation = FarPoint.Win.Spread.PrintOrientation.Landscape
                  book.vspBook.ActiveSheet.SetValue(0, 2, "abcdefgh")
                  ' A long text and a long number side by side (C2, D2), each wider than its column.
                  book.vspBook.ActiveSheet.SetValue(1, 2, "ijklmnopqrstuvw")
                  book.vspBook.ActiveSheet.SetValue(1, 3, 12346.678)
                  Dim click As Action(Of String) = Sub(key) book.tlbChildManager_ToolClick(book.tlbChildManager, New ToolClickEventArgs(book.tlbChildManager.Tools(key), Nothing))
                  Dim msgs As Integer = VST.fMainForm.rtfMessages.TextLength
                  Dim previewed As Boolean
                  ProgramFixture.Answer(Of PrintPreviewDialog)(Sub(f)
                                                                   previewed = f.Document IsNot Nothing
                                                                   f.Close()
                                                               End Sub)
                  click("mnuFilePreview")
                  Assert.True(previewed)
                  Dim pdf As String = PrintedPdf(Sub()
                                                     AnswerPrintDialog()
                                                     click("mnuFilePrint")
                                                 End Sub)
                  Assert.NotNull(pdf)
                  ' Every page landscape as the first: none turned (CUPS turned the pages after the first of a print Mono sent as "landscape").
                  Dim info As String = Process.Start(New ProcessStartInfo("pdfinfo", "-f 1 -l 9 """ & pdf & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}).StandardOutput.ReadToEnd
                  Assert.Matches("Pages:\s+[2-9]", info)
                  Assert.DoesNotMatch("rot:\s+90", info)
                  ' Every value is printed in its cell on its page (Mono placed text 100/72 further than the grid, the last rows of a page off the paper).
                  Dim words As String() = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}).StandardOutput.ReadToEnd.Split({" "c, vbLf(0)}, StringSplitOptions.RemoveEmptyEntries)
                  Assert.Empty(Enumerable.Range(1, 60).Where(Function(i) Not words.Contains((2 * i).ToString)))
                  ' A cell's text inside its column (from its header's left by a column's width), as the preview shows: Mono printed it at 4/3 of the book's font, past its cell.
                  Dim bbox As String = Process.Start(New ProcessStartInfo("pdftotext", "-bbox """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}).StandardOutput.ReadToEnd
                  Dim x As Func(Of String, Double()) = Function(word) Text.RegularExpressions.Regex.Match(bbox, "xMin=""([\d.]+)"" yMin=""[\d.]+"" xMax=""([\d.]+)"" yMax=""[\d.]+"">" & word & "<").Groups.Cast(Of Text.RegularExpressions.Group).Skip(1).Select(Function(g) Val(g.Value)).ToArray
                  Assert.True(x("abcdefgh")(1) < x("C")(0) + x("B")(0) - x("A")(0), bbox.Substring(0, 1200))
                  ' Each stays inside its cell, as the screen shows it (the text cut with "...", the number with fewer digits): the print drew both in full, the text past the C|D border, the number left of it.
                  Dim borderCD As Double = x("D")(0) - 1.5
                  Assert.True(x("ijklm[^<]*")(1) <= borderCD AndAlso x("12346[^<]*")(0) >= borderCD AndAlso x("12346[^<]*")(1) <= borderCD + x("B")(0) - x("A")(0), bbox.Substring(0, 2400))
                  Assert.Equal("", VST.fMainForm.rtfMessages.Text.Substring(msgs))
              End Sub)
    End Sub

    ''' <summary>A command of the main window's menu, through its own handler.</summary>

    Private Shared Sub MainCommand(ByVal key As String)
        GetType(frmMain).GetMethod("tlbManager_ToolClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(VST.fMainForm, {VST.fMainForm.tlbManager, New ToolClickEventArgs(VST.fMainForm.tlbManager.Tools(key), Nothing)})
    End Sub

    <Fact>
    Public Sub NewChartSavedClosedOpenedAgain()
        P.Run(Sub()
                  MainCommand("mnuFileNewDataChart")
                  Dim chart As frmChart = TryCast(VST.fMainForm.ActiveMdiChild, frmChart)
                  Assert.NotNull(chart)
                  chart.chtChart.Header.Text = "Round trip"
                  ' Format > Document: the property pane lists the summary, each series, header,
                  ' footer, legend and print setting, by name, and shows the first.
                  chart.tlbChildManager_ToolClick(chart.tlbChildManager, New ToolClickEventArgs(chart.tlbChildManager.Tools("mnuFormatDocument"), Nothing))
                  With VST.fMainForm.cboProperty
                      Dim series As C1.Win.C1Chart.ChartDataSeriesCollection = chart.chtChart.ChartGroups(0).ChartData.SeriesList
                      Dim texts As List(Of String) = .Items.Cast(Of Object).Select(Function(i) .GetItemText(i)).ToList
                      Assert.Equal(series.Count + 5, texts.Count)
                      Assert.Contains(series(0).Label & """", texts(1))
                      Assert.Same(chart.Summary, VST.fMainForm.PropertyGrid.SelectedObject)
                  End With

                  Dim opened As frmChart = SaveCloseOpen(chart)
                  Assert.Equal("Round trip", opened.chtChart.Header.Text)
                  opened.Close()
              End Sub)
    End Sub

    <Fact>
    Public Sub New3DChartSavedClosedOpenedAgain()
        P.Run(Sub()
                  MainCommand("mnuFileNewDataChart3D")
                  Dim chart As frmChart3D = TryCast(VST.fMainForm.ActiveMdiChild, frmChart3D)
                  Assert.NotNull(chart)
                  SaveCloseOpen(chart).Close()

              End Sub)
    End Sub

    <Fact>
    Public Sub BiplotPairSetAgainMakesOneChart()
        P.Run(Sub()
                  ' The user sets the pair 1 x 2, the plane the list offers already: PCA, SCA and MCA each
                  ' show one chart of it, not two.
                  Dim setPair As Action(Of ComboBox, Button) = Sub(cbo, cmd)
                                                                  cbo.Text = "1x2"
                                                                  Press(cmd)
                                                              End Sub
                  Dim book As frmBook = NewBook({New Object() {1, 2}, New Object() {2, 1}, New Object() {3, 4}, New Object() {4, 3}})
                  Dim before As Integer = Charts.Count
                  ProgramFixture.Answer(Of frmMultivariatePCA)(
                      Sub(f)
                          MoveAll(f.lstVariable, f.cmdVariableMain)
                          f.chkPlotRow.Checked = True
                          setPair(f.cboBiplot, f.cmdBiplotSet)
                          f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                          f.cmdOK.PerformClick()
                      End Sub)
                  Click(book, "mnuStatMultivariatePCA")
                  Assert.EndsWith(": 1 x 2", Assert.Single(Charts.Skip(before)).chtChart.Header.Text)
                  book = NewBook({New Object() {5, 1, 2}, New Object() {1, 5, 2}, New Object() {2, 2, 4}})
                  before = Charts.Count
                  ProgramFixture.Answer(Of frmMultivariateSCA)(
                      Sub(f)
                          f.exbData.Groups(1).Selected = True
                          MoveAll(f.lstVariable, f.cmdVariableMain)
                          Press(f.ddbPlotSym)
                          setPair(f.cboBiplot, f.cmdBiplotSet)
                          f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                          f.cmdOK.PerformClick()
                      End Sub)
                  Click(book, "mnuStatMultivariateSCA")
                  Assert.Single(Charts.Skip(before))
                  book = NewBook({New Object() {1, 1}, New Object() {1, 1}, New Object() {1, 2}, New Object() {2, 1}, New Object() {2, 2}, New Object() {2, 2}})
                  before = Charts.Count
                  ProgramFixture.Answer(Of frmMultivariateMCA)(
                      Sub(f)
                          MoveAll(f.lstVariable, f.cmdVariableMain)
                          f.chkPlotColumn.Checked = True
                          setPair(f.cboBiplot, f.cmdBiplotSet)
                          f.cboWindow.SelectedIndex = f.cboWindow.Items.Count - 1
                          f.cmdOK.PerformClick()
                      End Sub)
                  Click(book, "mnuStatMultivariateMCA")
                  Assert.Single(Charts.Skip(before))
              End Sub)
    End Sub

    <Fact>
    Public Sub ChartWizardScatterOfCAgainstA()
        P.Run(Sub()
                  ' Scatter, X = A (1, 2, 3), Y = C (10, 20, 40): the points lie at x = 1, 2, 3 on the axis
                  ' titled A and at y = 10, 20, 40.
                  Dim book As frmBook = NewBook({New Object() {1, 5, 10}, New Object() {2, 6, 20}, New Object() {3, 7, 40}})
                  Dim xTitle As String = Nothing, subtype As String = Nothing
                  ProgramFixture.Answer(Of frmChartWizard)(
                      Sub(f)
                          ' Chosen as the arrow keys do (no click): its first subtype is taken.
                          f.lvwChartType.Items.Cast(Of ListViewItem).First(Function(i) i.ImageIndex = 1).Selected = True
                          subtype = f.lblChartSubTypeLabel.Text
                          f.cmdNext.PerformClick()
                          f.cboXAxisXY.SelectedIndex = 0
                          f.cboYAxisXY.SelectedIndex = 2
                          xTitle = DirectCast(f.cboXAxisXY.SelectedItem, Variable).ColumnLabel
                          f.cmdFinish.PerformClick()
                      End Sub)
                  Click(book, "mnuChartWizard")
                  Dim chart As C1.Win.C1Chart.C1Chart = Charts.Last.chtChart
                  Assert.Equal("Markers only", subtype)
                  Assert.Equal(xTitle, chart.ChartArea.AxisX.Text)
                  With chart.ChartGroups(0).ChartData.SeriesList(0)
                      Assert.Equal(C1.Win.C1Chart.LinePatternEnum.None, .LineStyle.Pattern)
                      Assert.Equal({1.0, 2, 3}, Enumerable.Range(0, .X.Length).Select(Function(i) CDbl(.X(i))))
                      Assert.Equal({10.0, 20, 40}, Enumerable.Range(0, .Y.Length).Select(Function(i) CDbl(.Y(i))))
                  End With
              End Sub)
    End Sub

End Class
