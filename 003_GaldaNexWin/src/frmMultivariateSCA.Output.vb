' Turns a finished correspondence analysis into output for this form. PrintFactor builds
' fixed-width factor tables for rows and columns and appends them to the report box. setupChart
' styles a chart window, and setupData fills it with one factor plane. setupData plots the point
' groups stored in m_IPlot and m_JPlot. Those fields are set by ResolvePlotAsymRow or
' ResolvePlotSym, so one of these must run before setupData. Two handlers route F1 help to the
' form topic or the variable-list topic.
Option Strict Off
Option Explicit On 

Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinExplorerBar
Imports System.Windows.Forms
Imports System.Drawing
Imports System.IO
Partial Public Class frmMultivariateSCA
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Writes one table block per section: main rows, supplementary rows, main columns,
    ''' supplementary columns. Each section is printed only when its bit is set in iprint or jprint
    ''' and it holds at least one point. The text is built in a temporary file and pasted into rtf
    ''' in one step. Matrix(i)(j) is a cell count, iSum and jSum are row and column totals, and
    ''' iFactors(l)(i) is the coordinate of row i on factor l. Any exception is reported through
    ''' VST.SetMessage and the function returns False.
    ''' </summary>
    Private Function PrintFactor(ByVal rtf As RichTextBox, ByVal Param As STAT.MVAInfo, ByVal Matrix()() As Double, ByVal eValues() As Double, ByVal iFactors()() As Double, ByVal jFactors()() As Double, ByVal iSum() As Double, ByVal jSum() As Double) As Boolean

        Dim cr, css, sum, cnt, sump, qual, contr(), dot(), facc() As Double
        Dim prec As Integer
        Dim r, i, j, k, l, km, ir, ic, js, jps, jc, jr As Integer
        Dim ise(3) As Integer
        Dim hline, temp, heder As String
        Dim sflag(2), head(2) As String
        Dim outfl As StreamWriter
        Dim outs As StreamReader
        ' The path is obtained before Try so that Finally can delete the file on every exit.
        Dim path As String = System.IO.Path.GetTempFileName()
        Try
            outfl = New StreamWriter(path)
            ' js and jps count the main rows and columns; ir and jr count all of them.
            ' Supplementary rows therefore occupy indices js to ir-1, and supplementary columns
            ' jps to jr-1.
            r = Param.nf
            ir = Param.ni
            jr = Param.nj
            ic = Param.nis
            jc = Param.njs
            js = Param.nip
            jps = Param.njp
            sum = Param.sum
            prec = Param.hpv

            ReDim contr(r), dot(r), facc(r)
            ' Each factor adds a 16-character block to both the rule and the header, so the
            ' columns line up with the data lines. In a data line that block is 7+4+4 characters
            ' plus "|". The fixed prefix is 29 characters, matching 5+"|"+8+"|"+4+5+4+"|".
            hline = "—————*————————*—————————————*"
            heder = VST.mainres.GetString("multivariate.out.106")
            For k = 1 To r
                hline += "—————-—————————*"
                heder += k.ToString.PadLeft(5) + "#F COR CTR|"
            Next
            hline += ControlChars.NewLine
            heder += ControlChars.NewLine
            ' qual sums (n - r*c/N)^2 / (r*c) over main cells only, which is the chi-square
            ' statistic divided by N. For example, n=30, r=50, c=60 and N=200 give an expected 15
            ' and a term of 225/3000 = 0.075. Both passes use qual as the denominator for each
            ' point's share of inertia.
            For i = 0 To js - 1
                For j = 0 To jps - 1
                    qual += 1.0 / jSum(j) / iSum(i) * (Matrix(i)(j) - jSum(j) * iSum(i) / sum) * (Matrix(i)(j) - jSum(j) * iSum(i) / sum)
                Next
            Next
            ' ise holds the section bounds: k=1 covers indices ise(1) to ise(2)-1 (main) and k=2
            ' covers ise(2) to ise(3)-1 (supplementary).
            ise(1) = 0
            ise(2) = js
            ise(3) = ir
            sflag(1) = VST.mainres.GetString("multivariate.out.112") + heder
            sflag(2) = VST.mainres.GetString("multivariate.out.113") + heder
            head(1) = VST.mainres.GetString("multivariate.out.31")
            head(2) = VST.mainres.GetString("multivariate.out.32")
            For k = 1 To 2
                ' With Option Strict Off, k And iprint is a bitwise test turned into a Boolean. An
                ' iprint of 3 prints both sections, 1 prints only main rows and 2 prints only
                ' supplementary rows.
                If k And Param.iprint Then
                    km = 0
                    ' An empty range, such as no supplementary rows when nip equals ni, skips the
                    ' section completely, including its header.
                    If ise(k) <> ise(k + 1) Then
                        ' Chr(12) is a form feed, so each section starts on a new printed page.
                        temp += ControlChars.NewLine + Chr(12)
                        temp += head(k)
                        temp += ControlChars.NewLine + ControlChars.NewLine & hline & sflag(k) & hline
                        For i = ise(k) To ise(k + 1) - 1
                            css = 0
                            km += 1
                            For j = 0 To jps - 1
                                ' This is the squared chi-square distance of the row profile from
                                ' the column masses, weighted by sum/jSum(j). It uses main columns
                                ' only, even for a supplementary row.
                                css += (Matrix(i)(j) / iSum(i) - jSum(j) / sum) * (Matrix(i)(j) / iSum(i) - jSum(j) / sum) * sum / jSum(j)
                            Next
                            ' cnt is the row's inertia: its mass iSum(i)/sum times its squared
                            ' distance.
                            cnt = css * iSum(i) / sum
                            cr = 0
                            ' cr sums the squared cosines over the r retained factors. It
                            ' approaches 1 when those factors reproduce the row's position.
                            For l = 0 To r - 1
                                cr += iFactors(l)(i) * iFactors(l)(i) / css
                            Next
                            For l = 0 To r - 1
                                contr(l) = iFactors(l)(i) * iFactors(l)(i) / css
                                ' dot(l) is the row's contribution to axis l: its mass times its
                                ' squared coordinate, divided by the axis eigenvalue. facc adds
                                ' these up for the section total.
                                dot(l) = iSum(i) / sum * iFactors(l)(i) * iFactors(l)(i) / eValues(l)
                                facc(l) += dot(l)
                            Next
                            ' PadRight(8).Substring(0, 8) always yields exactly 8 characters:
                            ' short names are padded and longer ones are cut.
                            temp += (i + 1).ToString.PadLeft(5) & "|"c & Param.rnames(i).PadRight(8).Substring(0, 8) & "|"c
                            ' Values are printed in thousandths and CInt rounds to the nearest
                            ' integer. For example, iSum=20, sum=200, css=0.5 and qual=0.25 print
                            ' a mass of 100 and an inertia share of 200. With F=0.6 and eigenvalue
                            ' 0.09, COR is 0.36/0.5, printed as 720, and CTR is 0.1*0.36/0.09,
                            ' printed as 400.
                            temp += CInt(1000 * cr).ToString.PadLeft(4)
                            temp += CInt(1000 * iSum(i) / sum).ToString.PadLeft(5)
                            temp += CInt(1000 * cnt / qual).ToString.PadLeft(4) & "|"
                            For l = 0 To r - 1
                                temp += CInt(1000 * iFactors(l)(i)).ToString.PadLeft(7)
                                temp += CInt(1000 * contr(l)).ToString.PadLeft(4)
                                temp += CInt(1000.0 * dot(l)).ToString.PadLeft(4) & "|"
                            Next
                            temp += ControlChars.NewLine
                            sump += cnt
                            ' After every 50 lines the page is broken and the header repeated,
                            ' except after the section's last line. The buffer is flushed to the
                            ' file so the string does not grow without limit.
                            If km = 50 And i <> ise(k + 1) - 1 Then
                                temp += Chr(12) & ControlChars.NewLine
                                temp += hline & sflag(k) & hline
                                km = 0
                                outfl.WriteLine(temp)
                                temp = ""
                            End If
                        Next
                        ' The total line shows sum in a field prec wide, the section's share of
                        ' qual, and each factor's summed contribution.
                        temp += hline + "     |        |"
                        temp += CInt(sum).ToString.PadLeft(prec)
                        temp += CInt(1000 * sump / qual).ToString.PadLeft(7) + "|"
                        For l = 0 To r - 1
                            temp += CInt(1000 * facc(l)).ToString.PadLeft(15) + "|"
                            ' facc and sump are cleared after each total so the next section
                            ' starts from zero.
                            facc(l) = 0
                        Next
                        sump = 0
                        temp += ControlChars.NewLine + hline
                        outfl.WriteLine(temp)
                        temp = ""
                    End If
                End If
            Next k


            ' The column pass repeats the row pass with rows and columns swapped. Its bounds come
            ' from njp and nj, and jprint supplies its bits.
            sflag(1) = VST.mainres.GetString("multivariate.out.114") + heder
            sflag(2) = VST.mainres.GetString("multivariate.out.115") + heder
            ise(1) = 0
            ise(2) = jps
            ise(3) = jr
            head(1) = VST.mainres.GetString("multivariate.out.33")
            head(2) = VST.mainres.GetString("multivariate.out.34")
            For k = 1 To 2
                If k And Param.jprint Then
                    km = 0
                    If ise(k) <> ise(k + 1) Then
                        temp += ControlChars.NewLine + Chr(12)
                        temp += head(k)
                        temp += ControlChars.NewLine + ControlChars.NewLine & hline & sflag(k) & hline
                        For j = ise(k) To ise(k + 1) - 1
                            css = 0
                            km += 1
                            For i = 0 To js - 1
                                ' A column's distance runs over main rows only, weighted by
                                ' sum/iSum(i).
                                css += (Matrix(i)(j) / jSum(j) - iSum(i) / sum) * (Matrix(i)(j) / jSum(j) - iSum(i) / sum) * sum / iSum(i)
                            Next
                            cnt = css * jSum(j) / sum
                            cr = 0
                            For l = 0 To r - 1
                                cr += jFactors(l)(j) * jFactors(l)(j) / css
                            Next
                            For l = 0 To r - 1
                                contr(l) = jFactors(l)(j) * jFactors(l)(j) / css
                                dot(l) = jSum(j) / sum * jFactors(l)(j) * jFactors(l)(j) / eValues(l)
                                facc(l) += dot(l)
                            Next
                            ' A column line has the same layout as a row line, so it fits the same
                            ' rule and header.
                            temp += (j + 1).ToString.PadLeft(5) & "|"c
                            temp += Param.cnames(j).PadRight(8).Substring(0, 8)
                            temp += "|"c
                            temp += CInt(1000 * cr).ToString.PadLeft(4)
                            temp += CInt(1000 * jSum(j) / sum).ToString.PadLeft(5)
                            temp += CInt(1000 * cnt / qual).ToString.PadLeft(4) & "|"
                            For l = 0 To r - 1
                                temp += CInt(1000 * jFactors(l)(j)).ToString.PadLeft(7)
                                temp += CInt(1000 * contr(l)).ToString.PadLeft(4)
                                temp += CInt(1000.0 * dot(l)).ToString.PadLeft(4) & "|"
                            Next
                            temp += ControlChars.NewLine
                            sump += cnt
                            ' Column sections use the same 50-line paging as the row sections.
                            If km = 50 And j <> ise(k + 1) - 1 Then
                                temp += Chr(12) & ControlChars.NewLine
                                temp += hline & sflag(k) & hline
                                km = 0
                                outfl.WriteLine(temp)
                                temp = ""
                            End If
                        Next
                        temp += hline + "     |        |"
                        temp += CInt(sum).ToString.PadLeft(prec)
                        temp += CInt(1000 * sump / qual).ToString.PadLeft(7) + "|"
                        For l = 0 To r - 1
                            temp += CInt(1000 * facc(l)).ToString.PadLeft(15) + "|"
                            facc(l) = 0
                        Next
                        sump = 0
                        temp += ControlChars.NewLine + hline
                        outfl.WriteLine(temp)
                        temp = ""
                    End If
                End If
            Next k
            ' The writer must be closed before reading back, otherwise buffered text may be
            ' missing.
            outfl.Close()
            outs = New StreamReader(path)
            ' A space is appended and selected so that a selection can take the Courier New font.
            ' Replacing it with the file text gives the whole table a fixed-pitch font, which
            ' keeps the padded columns aligned.
            With rtf
                .SelectionStart = .TextLength
                .SelectedText = " "
                .SelectionStart = .TextLength - 1
                .SelectionLength = 2
                .SelectionFont = New System.Drawing.Font("Courier New", 9)
                .SelectedText = outs.ReadToEnd
            End With
            outs.Close()
            contr = Nothing
            dot = Nothing
            facc = Nothing

            Return True

        Catch e As Exception
            VST.SetMessage(e)
            Return False
        Finally
            ' Finally closes both streams and deletes the temporary file whether the function
            ' succeeded or failed.
            If outfl IsNot Nothing Then outfl.Close()
            If outs IsNot Nothing Then outs.Close()
            System.IO.File.Delete(path)
        End Try
    End Function


    ''' <summary>
    ''' Sets only the appearance of the chart, such as colours, borders, header font and a legend on
    ''' the east side. On an exception it disposes the chart form and returns False, so the caller
    ''' must not use fcht after a False result.
    ''' </summary>
    Private Function setupChart(ByVal fcht As frmChart) As Boolean
        With fcht.chtChart
            Try
                .Style.BackColor = Color.PaleTurquoise
                .Header.Style.BackColor = Color.Tan
                .Header.Style.Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.DoubleLine
                .Header.Style.Border.Thickness = 3
                .Header.Style.Font = New Font("Lucida console", 10, FontStyle.Bold)
                .Header.Style.HorizontalAlignment = C1.Win.C1Chart.AlignHorzEnum.Center
                .Footer.Visible = False
                .Legend.Style.BackColor = Color.PowderBlue
                .Legend.Style.HorizontalAlignment = C1.Win.C1Chart.AlignHorzEnum.Center
                .Legend.Style.Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.None
                .Legend.Compass = C1.Win.C1Chart.CompassEnum.East
                .Legend.Visible = True
                .ChartArea.Style.Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.Raised
                .ChartArea.Style.Border.Thickness = 2 
                .ChartArea.Style.BackColor = Color.PowderBlue 
                .ChartArea.PlotArea.Boxed = True
                Return True
            Catch e As Exception
                fcht.Dispose()
                VST.SetMessage(e)
                Return False
            End Try
        End With
    End Function

    ''' <summary>
    ''' Fills the chart with the factor map named by typemap: "a x b" (as STAT.SetBiplotAxis writes
    ''' it) plots axis a across and axis b up; an entry ending in a number k, like
    ''' "Biplot 1", is the plane k x k+1. Main rows, main columns, supplementary rows and
    ''' supplementary columns are drawn as ResolvePlotSym chose for this plot, in the order of the
    ''' label list. Points are in principal coordinates, except the columns of the asymmetric row
    ''' plot and the rows of the asymmetric column plot, which are in standard coordinates (divided
    ''' by the square root of the axis' eigenvalue in variance). A group whose labels are shown gets
    ''' one series per point, named after the point, so the legend names it; any other group is one
    ''' series named after the group. Returns False, with the chart disposed, when typemap names no
    ''' computed pair of axes; a pair beyond NF is noted in the report.
    ''' </summary>
    Private Function setupData(ByVal fcht As frmChart, ByVal rtf As RichTextBox, ByVal iFactors()() As Double, ByVal jFactors()() As Double, ByVal typemap As String, ByVal variance() As Double, ByVal asymRow As Boolean, ByVal asymCol As Boolean) As Boolean
        ' A map such as "2 x 3" splits on "x" into two numeric parts. A name with no "x", or whose
        ' parts are not numbers, falls through to the other branch.
        Dim axis() As String = typemap.ToLower.Split("x"c)
        Dim ax, ay, k, i, first, count As Integer
        If axis.Length = 2 AndAlso IsNumeric(axis(0)) AndAlso IsNumeric(axis(1)) Then
            ax = CInt(axis(0))
            ay = CInt(axis(1))
        Else
            ' The last word must be a number. For example, "Biplot 1" gives axes 1 and 2. A
            ' non-numeric last word disposes the chart without writing anything to the report.
            axis = typemap.Trim.Split(" "c)
            If Not IsNumeric(axis(axis.Length - 1)) Then
                fcht.Dispose()
                Return False
            End If
            ax = CInt(axis(axis.Length - 1))
            ay = ax + 1
        End If
        ' Both axes must be in 1 to nf. For example, with nf=2, "Biplot 2" asks for axis 3 and is
        ' rejected, as is "0 x 1".
        If ax < 1 OrElse ay < 1 OrElse ax > m_Info.nf OrElse ay > m_Info.nf Then
            With rtf
                .SelectionStart = .TextLength
                .SelectedText = vbCrLf & VST.mainres.GetString("multivariate.plot.factor") & " " & typemap & " : NF = " & m_Info.nf & vbCrLf
            End With
            fcht.Dispose()
            Return False
        End If
        ' shapes, colors and groups are indexed by k, in the order main rows, main columns,
        ' supplementary rows, supplementary columns.
        Dim shapes() As C1.Win.C1Chart.SymbolShapeEnum = {C1.Win.C1Chart.SymbolShapeEnum.Dot, C1.Win.C1Chart.SymbolShapeEnum.Tri, C1.Win.C1Chart.SymbolShapeEnum.Box, C1.Win.C1Chart.SymbolShapeEnum.Diamond}
        Dim colors() As Color = {Color.Blue, Color.Red, Color.DarkCyan, Color.DarkMagenta}
        Dim groups() As String = {"multivariate.plot.row.main", "multivariate.plot.column.main", "multivariate.plot.row.supp", "multivariate.plot.column.supp"}
        Dim plotted As Boolean
        Dim map()() As Double
        Dim names() As String
        Dim scaleX, scaleY As Double
        Dim serie As C1.Win.C1Chart.ChartDataSeries
        With fcht.chtChart
            Try
                ' When both asymmetric flags are set, the row title takes precedence.
                If asymRow Then
                    .Header.Text = ddbPlotAsymRow.Text
                ElseIf asymCol Then
                    .Header.Text = ddbPlotAsymColumn.Text
                Else
                    .Header.Text = ddbPlotSym.Text
                End If
                .Header.Text &= " : " & ax & " x " & ay
                .ChartGroups(0).ChartType = C1.Win.C1Chart.Chart2DTypeEnum.XYPlot
                ' A new chart holds sample series.
                .ChartGroups(0).ChartData.SeriesList.Clear()
                ' The second chart group is emptied too, so only the series added below are shown.
                .ChartGroups(1).ChartData.SeriesList.Clear()
                .ChartArea.AxisX.Text = ax & "#F"
                .ChartArea.AxisY.Text = ay & "#F"
                .ChartArea.AxisY2.Visible = False
                .ChartArea.AxisX.GridMajor.Visible = True
                .ChartArea.AxisY.GridMajor.Visible = True
                For k = 0 To 3
                    ' Rows are FiK from index 0 (main) and nip (supp); columns are FjK from 0 and njp.
                    Select Case k
                        Case 0
                            ' plotted reads the Main or Supp bit that ResolvePlotAsymRow or
                            ' ResolvePlotSym stored.
                            plotted = (m_IPlot And STAT.SelectPoint.Main) <> 0
                            first = 0
                            count = m_Info.nip
                        Case 1
                            plotted = (m_JPlot And STAT.SelectPoint.Main) <> 0
                            first = 0
                            count = m_Info.njp
                        Case 2
                            plotted = (m_IPlot And STAT.SelectPoint.Supp) <> 0
                            first = m_Info.nip
                            count = m_Info.nis
                        Case 3
                            plotted = (m_JPlot And STAT.SelectPoint.Supp) <> 0
                            first = m_Info.njp
                            count = m_Info.njs
                    End Select
                    ' Skipping here guarantees count is at least 1, so the arrays below always
                    ' have at least one element.
                    If Not plotted OrElse count = 0 Then Continue For
                    If k Mod 2 = 0 Then
                        map = iFactors
                        names = m_Info.rnames
                    Else
                        map = jFactors
                        names = m_Info.cnames
                    End If
                    scaleX = 1
                    scaleY = 1
                    ' Only the opposite set is rescaled. For example, a variance of 0.25 on the x
                    ' axis gives scaleX=0.5, so a coordinate of 0.3 is plotted at 0.6.
                    If (k Mod 2 = 0 AndAlso asymCol) OrElse (k Mod 2 = 1 AndAlso asymRow) Then
                        scaleX = Math.Sqrt(variance(ax - 1))
                        scaleY = Math.Sqrt(variance(ay - 1))
                    End If
                    Dim x(count - 1), y(count - 1) As Double
                    For i = 0 To count - 1
                        x(i) = map(ax - 1)(first + i) / scaleX
                        y(i) = map(ay - 1)(first + i) / scaleY
                    Next
                    ' The item for group k in m_ShowLabelCheckedListBox uses the same order as
                    ' groups. Per-point series leave the symbol colour unset, unlike the grouped
                    ' series.
                    If CBool(ddbPointLabel.Tag) AndAlso m_ShowLabelCheckedListBox.GetItemChecked(k) Then
                        For i = 0 To count - 1
                            serie = .ChartGroups(0).ChartData.SeriesList.AddNewSeries
                            serie.Label = names(first + i)
                            serie.X.CopyDataIn(New Double() {x(i)})
                            serie.Y.CopyDataIn(New Double() {y(i)})
                            serie.LineStyle.Pattern = C1.Win.C1Chart.LinePatternEnum.None
                            serie.SymbolStyle.Shape = shapes(k)
                            serie.SymbolStyle.Size = 6
                        Next
                    Else
                        ' A group without labels becomes a single series that uses its own shape
                        ' and colour.
                        serie = .ChartGroups(0).ChartData.SeriesList.AddNewSeries
                        serie.Label = VST.mainres.GetString(groups(k))
                        serie.X.CopyDataIn(x)
                        serie.Y.CopyDataIn(y)
                        serie.LineStyle.Pattern = C1.Win.C1Chart.LinePatternEnum.None
                        serie.SymbolStyle.Shape = shapes(k)
                        serie.SymbolStyle.Color = colors(k)
                        serie.SymbolStyle.Size = 6
                    End If
                Next
                Return True
            Catch e As Exception
                fcht.Dispose()
                VST.SetMessage(e)
                Return False
            End Try
        End With
    End Function

    ''' <summary>
    ''' Converts the four checks into m_IPlot and m_JPlot. Items 0 and 2 are main and supplementary
    ''' rows, and items 1 and 3 are main and supplementary columns, matching the k order in
    ''' setupData. It returns False when nothing is checked, leaving nothing to plot.
    ''' </summary>
    Private Function ResolvePlotAsymRow() As Boolean
        With m_PlotAsymRowCheckedListBox
            If .GetItemChecked(0) AndAlso .GetItemChecked(2) Then
                m_IPlot = STAT.SelectPoint.All
            ElseIf .GetItemChecked(0) Then
                m_IPlot = STAT.SelectPoint.Main
            ElseIf .GetItemChecked(2) Then
                m_IPlot = STAT.SelectPoint.Supp
            Else
                m_IPlot = STAT.SelectPoint.None
            End If

            If .GetItemChecked(1) AndAlso .GetItemChecked(3) Then
                m_JPlot = STAT.SelectPoint.All
            ElseIf .GetItemChecked(1) Then
                m_JPlot = STAT.SelectPoint.Main
            ElseIf .GetItemChecked(3) Then
                m_JPlot = STAT.SelectPoint.Supp
            Else
                m_JPlot = STAT.SelectPoint.None
            End If
        End With
        Return Not (m_IPlot = STAT.SelectPoint.None AndAlso m_JPlot = STAT.SelectPoint.None)
    End Function

    ''' <summary>
    ''' Same mapping as ResolvePlotAsymRow, applied to the list passed in.
    ''' </summary>
    Private Function ResolvePlotSym(ByVal lstCheckedListBox As CheckedListBox) As Boolean
        With lstCheckedListBox
            If .GetItemChecked(0) AndAlso .GetItemChecked(2) Then
                m_IPlot = STAT.SelectPoint.All
            ElseIf .GetItemChecked(0) Then
                m_IPlot = STAT.SelectPoint.Main
            ElseIf .GetItemChecked(2) Then
                m_IPlot = STAT.SelectPoint.Supp
            Else
                m_IPlot = STAT.SelectPoint.None
            End If

            If .GetItemChecked(1) AndAlso .GetItemChecked(3) Then
                m_JPlot = STAT.SelectPoint.All
            ElseIf .GetItemChecked(1) Then
                m_JPlot = STAT.SelectPoint.Main
            ElseIf .GetItemChecked(3) Then
                m_JPlot = STAT.SelectPoint.Supp
            Else
                m_JPlot = STAT.SelectPoint.None
            End If
        End With
        Return Not (m_IPlot = STAT.SelectPoint.None AndAlso m_JPlot = STAT.SelectPoint.None)
    End Function
    ''' <summary>
    ''' Marking the event handled stops the default handling and shows the form's general help
    ''' topic.
    ''' </summary>
    Private Sub frm_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub

    ''' <summary>
    ''' Setting Handled here keeps the event from reaching the form, so only the variable-selection
    ''' topic opens.
    ''' </summary>
    Private Sub lstVariable_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles lstVariable.HelpRequested
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, Me.m_HelpTopicSelectVariable)
    End Sub

End Class
