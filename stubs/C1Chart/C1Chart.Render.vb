' Stands in for ComponentOne C1Chart's drawing: a plain GDI+ picture of the model - header,
' footer, legend, chart area with axes, value labels and grid lines, and the groups drawn as
' lines and symbols (XYPlot), bars, areas, bubbles, hi-lo / open-close / candle marks, pies,
' radar and polar plots. Not the maker's renderer: no 3D projection, only a shadow for Use3D.
Imports System.Drawing.Drawing2D

Namespace C1.Win.C1Chart

    Partial Public Class C1Chart

        ' Scale of the cartesian plot being drawn.
        Private m_Plot As RectangleF
        Private m_X0, m_X1, m_Y0, m_Y1 As Double
        Private m_Inv As Boolean

        ''' <summary>Draws the whole chart into bounds.</summary>
        Friend Sub Draw(ByVal g As Graphics, ByVal bounds As Rectangle)
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim r As RectangleF = PaintBox(g, bounds, m_Style)
            If m_Header.Visible AndAlso Not String.IsNullOrEmpty(m_Header.Text) Then
                Dim h As Single = TitleHeight(g, m_Header, r.Width)
                DrawTitle(g, New RectangleF(r.X, r.Y, r.Width, h), m_Header)
                r.Y += h
                r.Height -= h
            End If
            If m_Footer.Visible AndAlso Not String.IsNullOrEmpty(m_Footer.Text) Then
                Dim h As Single = TitleHeight(g, m_Footer, r.Width)
                r.Height -= h
                DrawTitle(g, New RectangleF(r.X, r.Bottom, r.Width, h), m_Footer)
            End If
            If m_Legend.Visible Then r = DrawLegend(g, r)
            r.Inflate(-4, -4)
            If r.Width < 30 OrElse r.Height < 30 Then Return
            r = PaintBox(g, r, m_ChartArea.Style)
            Select Case m_ChartGroups.Group0.ChartType
                Case Chart2DTypeEnum.Pie
                    DrawPies(g, r)
                Case Chart2DTypeEnum.Radar, Chart2DTypeEnum.Polar
                    DrawRadial(g, r)
                Case Else
                    DrawCartesian(g, r)
            End Select
        End Sub

#Region "Boxes, titles, legend"

        Private Function FontOf(ByVal st As Style) As Font
            If st.Font Is Nothing Then Return Font
            Return st.Font
        End Function

        ''' <summary>Fills a box with the style's back colour, draws its border, returns the inside.</summary>
        Private Function PaintBox(ByVal g As Graphics, ByVal r As RectangleF, ByVal st As Style) As RectangleF
            Dim bs As BorderStyleEnum = st.Border.BorderStyle
            Dim t As Single = Math.Max(1, st.Border.Thickness)
            Dim box As RectangleF = r
            If bs = BorderStyleEnum.Shadow Then
                box = New RectangleF(r.X, r.Y, r.Width - t - 1, r.Height - t - 1)
                Using b As New SolidBrush(Color.FromArgb(110, Color.Black))
                    g.FillRectangle(b, box.X + t + 1, box.Y + t + 1, box.Width, box.Height)
                End Using
            End If
            If st.BackColor.A > 0 Then
                Using b As New SolidBrush(st.BackColor)
                    g.FillRectangle(b, box)
                End Using
            End If
            Select Case bs
                Case BorderStyleEnum.None, BorderStyleEnum.NoBorder
                    Return box
                Case BorderStyleEnum.Raised, BorderStyleEnum.Inset, BorderStyleEnum.Groove, BorderStyleEnum.Fillet
                    Dim lite As Color = If(bs = BorderStyleEnum.Inset, Color.Gray, Color.White)
                    Dim dark As Color = If(bs = BorderStyleEnum.Inset, Color.White, Color.Gray)
                    Using pl As New Pen(lite, t), pd As New Pen(dark, t)
                        Dim a As Single = t / 2
                        g.DrawLine(pl, box.Left + a, box.Top + a, box.Right - a, box.Top + a)
                        g.DrawLine(pl, box.Left + a, box.Top + a, box.Left + a, box.Bottom - a)
                        g.DrawLine(pd, box.Right - a, box.Top + a, box.Right - a, box.Bottom - a)
                        g.DrawLine(pd, box.Left + a, box.Bottom - a, box.Right - a, box.Bottom - a)
                    End Using
                Case BorderStyleEnum.Double, BorderStyleEnum.DoubleLine
                    Using p As New Pen(st.Border.Color)
                        g.DrawRectangle(p, box.X, box.Y, box.Width - 1, box.Height - 1)
                        g.DrawRectangle(p, box.X + t + 1, box.Y + t + 1, box.Width - 2 * t - 3, box.Height - 2 * t - 3)
                    End Using
                    t = 2 * t + 1
                Case Else
                    If bs = BorderStyleEnum.Thin OrElse bs = BorderStyleEnum.ThinLine Then t = 1
                    Using p As New Pen(st.Border.Color, t)
                        If bs = BorderStyleEnum.Dash Then p.DashStyle = DashStyle.Dash
                        If bs = BorderStyleEnum.Dot Then p.DashStyle = DashStyle.Dot
                        g.DrawRectangle(p, box.X + t / 2, box.Y + t / 2, box.Width - t, box.Height - t)
                    End Using
            End Select
            Return RectangleF.Inflate(box, -t - 1, -t - 1)
        End Function

        Private Function TitleHeight(ByVal g As Graphics, ByVal t As Title, ByVal w As Single) As Single
            Return g.MeasureString(t.Text, FontOf(t.Style), CInt(Math.Max(20, w - 16))).Height + 10 + 2 * t.Style.Border.Thickness
        End Function

        Private Sub DrawTitle(ByVal g As Graphics, ByVal r As RectangleF, ByVal t As Title)
            Dim f As Font = FontOf(t.Style)
            Dim sz As SizeF = g.MeasureString(t.Text, f, CInt(Math.Max(20, r.Width - 16)))
            Dim w As Single = Math.Min(r.Width - 4, sz.Width + 12 + 2 * t.Style.Border.Thickness)
            Dim x As Single = r.X + (r.Width - w) / 2
            If t.Style.HorizontalAlignment = AlignHorzEnum.Near Then x = r.X + 2
            If t.Style.HorizontalAlignment = AlignHorzEnum.Far Then x = r.Right - w - 2
            Dim box As New RectangleF(x, r.Y + 2, w, r.Height - 4)
            PaintBox(g, box, t.Style)
            Using b As New SolidBrush(t.Style.ForeColor), sf As New StringFormat()
                sf.Alignment = StringAlignment.Center
                sf.LineAlignment = StringAlignment.Center
                g.DrawString(t.Text, f, b, box, sf)
            End Using
        End Sub

        Private Function LegendEntries() As List(Of KeyValuePair(Of ChartGroup, ChartDataSeries))
            Dim l As New List(Of KeyValuePair(Of ChartGroup, ChartDataSeries))
            For gi As Integer = 0 To 1
                For Each s As ChartDataSeries In m_ChartGroups(gi).ChartData.SeriesList
                    l.Add(New KeyValuePair(Of ChartGroup, ChartDataSeries)(m_ChartGroups(gi), s))
                Next
            Next
            Return l
        End Function

        ''' <summary>Draws the legend on its compass side and returns what is left of r.</summary>
        Private Function DrawLegend(ByVal g As Graphics, ByVal r As RectangleF) As RectangleF
            Dim entries As List(Of KeyValuePair(Of ChartGroup, ChartDataSeries)) = LegendEntries()
            Dim hasTitle As Boolean = Not String.IsNullOrEmpty(m_Legend.Text)
            If entries.Count = 0 AndAlso Not hasTitle Then Return r
            Dim f As Font = FontOf(m_Legend.Style)
            Dim lh As Single = f.GetHeight(g) + 4
            Const sw As Single = 24
            Dim itemW As Single = 20
            For Each kv As KeyValuePair(Of ChartGroup, ChartDataSeries) In entries
                itemW = Math.Max(itemW, g.MeasureString(kv.Value.Label, f).Width + sw + 10)
            Next
            Dim titleW As Single = If(hasTitle, g.MeasureString(m_Legend.Text, f).Width + 8, 0)
            Dim titleH As Single = If(hasTitle, lh, 0)
            Dim horizontal As Boolean = m_Legend.Compass = CompassEnum.North OrElse m_Legend.Compass = CompassEnum.South
            Dim perRow As Integer = 1
            If horizontal Then perRow = CInt(Math.Max(1, Math.Min(Math.Max(1, entries.Count), Math.Floor((r.Width - 16) / itemW))))
            Dim rows As Integer = CInt(Math.Ceiling(entries.Count / perRow))
            Dim bt As Single = 2 * m_Legend.Style.Border.Thickness + 4
            Dim w As Single = Math.Max(perRow * itemW, titleW) + 8 + bt
            Dim h As Single = titleH + rows * lh + 8 + bt
            Dim box As RectangleF
            Select Case m_Legend.Compass
                Case CompassEnum.West
                    box = New RectangleF(r.X + 4, r.Y + (r.Height - h) / 2, w, h)
                    r.X += w + 8
                    r.Width -= w + 8
                Case CompassEnum.North
                    box = New RectangleF(r.X + (r.Width - w) / 2, r.Y + 4, w, h)
                    r.Y += h + 8
                    r.Height -= h + 8
                Case CompassEnum.South
                    box = New RectangleF(r.X + (r.Width - w) / 2, r.Bottom - h - 4, w, h)
                    r.Height -= h + 8
                Case Else
                    box = New RectangleF(r.Right - w - 4, r.Y + (r.Height - h) / 2, w, h)
                    r.Width -= w + 8
            End Select
            Dim inner As RectangleF = PaintBox(g, box, m_Legend.Style)
            Using b As New SolidBrush(m_Legend.Style.ForeColor)
                If hasTitle Then
                    g.DrawString(m_Legend.Text, f, b, inner.X + (inner.Width - titleW) / 2 + 4, inner.Y + 2)
                End If
                For k As Integer = 0 To entries.Count - 1
                    Dim x As Single = inner.X + 4 + (k Mod perRow) * itemW
                    Dim y As Single = inner.Y + 2 + titleH + (k \ perRow) * lh
                    DrawSwatch(g, entries(k).Key, entries(k).Value, New RectangleF(x, y, sw, lh))
                    g.DrawString(entries(k).Value.Label, f, b, x + sw + 4, y + 2)
                Next
            End Using
            Return r
        End Function

        Private Sub DrawSwatch(ByVal g As Graphics, ByVal grp As ChartGroup, ByVal s As ChartDataSeries, ByVal r As RectangleF)
            Select Case grp.ChartType
                Case Chart2DTypeEnum.Bar, Chart2DTypeEnum.Area, Chart2DTypeEnum.Pie, Chart2DTypeEnum.Candle
                    Using b As New SolidBrush(s.LineStyle.Color)
                        g.FillRectangle(b, r.X + 3, r.Y + 4, r.Width - 6, r.Height - 8)
                    End Using
                Case Else
                    Dim c As New PointF(r.X + r.Width / 2, r.Y + r.Height / 2)
                    If s.LineStyle.Pattern <> LinePatternEnum.None Then
                        Using p As Pen = MakePen(s.LineStyle)
                            g.DrawLine(p, r.X + 1, c.Y, r.Right - 1, c.Y)
                        End Using
                    End If
                    DrawSymbol(g, s.SymbolStyle, c, Math.Min(s.SymbolStyle.Size, CInt(r.Height) - 2))
            End Select
        End Sub

#End Region

#Region "Helpers"

        Private Shared Function MakePen(ByVal ls As ChartLineStyle) As Pen
            Dim p As New Pen(ls.Color, Math.Max(1, ls.Thickness))
            Select Case ls.Pattern
                Case LinePatternEnum.Dash
                    p.DashStyle = DashStyle.Dash
                Case LinePatternEnum.Dot
                    p.DashStyle = DashStyle.Dot
                Case LinePatternEnum.DashDot
                    p.DashStyle = DashStyle.DashDot
            End Select
            Return p
        End Function

        Private Sub DrawSymbol(ByVal g As Graphics, ByVal st As ChartSymbolStyle, ByVal p As PointF, Optional ByVal size As Integer = -1)
            If st.Shape = SymbolShapeEnum.None Then Return
            Dim s As Single = Math.Max(2, If(size < 0, st.Size, size))
            Dim h As Single = s / 2
            Using b As New SolidBrush(st.Color), pen As New Pen(st.Color, 1.5F)
                Select Case st.Shape
                    Case SymbolShapeEnum.Dot
                        g.FillEllipse(b, p.X - h, p.Y - h, s, s)
                    Case SymbolShapeEnum.Circle
                        g.DrawEllipse(pen, p.X - h, p.Y - h, s, s)
                    Case SymbolShapeEnum.Box
                        g.FillRectangle(b, p.X - h, p.Y - h, s, s)
                    Case SymbolShapeEnum.Tri
                        g.FillPolygon(b, New PointF() {New PointF(p.X, p.Y - h), New PointF(p.X + h, p.Y + h), New PointF(p.X - h, p.Y + h)})
                    Case SymbolShapeEnum.DownTriangle
                        g.FillPolygon(b, New PointF() {New PointF(p.X - h, p.Y - h), New PointF(p.X + h, p.Y - h), New PointF(p.X, p.Y + h)})
                    Case SymbolShapeEnum.Diamond
                        g.FillPolygon(b, New PointF() {New PointF(p.X, p.Y - h), New PointF(p.X + h, p.Y), New PointF(p.X, p.Y + h), New PointF(p.X - h, p.Y)})
                    Case SymbolShapeEnum.Star, SymbolShapeEnum.Cross
                        g.DrawLine(pen, p.X - h, p.Y - h, p.X + h, p.Y + h)
                        g.DrawLine(pen, p.X - h, p.Y + h, p.X + h, p.Y - h)
                        If st.Shape = SymbolShapeEnum.Star Then g.DrawLine(pen, p.X, p.Y - h, p.X, p.Y + h)
                    Case SymbolShapeEnum.Dash
                        ' Drawn across the value axis.
                        pen.Width = 2
                        If m_Inv Then g.DrawLine(pen, p.X, p.Y - h, p.X, p.Y + h) Else g.DrawLine(pen, p.X - h, p.Y, p.X + h, p.Y)
                    Case Else
                        g.DrawEllipse(pen, p.X - h, p.Y - h, s, s)
                        g.DrawLine(pen, p.X - h, p.Y, p.X + h, p.Y)
                        g.DrawLine(pen, p.X, p.Y - h, p.X, p.Y + h)
                End Select
            End Using
        End Sub

        Private Shared Function NiceStep(ByVal range As Double) As Double
            If Not range > 0 OrElse Double.IsInfinity(range) Then Return 1
            Dim raw As Double = range / 5
            Dim mag As Double = Math.Pow(10, Math.Floor(Math.Log10(raw)))
            Dim n As Double = raw / mag
            Return If(n < 1.5, 1, If(n < 3, 2, If(n < 7, 5, 10))) * mag
        End Function

        Private Shared Function FormatNum(ByVal v As Double, ByVal stp As Double) As String
            If Math.Abs(v) < stp * 0.000001 Then v = 0
            Return v.ToString("G6")
        End Function

        ''' <summary>The smallest gap between distinct X values of the cartesian groups (1 when none).</summary>
        Private Function MinSpacing() As Double
            Dim xs As New List(Of Double)
            For gi As Integer = 0 To 1
                For Each s As ChartDataSeries In m_ChartGroups(gi).ChartData.SeriesList
                    For i As Integer = 0 To s.Length - 1
                        If Not Double.IsNaN(s.XAt(i)) Then xs.Add(s.XAt(i))
                    Next
                Next
            Next
            xs.Sort()
            Dim d As Double = Double.MaxValue
            For i As Integer = 1 To xs.Count - 1
                If xs(i) - xs(i - 1) > 0 Then d = Math.Min(d, xs(i) - xs(i - 1))
            Next
            Return If(d = Double.MaxValue, 1, d)
        End Function

        ''' <summary>Y of a point, summed over the earlier series when the group is stacked.</summary>
        Private Shared Function StackY(ByVal grp As ChartGroup, ByVal si As Integer, ByVal i As Integer) As Double
            Dim list As ChartDataSeriesCollection = grp.ChartData.SeriesList
            If si < 0 Then Return 0
            If Not grp.Stacked OrElse grp.ChartType = Chart2DTypeEnum.Bubble OrElse grp.ChartType >= Chart2DTypeEnum.HiLo Then Return list(si).Y.Value(i)
            Dim sum As Double = 0
            For k As Integer = 0 To si
                Dim v As Double = list(k).Y.Value(i)
                If Not Double.IsNaN(v) Then sum += v
            Next
            Return sum
        End Function

        ''' <summary>The Y values a point of this chart type shows.</summary>
        Private Shared Function PointValues(ByVal grp As ChartGroup, ByVal si As Integer, ByVal i As Integer) As Double()
            Dim s As ChartDataSeries = grp.ChartData.SeriesList(si)
            Select Case grp.ChartType
                Case Chart2DTypeEnum.HiLo
                    Return New Double() {s.Y.Value(i), s.Y1.Value(i)}
                Case Chart2DTypeEnum.HiLoOpenClose, Chart2DTypeEnum.Candle
                    Return New Double() {s.Y.Value(i), s.Y1.Value(i), s.Y2.Value(i), s.Y3.Value(i)}
                Case Else
                    Return New Double() {StackY(grp, si, i)}
            End Select
        End Function

        ''' <summary>
        ''' The mapping is always linear and runs in the normal direction. An axis that C1Chart
        ''' would draw logarithmic or reversed still comes out linear and unreversed in this stub.
        ''' </summary>
        Private Function Px(ByVal x As Double, ByVal y As Double) As PointF
            Dim fx As Single = CSng((x - m_X0) / (m_X1 - m_X0))
            Dim fy As Single = CSng((y - m_Y0) / (m_Y1 - m_Y0))
            If m_Inv Then Return New PointF(m_Plot.Left + fy * m_Plot.Width, m_Plot.Bottom - fx * m_Plot.Height)
            Return New PointF(m_Plot.Left + fx * m_Plot.Width, m_Plot.Bottom - fy * m_Plot.Height)
        End Function

        ''' <summary>A point moved d pixels towards smaller X (left, or down when inverted).</summary>
        Private Function Across(ByVal p As PointF, ByVal d As Single) As PointF
            If m_Inv Then Return New PointF(p.X, p.Y + d)
            Return New PointF(p.X - d, p.Y)
        End Function

        Private Shared Function RectOf(ByVal a As PointF, ByVal b As PointF) As RectangleF
            Return RectangleF.FromLTRB(Math.Min(a.X, b.X), Math.Min(a.Y, b.Y), Math.Max(a.X, b.X), Math.Max(a.Y, b.Y))
        End Function

        Private Shared Function Usable(ByVal ParamArray v() As Double) As Boolean
            For Each d As Double In v
                If Double.IsNaN(d) OrElse Double.IsInfinity(d) Then Return False
            Next
            Return True
        End Function

        Private Function LabelFor(ByVal x As Double) As String
            For Each vl As ValueLabel In m_ChartArea.AxisX.ValueLabels
                If Math.Abs(vl.NumericValue - x) < 0.000001 Then Return vl.Text
            Next
            Return x.ToString("G6")
        End Function

#End Region

#Region "Cartesian plot"

        Private Sub DrawCartesian(ByVal g As Graphics, ByVal area As RectangleF)
            Dim ax As Axis = m_ChartArea.AxisX
            Dim ay As Axis = m_ChartArea.AxisY
            Dim ay2 As Axis = m_ChartArea.AxisY2
            m_Inv = m_ChartArea.Inverted
            Dim xmin As Double = Double.MaxValue, xmax As Double = Double.MinValue
            Dim ymin As Double = Double.MaxValue, ymax As Double = Double.MinValue
            Dim pad, zero As Boolean
            For gi As Integer = 0 To 1
                Dim grp As ChartGroup = m_ChartGroups(gi)
                Dim list As ChartDataSeriesCollection = grp.ChartData.SeriesList
                If list.Count = 0 OrElse grp.ChartType = Chart2DTypeEnum.Pie OrElse grp.ChartType = Chart2DTypeEnum.Radar OrElse grp.ChartType = Chart2DTypeEnum.Polar Then Continue For
                Select Case grp.ChartType
                    Case Chart2DTypeEnum.Bar
                        pad = True
                        zero = True
                    Case Chart2DTypeEnum.Area
                        zero = True
                    Case Chart2DTypeEnum.HiLo, Chart2DTypeEnum.HiLoOpenClose, Chart2DTypeEnum.Candle, Chart2DTypeEnum.Bubble
                        pad = True
                End Select
                For si As Integer = 0 To list.Count - 1
                    For i As Integer = 0 To list(si).Length - 1
                        Dim x As Double = list(si).XAt(i)
                        If Double.IsNaN(x) Then Continue For
                        xmin = Math.Min(xmin, x)
                        xmax = Math.Max(xmax, x)
                        For Each y As Double In PointValues(grp, si, i)
                            If Not Usable(y) Then Continue For
                            ymin = Math.Min(ymin, y)
                            ymax = Math.Max(ymax, y)
                        Next
                    Next
                Next
            Next
            If ax.AnnoMethod = AnnotationMethodEnum.ValueLabels Then
                For Each vl As ValueLabel In ax.ValueLabels
                    xmin = Math.Min(xmin, vl.NumericValue)
                    xmax = Math.Max(xmax, vl.NumericValue)
                Next
            End If
            If xmin > xmax Then
                xmin = 0
                xmax = 1
            End If
            If ymin > ymax Then
                ymin = 0
                ymax = 1
            End If
            If zero Then
                ymin = Math.Min(ymin, 0)
                ymax = Math.Max(ymax, 0)
            End If
            Dim dx As Double = MinSpacing()
            If pad Then
                xmin -= dx / 2
                xmax += dx / 2
            End If
            If xmax = xmin Then
                xmin -= 1
                xmax += 1
            End If
            If ymax = ymin Then
                ymin -= 1
                ymax += 1
            End If
            Dim ystep As Double = NiceStep(ymax - ymin)
            m_Y0 = If(ay.AutoMin, Math.Floor(ymin / ystep) * ystep, ay.Min)
            m_Y1 = If(ay.AutoMax, Math.Ceiling(ymax / ystep) * ystep, ay.Max)
            If Not pad AndAlso ax.AnnoMethod = AnnotationMethodEnum.Values Then
                Dim xs As Double = NiceStep(xmax - xmin)
                xmin = Math.Floor(xmin / xs) * xs
                xmax = Math.Ceiling(xmax / xs) * xs
            End If
            m_X0 = If(ax.AutoMin, xmin, ax.Min)
            m_X1 = If(ax.AutoMax, xmax, ax.Max)
            If m_Y1 < m_Y0 Then
                Dim t As Double = m_Y0
                m_Y0 = m_Y1
                m_Y1 = t
            End If
            If m_Y1 = m_Y0 Then m_Y1 = m_Y0 + 1
            If m_X1 <= m_X0 Then m_X1 = m_X0 + 1
            If Not (ay.AutoMin AndAlso ay.AutoMax) Then ystep = NiceStep(m_Y1 - m_Y0)
            If ay.UnitMajor > 0 AndAlso (m_Y1 - m_Y0) / ay.UnitMajor <= 50 Then ystep = ay.UnitMajor

            ' Ticks and labels of both axes.
            Dim xTicks As New List(Of KeyValuePair(Of Double, String))
            If ax.AnnoMethod = AnnotationMethodEnum.ValueLabels Then
                For Each vl As ValueLabel In ax.ValueLabels
                    If vl.NumericValue >= m_X0 AndAlso vl.NumericValue <= m_X1 Then xTicks.Add(New KeyValuePair(Of Double, String)(vl.NumericValue, vl.Text))
                Next
            Else
                ' Every annotation method other than ValueLabels, date-time formatting included,
                ' gets plain numeric labels here, and the axis AnnoFormat is not applied. C1Chart
                ' formats these labels according to the chosen method and format.
                Dim xstep As Double = NiceStep(m_X1 - m_X0)
                If ax.UnitMajor > 0 AndAlso (m_X1 - m_X0) / ax.UnitMajor <= 50 Then xstep = ax.UnitMajor
                For v As Double = Math.Ceiling(m_X0 / xstep) * xstep To m_X1 + xstep * 0.001 Step xstep
                    xTicks.Add(New KeyValuePair(Of Double, String)(v, FormatNum(v, xstep)))
                Next
            End If
            Dim yTicks As New List(Of KeyValuePair(Of Double, String))
            For v As Double = Math.Ceiling(m_Y0 / ystep - 0.000001) * ystep To m_Y1 + ystep * 0.001 Step ystep
                yTicks.Add(New KeyValuePair(Of Double, String)(v, FormatNum(v, ystep)))
            Next

            ' Margins around the plot for labels and titles.
            Dim f As Font = FontOf(m_ChartArea.Style)
            Dim lh As Single = f.GetHeight(g)
            Dim xw As Single = LabelWidth(g, f, xTicks)
            Dim yw As Single = LabelWidth(g, f, yTicks)
            Dim leftW As Single = 6, bottomH As Single = 6, rightW As Single = 12, topH As Single = lh / 2 + 4
            Dim vertical As Axis = If(m_Inv, ax, ay), horizontal As Axis = If(m_Inv, ay, ax)
            If vertical.Visible Then leftW += If(m_Inv, xw, yw) + 8 + If(String.IsNullOrEmpty(vertical.Text), 0, lh + 4)
            If horizontal.Visible Then bottomH += lh + 8 + If(String.IsNullOrEmpty(horizontal.Text), 0, lh + 4)
            If ay2.Visible Then
                If m_Inv Then topH += lh + 8 + If(String.IsNullOrEmpty(ay2.Text), 0, lh + 4) Else rightW += yw + 8 + If(String.IsNullOrEmpty(ay2.Text), 0, lh + 4)
            End If
            m_Plot = RectangleF.FromLTRB(area.Left + leftW, area.Top + topH, area.Right - rightW, area.Bottom - bottomH)
            If m_Plot.Width < 10 OrElse m_Plot.Height < 10 Then Return
            Dim pa As PlotArea = m_ChartArea.PlotArea
            If pa.BackColor.A > 0 Then
                Using b As New SolidBrush(pa.BackColor)
                    g.FillRectangle(b, m_Plot)
                End Using
            End If
            ' Only major grid lines are drawn, and each axis's GridMinor style is ignored. C1Chart
            ' also draws minor grid lines when that style is visible.
            DrawGrid(g, ax.GridMajor, xTicks, True)
            DrawGrid(g, ay.GridMajor, yTicks, False)

            Dim clip As RectangleF = RectangleF.Inflate(m_Plot, 12, 12)
            g.SetClip(clip)
            For gi As Integer = 0 To 1
                DrawGroup(g, m_ChartGroups(gi), dx)
            Next
            g.ResetClip()

            If pa.Boxed Then g.DrawRectangle(Pens.Black, m_Plot.X, m_Plot.Y, m_Plot.Width, m_Plot.Height)
            DrawAxis(g, f, ax, xTicks, True, False)
            DrawAxis(g, f, ay, yTicks, False, False)
            ' AxisY2 is laid out and labelled with AxisY's ticks, and both groups are scaled by
            ' AxisY alone. In C1Chart, AxisY2 keeps its own Min, Max and units, and the second
            ' chart group is plotted against it.
            DrawAxis(g, f, ay2, yTicks, False, True)
        End Sub

        Private Shared Function LabelWidth(ByVal g As Graphics, ByVal f As Font, ByVal ticks As List(Of KeyValuePair(Of Double, String))) As Single
            Dim w As Single = 0
            For Each t As KeyValuePair(Of Double, String) In ticks
                w = Math.Max(w, g.MeasureString(t.Value, f).Width)
            Next
            Return w
        End Function

        ''' <summary>Pixel position of a tick along its axis.</summary>
        Private Function TickPos(ByVal v As Double, ByVal isX As Boolean) As Single
            Dim p As PointF = If(isX, Px(v, m_Y0), Px(m_X0, v))
            Return If(isX Xor m_Inv, p.X, p.Y)
        End Function

        Private Sub DrawGrid(ByVal g As Graphics, ByVal gs As ChartGridStyle, ByVal ticks As List(Of KeyValuePair(Of Double, String)), ByVal isX As Boolean)
            If Not gs.Visible OrElse gs.Pattern = LinePatternEnum.None Then Return
            Using p As New Pen(gs.Color)
                If gs.Pattern = LinePatternEnum.Dash Then p.DashStyle = DashStyle.Dash
                If gs.Pattern = LinePatternEnum.Dot Then p.DashStyle = DashStyle.Dot
                For Each t As KeyValuePair(Of Double, String) In ticks
                    Dim pos As Single = TickPos(t.Key, isX)
                    If isX Xor m_Inv Then g.DrawLine(p, pos, m_Plot.Top, pos, m_Plot.Bottom) Else g.DrawLine(p, m_Plot.Left, pos, m_Plot.Right, pos)
                Next
            End Using
        End Sub

        ''' <summary>Axis line, ticks, labels and title; opposite draws it on the far side (AxisY2).</summary>
        Private Sub DrawAxis(ByVal g As Graphics, ByVal f As Font, ByVal a As Axis, ByVal ticks As List(Of KeyValuePair(Of Double, String)), ByVal isX As Boolean, ByVal opposite As Boolean)
            If Not a.Visible Then Return
            Dim lh As Single = f.GetHeight(g)
            Using p As New Pen(a.ForeColor), b As New SolidBrush(a.ForeColor), sf As New StringFormat()
                sf.Alignment = StringAlignment.Center
                If isX Xor m_Inv Then
                    Dim y As Single = If(opposite, m_Plot.Top, m_Plot.Bottom)
                    Dim dir As Single = If(opposite, -1, 1)
                    g.DrawLine(p, m_Plot.Left, y, m_Plot.Right, y)
                    For Each t As KeyValuePair(Of Double, String) In ticks
                        Dim x As Single = TickPos(t.Key, isX)
                        g.DrawLine(p, x, y, x, y + 4 * dir)
                        g.DrawString(t.Value, f, b, x, If(opposite, y - 6 - lh, y + 6), sf)
                    Next
                    If Not String.IsNullOrEmpty(a.Text) Then
                        g.DrawString(a.Text, f, b, (m_Plot.Left + m_Plot.Right) / 2, If(opposite, y - 10 - 2 * lh, y + 10 + lh), sf)
                    End If
                Else
                    Dim x As Single = If(opposite, m_Plot.Right, m_Plot.Left)
                    Dim dir As Single = If(opposite, 1, -1)
                    Dim w As Single = LabelWidth(g, f, ticks)
                    g.DrawLine(p, x, m_Plot.Top, x, m_Plot.Bottom)
                    sf.Alignment = If(opposite, StringAlignment.Near, StringAlignment.Far)
                    For Each t As KeyValuePair(Of Double, String) In ticks
                        Dim y As Single = TickPos(t.Key, isX)
                        g.DrawLine(p, x, y, x + 4 * dir, y)
                        g.DrawString(t.Value, f, b, x + 6 * dir, y - lh / 2, sf)
                    Next
                    If Not String.IsNullOrEmpty(a.Text) Then
                        Dim tx As Single = x + dir * (w + 10) + If(opposite, 0, -lh)
                        Dim st As GraphicsState = g.Save()
                        g.TranslateTransform(tx, (m_Plot.Top + m_Plot.Bottom) / 2)
                        g.RotateTransform(-90)
                        sf.Alignment = StringAlignment.Center
                        g.DrawString(a.Text, f, b, 0, 0, sf)
                        g.Restore(st)
                    End If
                End If
            End Using
        End Sub

        Private Sub DrawGroup(ByVal g As Graphics, ByVal grp As ChartGroup, ByVal dx As Double)
            Dim list As ChartDataSeriesCollection = grp.ChartData.SeriesList
            If list.Count = 0 Then Return
            ' Pixels per X unit across the axis.
            Dim unit As Single = CSng(If(m_Inv, m_Plot.Height, m_Plot.Width) * dx / (m_X1 - m_X0))
            Dim depth As Single = If(grp.Use3D, Math.Max(3, m_ChartArea.PlotArea.View3D.Depth / 2.0F), 0)
            For si As Integer = 0 To list.Count - 1
                Dim s As ChartDataSeries = list(si)
                Select Case grp.ChartType
                    Case Chart2DTypeEnum.Bar
                        Dim cluster As Double = dx * 0.8
                        Dim bw As Double = If(grp.Stacked, cluster, cluster / list.Count)
                        For i As Integer = 0 To s.Length - 1
                            Dim x As Double = s.XAt(i), y As Double = StackY(grp, si, i)
                            Dim y0 As Double = If(grp.Stacked, StackY(grp, si - 1, i), 0)
                            If Not Usable(x, y, y0) Then Continue For
                            Dim xl As Double = x - cluster / 2 + If(grp.Stacked, 0, si * bw)
                            FillBar(g, RectOf(Px(xl, y0), Px(xl + bw, y)), s.LineStyle.Color, depth)
                        Next
                    Case Chart2DTypeEnum.Area
                        Dim pts As New List(Of PointF), bottom As New List(Of PointF)
                        For i As Integer = 0 To s.Length - 1
                            Dim x As Double = s.XAt(i), y As Double = StackY(grp, si, i)
                            If Not Usable(x, y) Then Continue For
                            pts.Add(Px(x, y))
                            bottom.Insert(0, Px(x, If(grp.Stacked, StackY(grp, si - 1, i), Math.Max(m_Y0, Math.Min(0, m_Y1)))))
                        Next
                        If pts.Count > 1 Then
                            pts.AddRange(bottom)
                            If depth > 0 Then
                                Using b As New SolidBrush(ControlPaint.Dark(s.LineStyle.Color))
                                    g.FillPolygon(b, pts.Select(Function(q) New PointF(q.X + depth, q.Y - depth)).ToArray())
                                End Using
                            End If
                            Using b As New SolidBrush(Color.FromArgb(200, s.LineStyle.Color)), p As New Pen(ControlPaint.Dark(s.LineStyle.Color))
                                g.FillPolygon(b, pts.ToArray())
                                g.DrawPolygon(p, pts.ToArray())
                            End Using
                        End If
                    Case Chart2DTypeEnum.Bubble
                        Dim maxSize As Double = 0
                        For Each t As ChartDataSeries In list
                            For i As Integer = 0 To t.Y1.Length - 1
                                If Usable(t.Y1.Value(i)) Then maxSize = Math.Max(maxSize, Math.Abs(t.Y1.Value(i)))
                            Next
                        Next
                        For i As Integer = 0 To s.Length - 1
                            Dim x As Double = s.XAt(i), y As Double = s.Y.Value(i), z As Double = s.Y1.Value(i)
                            If Not Usable(x, y) Then Continue For
                            Dim d As Single = s.SymbolStyle.Size
                            If maxSize > 0 AndAlso Usable(z) Then d = CSng(Math.Max(3, Math.Sqrt(Math.Abs(z) / maxSize) * Math.Min(m_Plot.Width, m_Plot.Height) * 0.15))
                            Dim c As PointF = Px(x, y)
                            Using b As New SolidBrush(Color.FromArgb(150, s.SymbolStyle.Color)), p As New Pen(s.SymbolStyle.Color)
                                g.FillEllipse(b, c.X - d / 2, c.Y - d / 2, d, d)
                                g.DrawEllipse(p, c.X - d / 2, c.Y - d / 2, d, d)
                            End Using
                        Next
                    Case Chart2DTypeEnum.HiLo, Chart2DTypeEnum.HiLoOpenClose, Chart2DTypeEnum.Candle
                        Using p As Pen = MakePen(s.LineStyle)
                            If s.LineStyle.Pattern = LinePatternEnum.None Then p.DashStyle = DashStyle.Solid
                            For i As Integer = 0 To s.Length - 1
                                ' Several series share each X: they stand side by side like bars.
                                Dim x As Double = s.XAt(i) + (si - (list.Count - 1) / 2.0) * dx * 0.8 / list.Count
                                Dim hi As Double = s.Y.Value(i), lo As Double = s.Y1.Value(i)
                                Dim op As Double = s.Y2.Value(i), cl As Double = s.Y3.Value(i)
                                If Not Usable(x, hi, lo) Then Continue For
                                g.DrawLine(p, Px(x, hi), Px(x, lo))
                                If grp.ChartType = Chart2DTypeEnum.HiLo OrElse Not Usable(op, cl) Then Continue For
                                If grp.ChartType = Chart2DTypeEnum.HiLoOpenClose Then
                                    ' FullWidth draws open and close across the whole width given to the point.
                                    Dim tick As Single = Math.Max(4, unit * If(grp.HiLoData.FullWidth, 0.3F, 0.15F) / list.Count)
                                    g.DrawLine(p, Across(Px(x, op), tick), If(grp.HiLoData.FullWidth, Across(Px(x, op), -tick), Px(x, op)))
                                    g.DrawLine(p, If(grp.HiLoData.FullWidth, Across(Px(x, cl), tick), Px(x, cl)), Across(Px(x, cl), -tick))
                                Else
                                    Dim hw As Single = Math.Max(2, Math.Min(s.SymbolStyle.Size / 2.0F, unit * 0.4F / list.Count))
                                    Dim body As RectangleF = RectOf(Across(Px(x, op), hw), Across(Px(x, cl), -hw))
                                    Using b As New SolidBrush(If(cl >= op, If(m_ChartArea.PlotArea.BackColor.A > 0, m_ChartArea.PlotArea.BackColor, Color.White), s.LineStyle.Color))
                                        g.FillRectangle(b, body)
                                    End Using
                                    g.DrawRectangle(p, body.X, body.Y, body.Width, body.Height)
                                End If
                            Next
                        End Using
                    Case Else
                        Dim pts As New List(Of PointF)
                        For i As Integer = 0 To s.Length - 1
                            Dim x As Double = s.XAt(i), y As Double = StackY(grp, si, i)
                            If Usable(x, y) Then pts.Add(Px(x, y))
                        Next
                        If s.LineStyle.Pattern <> LinePatternEnum.None AndAlso pts.Count > 1 Then
                            Using p As Pen = MakePen(s.LineStyle)
                                If depth > 0 Then
                                    Using sp As New Pen(ControlPaint.Dark(s.LineStyle.Color), p.Width + 2)
                                        g.DrawLines(sp, pts.Select(Function(q) New PointF(q.X + depth / 2, q.Y - depth / 2)).ToArray())
                                    End Using
                                End If
                                If s.FitType = FitTypeEnum.Spline AndAlso pts.Count > 2 Then g.DrawCurve(p, pts.ToArray()) Else g.DrawLines(p, pts.ToArray())
                            End Using
                        End If
                        For Each q As PointF In pts
                            DrawSymbol(g, s.SymbolStyle, q)
                        Next
                End Select
            Next
        End Sub

        Private Sub FillBar(ByVal g As Graphics, ByVal r As RectangleF, ByVal c As Color, ByVal depth As Single)
            If r.Width < 1 Then r.Width = 1
            If r.Height < 1 Then r.Height = 1
            If depth > 0 Then
                Using b As New SolidBrush(ControlPaint.Dark(c))
                    g.FillRectangle(b, r.X + depth, r.Y - depth, r.Width, r.Height)
                End Using
            End If
            If m_ChartArea.PlotArea.View3D.Shading = ShadingEnum.Glass Then
                Using b As New LinearGradientBrush(RectangleF.Inflate(r, 1, 1), ControlPaint.LightLight(c), c, If(m_Inv, LinearGradientMode.Vertical, LinearGradientMode.Horizontal))
                    g.FillRectangle(b, r)
                End Using
            Else
                Using b As New SolidBrush(c)
                    g.FillRectangle(b, r)
                End Using
            End If
            Using p As New Pen(ControlPaint.Dark(c))
                g.DrawRectangle(p, r.X, r.Y, r.Width, r.Height)
            End Using
        End Sub

#End Region

#Region "Pie, radar and polar"

        ''' <summary>One pie per point; each series is a slice, pulled out by its Offset.</summary>
        Private Sub DrawPies(ByVal g As Graphics, ByVal area As RectangleF)
            Dim grp As ChartGroup = m_ChartGroups.Group0
            Dim list As ChartDataSeriesCollection = grp.ChartData.SeriesList
            Dim n As Integer = 0
            For Each s As ChartDataSeries In list
                n = Math.Max(n, s.Length)
            Next
            If n = 0 Then Return
            Dim f As Font = FontOf(m_ChartArea.Style)
            Dim lh As Single = f.GetHeight(g) + 4
            Dim cellW As Single = area.Width / n
            Dim diam As Single = Math.Min(cellW, area.Height - lh) * 0.8F
            Dim squash As Single = If(grp.Use3D, 0.6F, 1)
            Dim depth As Single = If(grp.Use3D, diam * 0.08F, 0)
            For k As Integer = 0 To n - 1
                Dim total As Double = 0
                For Each s As ChartDataSeries In list
                    If Usable(s.Y.Value(k)) Then total += Math.Abs(s.Y.Value(k))
                Next
                Dim cx As Single = area.X + cellW * (k + 0.5F)
                Dim cy As Single = area.Y + (area.Height - lh) / 2
                Dim rect As New RectangleF(cx - diam / 2, cy - diam * squash / 2, diam, diam * squash)
                If total > 0 Then
                    For pass As Integer = If(depth > 0, 0, 1) To 1
                        Dim start As Single = -90
                        For Each s As ChartDataSeries In list
                            Dim v As Double = s.Y.Value(k)
                            If Not Usable(v) OrElse v = 0 Then Continue For
                            Dim sweep As Single = CSng(360 * Math.Abs(v) / total)
                            Dim mid As Double = (start + sweep / 2) * Math.PI / 180
                            Dim off As Single = s.Offset * diam / 200.0F
                            Dim r2 As RectangleF = rect
                            r2.Offset(CSng(Math.Cos(mid) * off), CSng(Math.Sin(mid) * off * squash) + If(pass = 0, depth, 0))
                            Using b As New SolidBrush(If(pass = 0, ControlPaint.Dark(s.LineStyle.Color), s.LineStyle.Color))
                                g.FillPie(b, r2.X, r2.Y, r2.Width, r2.Height, start, sweep)
                            End Using
                            If pass = 1 Then g.DrawPie(Pens.White, r2.X, r2.Y, r2.Width, r2.Height, start, sweep)
                            start += sweep
                        Next
                    Next
                End If
                Using b As New SolidBrush(m_ChartArea.AxisX.ForeColor), sf As New StringFormat()
                    sf.Alignment = StringAlignment.Center
                    g.DrawString(LabelFor(k + 1), f, b, cx, area.Bottom - lh, sf)
                End Using
            Next
        End Sub

        ''' <summary>Radar: one spoke per point. Polar: X is the angle in degrees, Y the radius.</summary>
        Private Sub DrawRadial(ByVal g As Graphics, ByVal area As RectangleF)
            Dim grp As ChartGroup = m_ChartGroups.Group0
            Dim list As ChartDataSeriesCollection = grp.ChartData.SeriesList
            Dim radar As Boolean = grp.ChartType = Chart2DTypeEnum.Radar
            Dim ay As Axis = m_ChartArea.AxisY
            m_Inv = False
            Dim n As Integer = 0
            Dim ymin As Double = 0, ymax As Double = Double.MinValue
            For si As Integer = 0 To list.Count - 1
                n = Math.Max(n, list(si).Length)
                For i As Integer = 0 To list(si).Length - 1
                    Dim y As Double = StackY(grp, si, i)
                    If Usable(y) Then
                        ymin = Math.Min(ymin, y)
                        ymax = Math.Max(ymax, y)
                    End If
                Next
            Next
            If n = 0 Then Return
            If ymax <= ymin Then ymax = ymin + 1
            Dim stp As Double = NiceStep(ymax - ymin)
            Dim y0 As Double = If(ay.AutoMin, Math.Floor(ymin / stp) * stp, ay.Min)
            Dim y1 As Double = If(ay.AutoMax, Math.Ceiling(ymax / stp) * stp, ay.Max)
            If y1 <= y0 Then y1 = y0 + 1
            Dim f As Font = FontOf(m_ChartArea.Style)
            Dim lh As Single = f.GetHeight(g)
            Dim c As New PointF(area.X + area.Width / 2, area.Y + area.Height / 2)
            Dim rr As Single = Math.Min(area.Width, area.Height) / 2 - 2 * lh - 6
            If rr < 10 Then Return
            If m_ChartArea.PlotArea.BackColor.A > 0 Then
                Using b As New SolidBrush(m_ChartArea.PlotArea.BackColor)
                    g.FillEllipse(b, c.X - rr, c.Y - rr, 2 * rr, 2 * rr)
                End Using
            End If
            Dim spokes As Integer = If(radar, n, 12)
            Dim at As Func(Of Double, Double, PointF) =
                Function(angleDeg As Double, v As Double)
                    Dim rad As Double = (v - y0) / (y1 - y0) * rr
                    Dim a As Double = angleDeg * Math.PI / 180
                    Return New PointF(CSng(c.X + Math.Cos(a) * rad), CSng(c.Y - Math.Sin(a) * rad))
                End Function
            Dim spokeAngle As Func(Of Integer, Double) = Function(k As Integer) If(radar, 90 - 360.0 * k / n, 30.0 * k)
            Dim gs As ChartGridStyle = m_ChartArea.AxisX.GridMajor
            Using gp As New Pen(If(gs.Visible, gs.Color, Color.LightGray)), b As New SolidBrush(m_ChartArea.AxisX.ForeColor), yb As New SolidBrush(ay.ForeColor), sf As New StringFormat()
                sf.Alignment = StringAlignment.Center
                sf.LineAlignment = StringAlignment.Center
                For v As Double = y0 + stp To y1 + stp * 0.001 Step stp
                    If radar Then
                        Dim ring(spokes - 1) As PointF
                        For k As Integer = 0 To spokes - 1
                            ring(k) = at(spokeAngle(k), v)
                        Next
                        If spokes > 2 Then g.DrawPolygon(Pens.LightGray, ring)
                    Else
                        Dim rad As Single = CSng((v - y0) / (y1 - y0) * rr)
                        g.DrawEllipse(Pens.LightGray, c.X - rad, c.Y - rad, 2 * rad, 2 * rad)
                    End If
                    Dim lp As PointF = at(90, v)
                    g.DrawString(FormatNum(v, stp), f, yb, lp.X + 3, lp.Y - lh / 2)
                Next
                For k As Integer = 0 To spokes - 1
                    g.DrawLine(gp, c, at(spokeAngle(k), y1))
                    Dim lp As PointF = at(spokeAngle(k), y1 + (y1 - y0) * (lh + 4) / rr)
                    g.DrawString(If(radar, LabelFor(k + 1), (30 * k).ToString() & "°"), f, b, lp, sf)
                Next
            End Using
            For si As Integer = 0 To list.Count - 1
                Dim s As ChartDataSeries = list(si)
                Dim pts As New List(Of PointF)
                For i As Integer = 0 To s.Length - 1
                    Dim y As Double = StackY(grp, si, i)
                    Dim a As Double = If(radar, spokeAngle(i), s.XAt(i))
                    If Usable(a, y) Then pts.Add(at(a, y))
                Next
                If radar AndAlso grp.Radar.Filled AndAlso pts.Count > 2 Then
                    Using b As New SolidBrush(Color.FromArgb(110, s.LineStyle.Color))
                        g.FillPolygon(b, pts.ToArray())
                    End Using
                End If
                If s.LineStyle.Pattern <> LinePatternEnum.None AndAlso pts.Count > 1 Then
                    Using p As Pen = MakePen(s.LineStyle)
                        If radar AndAlso pts.Count > 2 Then g.DrawPolygon(p, pts.ToArray()) Else g.DrawLines(p, pts.ToArray())
                    End Using
                End If
                For Each q As PointF In pts
                    DrawSymbol(g, s.SymbolStyle, q)
                Next
            Next
        End Sub

#End Region

    End Class

End Namespace
