Imports GaldaNex.Win
Imports Infragistics.Win.UltraWinToolbars

''' <summary>
''' Summary statistics, t tests and one-way ANOVA from the data book's Statistics menu, as a user
''' runs them; the report's numbers checked against values computed by hand.
''' </summary>
<Collection("Program")>
Public Class StatSummaryTests
    Private ReadOnly P As ProgramFixture

    Public Sub New(ByVal fixture As ProgramFixture)
        P = fixture
    End Sub

    ''' <summary>
    ''' A new data book holding the columns (named as given), the command run with the dialog
    ''' filled by Fill (which clicks OK); returns the report shown and the charts shown.
    ''' </summary>
    Private Function RunJob(Of T As Form)(ByVal Key As String, ByVal Names() As String, ByVal Columns()() As Object, ByVal Fill As Action(Of T), Optional ByRef Charts As List(Of frmChart) = Nothing) As String
        Dim text As String = Nothing, shown As New List(Of frmChart)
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
                  Assert.Equal("", VST.fMainForm.rtfMessages.Text.Substring(messages))
                  Dim rpt As frmReport = Assert.IsType(Of frmReport)(VST.fMainForm.ActiveMdiChild)
                  text = rpt.rtfReport.Text
                  For Each f As Form In VST.fMainForm.MdiChildren
                      If TypeOf f Is frmChart AndAlso Not before.Contains(f) Then shown.Add(CType(f, frmChart))
                  Next
                  For Each f As frmChart In shown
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
        Charts = shown
        Return text
    End Function

    ''' <summary>Selects the named items of the source list and clicks the move button.</summary>
    Private Shared Sub Pick(ByVal Source As ListBox, ByVal Move As Button, ByVal ParamArray Names() As String)
        Source.Focus()
        Source.ClearSelected()
        For i As Integer = 0 To Source.Items.Count - 1
            If Array.IndexOf(Names, Source.GetItemText(Source.Items(i)).Trim) >= 0 Then Source.SetSelected(i, True)
        Next
        Move.PerformClick()
    End Sub

    ''' <summary>The number that follows Label on its line of the report.</summary>
    Private Shared Function Value(ByVal Report As String, ByVal Label As String, Optional ByVal Index As Integer = 0) As Double
        For Each line As String In Report.Split(CChar(vbLf))
            Dim at As Integer = line.IndexOf(Label)
            If at >= 0 Then
                Dim parts() As String = line.Substring(at + Label.Length).Split(New Char() {CChar(vbTab), " "c, CChar(vbCr)}, StringSplitOptions.RemoveEmptyEntries)
                Return Double.Parse(parts(Index), Globalization.CultureInfo.InvariantCulture)
            End If
        Next
        Throw New Xunit.Sdk.XunitException("no line " & Label & " in" & vbCrLf & Report)
    End Function

    Private Shared ReadOnly Data() As Object = {2, 4, 4, 4, 5, 5, 7, 9}

    <Fact>
    Public Sub DescriptiveStatistics()
        ' 2,4,4,4,5,5,7,9: n 8, mean 5, s² = 32/7 = 4.5714, s = 2.1381; 95% CI 5 ± t(7) s/√8.
        Dim charts As List(Of frmChart) = Nothing
        Dim rpt As String = RunJob(Of frmSummaryDesc)("mnuStatSummaryDesc", {"X"}, {Data},
            Sub(f)
                Pick(f.lstVariable, f.cmdInsertData, "X")
                f.cboDigitsAfterDecimal.SelectedIndex = 5
                For i As Integer = 0 To f.lstStatistic.Items.Count - 1
                    Select Case CType(f.lstStatistic.Items(i), Statistic).Name
                        Case STAT.CommonStatistic.N, STAT.CommonStatistic.MEAN, STAT.CommonStatistic.STDDEV, STAT.CommonStatistic.VAR, STAT.CommonStatistic.MEDIAN
                            f.lstStatistic.SetItemChecked(i, True)
                        Case Else
                            f.lstStatistic.SetItemChecked(i, False)
                    End Select
                Next
                f.chkErrorBar.Checked = True
                f.cmdOK.PerformClick()
            End Sub, charts)
        Assert.Equal(8, Value(rpt, "Count"))
        Assert.Equal(5.0, Value(rpt, "Mean"))
        Assert.Equal(2.1381, Value(rpt, "Standard deviation"))
        Assert.Equal(4.5714, Value(rpt, "Variance"))
        Assert.Equal(4.5, Value(rpt, "Median"))
        ' The error bar is the 95% interval: t(0.975; 7) = 2.364624 (table) gives 5 ± 1.78749.
        Dim bar As C1.Win.C1Chart.ChartDataSeries = Assert.Single(charts).chtChart.ChartGroups(0).ChartData.SeriesList(0)
        Assert.Equal(5 - 1.78749, CDbl(bar.Y(0)), 4)
        Assert.Equal(5 + 1.78749, CDbl(bar.Y1(0)), 4)
    End Sub
End Class
