' Configures C1Chart 2D charts for box plots, error bars, scatter or bubble plots and bar-type
' charts, fills them with data, and reads chart data back out. A Plot object, or its BoxPlot and
' ErrorBar subclasses, carries titles, labels, counts and flags. Each Initialize function applies
' those settings to chart groups, axes, header and legend, and the matching Load function then
' fills series from a jagged Double array whose rows have a fixed meaning per chart kind. Each
' Initialize and Load pair must agree on groups: box and error-bar charts use group 0 for the box
' or bar and group 1 for the marker series, and both functions place categories at X =
' 1..PointCount so the value labels line up. The GetChartData overloads turn a 2D chart into a
' jagged Single array or tab-separated text, and a 3D chart's grid into tab-separated rows.
Imports C1.Win.C1Chart
Imports C1.Win.C1Chart3D

Public Module ChartTools


    ''' <summary>
    ''' Settings shared by the Initialize and Load functions; it draws nothing itself. Counts are
    ''' not checked against the label arrays, so PointLabels needs at least PointCount entries and
    ''' SerieLabels at least SerieCount before a chart is built.
    ''' </summary>
    Public Class Plot
        Inherits Object
        Private m_SerieCount As Integer
        Private m_PointCount As Integer
        Private m_XAxisTitle, m_YAxisTitle As String
        ''' <summary>
        ''' Starts as a one-element array holding an empty string, so any PointCount above 1 needs
        ''' this replaced before the value-label loops index it.
        ''' </summary>
        Private m_PointLabels() As String = {""}
        Private m_SerieLabels() As String = {""}
        Private m_ChartTitle As String
        Private m_ShowValueLabels As Boolean = True
        Private m_LegendText As String
        Private m_Inverted As Boolean
        Private m_ShowChartTitle As Boolean = True
        Public Property ShowChartTitle() As Boolean
            Get
                Return m_ShowChartTitle
            End Get
            Set(ByVal Value As Boolean)
                m_ShowChartTitle = Value
            End Set
        End Property
        ''' <summary>
        ''' Copied to ChartArea.Inverted by every Initialize function; LoadBoxPlot also reads it to
        ''' pick the marker shape.
        ''' </summary>
        Public Property Inverted() As Boolean
            Get
                Return m_Inverted
            End Get
            Set(ByVal Value As Boolean)
                m_Inverted = Value
            End Set
        End Property
        Public Property LegendText() As String
            Get
                Return m_LegendText
            End Get
            Set(ByVal Value As String)
                m_LegendText = Value
            End Set
        End Property

        Public Property ShowValueLabels() As Boolean
            Get
                Return m_ShowValueLabels
            End Get
            Set(ByVal Value As Boolean)
                m_ShowValueLabels = Value
            End Set
        End Property

        Public Property ChartTitle() As String
            Get
                Return m_ChartTitle
            End Get
            Set(ByVal Value As String)
                m_ChartTitle = Value
            End Set
        End Property

        Public Property PointLabels() As String()
            Get
                Return m_PointLabels
            End Get
            Set(ByVal Value As String())
                m_PointLabels = Value
            End Set
        End Property
        Public Property SerieLabels() As String()
            Get
                Return m_SerieLabels
            End Get
            Set(ByVal Value As String())
                m_SerieLabels = Value
            End Set
        End Property
        Public Property YAxisTitle() As String
            Get
                Return m_YAxisTitle
            End Get
            Set(ByVal Value As String)
                m_YAxisTitle = Value
            End Set
        End Property
        Public Property XAxisTitle() As String
            Get
                Return m_XAxisTitle
            End Get
            Set(ByVal Value As String)
                m_XAxisTitle = Value
            End Set
        End Property

        ''' <summary>
        ''' Number of categories. The Load functions place them at X = 1..PointCount, and the
        ''' Initialize functions add one X-axis value label per category at the same positions.
        ''' </summary>
        Public Property PointCount() As Integer
            Get
                Return m_PointCount
            End Get
            Set(ByVal value As Integer)
                m_PointCount = value
            End Set
        End Property

        ''' <summary>
        ''' Read only by InitializeBarChart, to show the legend for more than one series, and by
        ''' LoadBarChart, as the number of ChartData rows turned into series.
        ''' </summary>
        Public Property SerieCount() As Integer
            Get
                Return m_SerieCount
            End Get
            Set(ByVal value As Integer)
                m_SerieCount = value
            End Set
        End Property
    End Class

    Public Enum Orientation
        Horizontal
        Vertical
    End Enum

    Public Enum Display
        Count
        Percentage
    End Enum

    Public Class ScatterPlot
        Inherits Plot
    End Class

    Public Class BoxPlot
        Inherits Plot
    End Class

    ''' <summary>
    ''' Adds the interval kind and its parameters; InitializeErrorBar turns Type together with Level
    ''' or Multiple into the Y-axis caption.
    ''' </summary>
    Public Class ErrorBar
        Inherits Plot
        Private m_Type As AutoError
        Private m_Multiple As Double
        ''' <summary>
        ''' Used as 1 - Level in the confidence caption, so the default 0.5 reads as 50% and 0.05
        ''' would read as 95%.
        ''' </summary>
        Private m_Level As Double = 0.5
        ''' <summary>
        ''' When False, LoadErrorBar hides the line joining the mean markers.
        ''' </summary>
        Private m_ShowLines As Boolean = False
        Public Property ShowLines() As Boolean
            Get
                Return m_ShowLines
            End Get
            Set(ByVal Value As Boolean)
                m_ShowLines = Value
            End Set
        End Property
        Public Property Type() As AutoError
            Get
                Return m_Type
            End Get
            Set(ByVal Value As AutoError)
                m_Type = Value
            End Set
        End Property
        Public Property Level() As Double
            Get
                Return m_Level
            End Get
            Set(ByVal Value As Double)
                m_Level = Value
            End Set
        End Property
        Public Property Multiple() As Double
            Get
                Return m_Multiple
            End Get
            Set(ByVal Value As Double)
                m_Multiple = Value
            End Set
        End Property

        Public Sub New(ByVal vType As AutoError, ByVal dLevel As Double, ByVal dMultiple As Double)
            m_Type = vType
            m_Level = dLevel
            m_Multiple = dMultiple
        End Sub
        ''' <summary>
        ''' Leaves Level at 0.5 and Multiple at 0.
        ''' </summary>
        Public Sub New(ByVal vType As AutoError)
            m_Type = vType
        End Sub
    End Class

    Public Enum AutoError
        ci
        stderr
        stdev
    End Enum

    Public Enum CompassPosition
        Northeast
    End Enum

    ''' <summary>
    ''' Reads group 0 back into one Single array per series, holding only the Y values. The series
    ''' labels and the X-axis value-label collection are handed out through ByRef parameters. The
    ''' first series' length sets the point count for every series, so at least one series must
    ''' exist.
    ''' </summary>
    Public Function GetChartData(ByRef cht As C1Chart, ByRef SerieLabels() As String, Optional ByRef ValueLabels As C1.Win.C1Chart.ValueLabelsCollection = Nothing) As Single()()
        Dim cData As C1.Win.C1Chart.ChartData = cht.ChartGroups.Group0.ChartData
        Dim cList As C1.Win.C1Chart.ChartDataArray
        Dim Data()() As Single
        Dim SerieCount As Integer = cData.SeriesList.Count
        Dim i, j As Integer
        Dim PointCount As Integer = cData.SeriesList(0).Length
        Dim pts() As PointF
        ValueLabels = cht.ChartArea.AxisX.ValueLabels
        SerieLabels = CType(Array.CreateInstance(GetType(String), SerieCount), String())
        Data = CType(Array.CreateInstance(GetType(Single()), SerieCount), Single()())
        For i = 0 To SerieCount - 1
            Data(i) = CType(Array.CreateInstance(GetType(Single), PointCount), Single())
        Next
        For i = 0 To SerieCount - 1
            cList = cData.SeriesList(i).PointData
            SerieLabels(i) = cData.SeriesList(i).Label
            ' ReDim takes an upper bound, so pts gets cList.Length + 1 slots; CopyTo fills them
            ' from index 0, and only the first PointCount are read.
            ReDim pts(cList.Length)
            cList.CopyTo(pts, 0)
            For j = 0 To PointCount - 1
                Data(i)(j) = pts(j).Y
            Next
        Next
        Return Data
    End Function

    ''' <summary>
    ''' Builds tab-separated text: one leading tab per X-axis value label, then for each series a
    ''' label line, an X/Y header line and one X-tab-Y line per point. Example: two value labels and
    ''' a series A with points (1,5) and (2,7) give tab, tab, A, then lines X Y, 1 5 and 2 7, each
    ''' ended by CR LF.
    ''' </summary>
    Public Function GetChartData(ByVal cht As C1Chart) As String
        Dim cData As C1.Win.C1Chart.ChartData = cht.ChartGroups.Group0.ChartData
        Dim cList As C1.Win.C1Chart.ChartDataArray

        Dim SerieCount As Integer = cData.SeriesList.Count
        Dim i, j As Integer
        Dim PointCount As Integer
        Dim Val As C1.Win.C1Chart.ValueLabel
        Dim pts() As PointF
        For Each Val In cht.ChartArea.AxisX.ValueLabels
            ' The function name is the accumulator; it starts as Nothing, which & treats as an
            ' empty string. These tabs have no line break of their own, so they precede the first
            ' series label.
            GetChartData &= vbTab
        Next
        For i = 0 To SerieCount - 1
            cList = cData.SeriesList(i).PointData
            GetChartData &= cData.SeriesList(i).Label & vbCrLf
            ' Unlike the array overload, each series uses its own length here.
            PointCount = cData.SeriesList(i).Length
            ReDim pts(cList.Length)
            cList.CopyTo(pts, 0)
            GetChartData &= "X" & vbTab & "Y" & vbCrLf
            For j = 0 To PointCount - 1
                GetChartData &= pts(j).X & vbTab & pts(j).Y & vbCrLf
            Next
        Next
    End Function

    ''' <summary>
    ''' Writes the 3D grid row by row, with the first index as the row; each value is followed by a
    ''' tab and each row by CR LF. A 2 by 2 grid of 1,2 / 3,4 gives 1 tab 2 tab CR LF 3 tab 4 tab CR
    ''' LF, and an empty grid leaves the result Nothing.
    ''' </summary>
    Public Function GetChartData(ByVal cht As C1Chart3D) As String
        Dim cData As Chart3DData = cht.ChartGroups.Group0.ChartData
        Dim cGrid As Double(,) = cData.SetGrid.GridData
        Dim i As Integer
        Dim j As Integer
        For i = 0 To cGrid.GetLength(0) - 1
            For j = 0 To cGrid.GetLength(1) - 1
                GetChartData &= cGrid(i, j).ToString & vbTab
            Next
            GetChartData &= vbCrLf
        Next
    End Function

    ''' <summary>
    ''' Prepares a chart for LoadBoxPlot: group 0 draws the boxes as candles and group 1 draws the
    ''' limit, median and mean markers as an XY plot. Value labels go at X = 1..PointCount to match
    ''' the X values LoadBoxPlot writes, but only when ShowValueLabels is set.
    ''' </summary>
    Public Function InitializeBoxPlot(ByRef Chart As C1Chart, ByVal Box As BoxPlot) As Boolean
        Dim ValLabel As C1.Win.C1Chart.ValueLabel
        Dim i As Integer
        With Chart
            .ChartGroups(0).ChartType = C1.Win.C1Chart.Chart2DTypeEnum.Candle
            .ChartGroups(1).ChartType = C1.Win.C1Chart.Chart2DTypeEnum.XYPlot
            .Style.BackColor = Color.LightGray
            With .ChartArea
                .Inverted = Box.Inverted
                .Style.BackColor = Color.Wheat
                .Style.Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.Shadow
                .Style.Border.Thickness = 2
                .PlotArea.BackColor = Color.BlanchedAlmond
                .PlotArea.Boxed = True
                ' One major unit per category, so each value label gets its own tick.
                .AxisX.UnitMajor = 1
                .AxisX.TickMinor = C1.Win.C1Chart.TickMarksEnum.None
                .AxisX.AnnoMethod = C1.Win.C1Chart.AnnotationMethodEnum.ValueLabels
                .AxisX.Text = Box.XAxisTitle
                .AxisY.Text = Box.YAxisTitle
                .AxisY2.Visible = False
                .Inverted = Box.Inverted

            End With
            With .Header
                .Style.Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.NoBorder
                .Text = Box.ChartTitle
                .Style.Font = New Font("Arial", 12)
                ' Shown only when requested and the title is non-empty; StrComp treats a Nothing
                ' title as empty, so that title stays hidden.
                .Visible = Box.ShowChartTitle AndAlso StrComp(.Text, "") <> 0
            End With
            If Box.ShowValueLabels Then
                For i = 0 To Box.PointCount - 1
                    ValLabel = Chart.ChartArea.AxisX.ValueLabels.AddNewLabel
                    ValLabel.NumericValue = i + 1
                    ' Needs PointLabels to hold at least PointCount entries.
                    ValLabel.Text = Box.PointLabels(i)
                Next i
            End If
        End With
    End Function

    ''' <summary>
    ''' Prepares a chart for LoadErrorBar: group 0 draws each interval as a full-width
    ''' high-low-open-close bar, group 1 draws the means as an XY plot, and the Y-axis caption
    ''' describes the interval kind.
    ''' </summary>
    Public Function InitializeErrorBar(ByRef Chart As C1Chart, ByVal Interval As ErrorBar) As Boolean
        Dim ValLabel As C1.Win.C1Chart.ValueLabel
        Dim i As Integer
        With Chart
            .Style.BackColor = Color.LightBlue
            Select Case Interval.Type
                Case AutoError.ci
                    .Header.Text = VST.mainres.GetString("chart.title.mean.ci")
                Case AutoError.stderr
                    .Header.Text = VST.mainres.GetString("chart.title.mean.stderr")
                Case AutoError.stdev
                    .Header.Text = VST.mainres.GetString("chart.title.mean.stddev")
            End Select
            .Header.Text = Interval.ChartTitle
            .Header.Visible = Interval.ShowChartTitle AndAlso StrComp(.Header.Text, "") <> 0
            .Header.Style.Font = New Font("Arial", 12)
            With .ChartArea.Style
                .BackColor = Color.LightYellow
                .Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.Shadow
                .Border.Thickness = 2
            End With
            .ChartGroups(0).ChartType = C1.Win.C1Chart.Chart2DTypeEnum.HiLoOpenClose
            .ChartGroups(0).HiLoData.FullWidth = True
            .ChartGroups(1).ChartType = C1.Win.C1Chart.Chart2DTypeEnum.XYPlot
            With .ChartArea
                .Inverted = Interval.Inverted
                .AxisX.ForeColor = Color.Red
                .AxisX.TickMinor = C1.Win.C1Chart.TickMarksEnum.None
                .AxisY.ForeColor = Color.Blue
                .AxisY2.Visible = False
                .AxisX.Text = Interval.XAxisTitle
                Select Case Interval.Type
                    Case AutoError.ci
                        ' Builds the confidence caption from 1 - Level with no decimals; for
                        ' example, Level 0.05 gives 95% followed by the chart.ci resource text.
                        .AxisY.Text = FormatPercent(1 - Interval.Level, 0) & VST.mainres.GetString("chart.ci")
                    Case AutoError.stderr
                        ' Multiple is inserted as a number between the resource texts, for example
                        ' 2 for the mean plus or minus 2 standard errors.
                        .AxisY.Text = VST.mainres.GetString("chart.mean+/-") & Interval.Multiple & VST.mainres.GetString("chart.stderr")
                    Case AutoError.stdev
                        .AxisY.Text = VST.mainres.GetString("chart.mean+/-") & Interval.Multiple & VST.mainres.GetString("chart.stddev")
                End Select
                ' YAxisTitle is appended to the generated caption rather than replacing it.
                .AxisY.Text &= Interval.YAxisTitle
                .AxisX.AnnoMethod = C1.Win.C1Chart.AnnotationMethodEnum.ValueLabels
                ' Unlike InitializeBoxPlot, labels are added regardless of ShowValueLabels.
                For i = 0 To Interval.PointCount - 1
                    ValLabel = .AxisX.ValueLabels.AddNewLabel
                    ValLabel.NumericValue = i + 1
                    ValLabel.Text = Interval.PointLabels(i)
                Next
            End With
        End With
    End Function

    ''' <summary>
    ''' Prepares group 0 as an XY plot, or as a bubble chart when IsBubble is set, so that
    ''' LoadScatterPlot can supply a third row as bubble sizes. No value labels are added.
    ''' </summary>
    Public Function InitializeScatterPlot(ByRef Chart As C1Chart, ByVal PlotScatter As Plot, Optional ByVal IsBubble As Boolean = False) As Boolean
        With Chart
            .ChartGroups(0).ChartType = C1.Win.C1Chart.Chart2DTypeEnum.XYPlot
            If IsBubble Then
                ' This replaces the XY type set above, so the bubble type is the one that stays.
                .ChartGroups(0).ChartType = C1.Win.C1Chart.Chart2DTypeEnum.Bubble
            End If
            .Style.BackColor = Color.PaleTurquoise
            With .Header
                .Style.Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.NoBorder
                .Style.Font = New Font("Arial", 12)
                .Text = PlotScatter.ChartTitle
                .Visible = PlotScatter.ShowChartTitle AndAlso StrComp(.Text, "") <> 0
            End With
            .Footer.Visible = False
            With .ChartArea
                .Style.BackColor = Color.White
                .Style.Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.Shadow
                .Style.Border.Thickness = 2
                .PlotArea.BackColor = Color.White
                .PlotArea.Boxed = True
                .AxisX.TickMinor = C1.Win.C1Chart.TickMarksEnum.None
                .AxisY.TickMinor = C1.Win.C1Chart.TickMarksEnum.None
                .AxisY2.Visible = False
                .AxisX.Text = PlotScatter.XAxisTitle
                .AxisY.Text = PlotScatter.YAxisTitle
                .Inverted = PlotScatter.Inverted
            End With
        End With

    End Function

    ''' <summary>
    ''' Prepares group 0 for LoadBarChart with the given 2D type, Bar by default, and adds one
    ''' X-axis value label per category at 1..PointCount.
    ''' </summary>
    Public Function InitializeBarChart(ByRef Chart As C1Chart, ByVal ChartPlot As Plot, Optional ByVal ChartType As C1.Win.C1Chart.Chart2DTypeEnum = C1.Win.C1Chart.Chart2DTypeEnum.Bar) As Boolean
        Dim ValueLabel As C1.Win.C1Chart.ValueLabel
        Dim i As Integer
        With Chart
            .ChartGroups(0).ChartType = ChartType
            .Style.BackColor = Color.LightGray
            With .Legend
                .Style.Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.ThinLine
                .Text = ChartPlot.LegendText
                ' The legend is switched on only for several series; with one series its
                ' visibility is left as it was.
                If ChartPlot.SerieCount > 1 Then
                    .Visible = True
                End If
            End With
            With .ChartArea
                .Style.BackColor = Color.Wheat
                .Style.Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.Shadow
                .Style.Border.Thickness = 2
                .PlotArea.BackColor = Color.BlanchedAlmond
                .PlotArea.Boxed = True
                .AxisX.UnitMajor = 1
                .AxisX.TickMinor = C1.Win.C1Chart.TickMarksEnum.None
                .AxisX.AnnoMethod = C1.Win.C1Chart.AnnotationMethodEnum.ValueLabels
                .AxisX.Text = ChartPlot.XAxisTitle
                .AxisY.Text = ChartPlot.YAxisTitle
                .Inverted = ChartPlot.Inverted
            End With
            ' Radar charts get solid black X-axis major gridlines.
            If ChartType = C1.Win.C1Chart.Chart2DTypeEnum.Radar Then
                With .ChartArea.AxisX.GridMajor
                    .Visible = True
                    .Color = Color.Black
                    .Pattern = C1.Win.C1Chart.LinePatternEnum.Solid
                End With
            End If
            With .Header
                .Style.Border.BorderStyle = C1.Win.C1Chart.BorderStyleEnum.NoBorder
                .Text = VST.mainres.GetString("chart.bar")
                ' The resource title set above is a fallback; a Nothing or empty ChartTitle keeps
                ' it, because StrComp treats Nothing as empty.
                If StrComp(ChartPlot.ChartTitle, "") <> 0 Then .Text = ChartPlot.ChartTitle
                .Style.Font = New Font("Arial", 12)
                .Visible = ChartPlot.ShowChartTitle AndAlso StrComp(.Text, "") <> 0
            End With
            For i = 0 To ChartPlot.PointCount - 1
                ValueLabel = .ChartArea.AxisX.ValueLabels.AddNewLabel
                ValueLabel.NumericValue = i + 1
                ValueLabel.Text = ChartPlot.PointLabels(i)
            Next i
        End With
    End Function

    ''' <summary>
    ''' Fills the chart set up by InitializeBoxPlot. ChartData needs six rows of at least PointCount
    ''' values: rows 1, 0, 3 and 4 feed the candle's four Y arrays, and rows 0, 1, 2 and 5 are also
    ''' drawn as markers labeled Lower Limit, Upper Limit, Median and Mean. Both groups are cleared
    ''' first, so repeated calls replace the series rather than adding to them.
    ''' </summary>
    Public Function LoadBoxPlot(ByRef Chart As C1Chart, ByRef ChartData()() As Double, ByVal Box As BoxPlot) As Boolean
        Dim Serie As C1.Win.C1Chart.ChartDataSeries
        Dim BoxGroup, LineGroup As C1.Win.C1Chart.ChartGroup
        Dim i As Integer
        Dim PointCount As Integer = 0
        Dim nPoints As Integer = Box.PointCount
        BoxGroup = Chart.ChartGroups(0)
        BoxGroup.ChartData.SeriesList.Clear()
        LineGroup = Chart.ChartGroups(1)
        LineGroup.ChartData.SeriesList.Clear()
        ' X positions 1..nPoints, matching the value labels; for example, nPoints 3 gives 1, 2, 3.
        Dim Points() As Integer = CType(Array.CreateInstance(GetType(Integer), nPoints), Integer())
        For PointCount = 0 To nPoints - 1
            Points(PointCount) = PointCount + 1
        Next
        Serie = BoxGroup.ChartData.SeriesList.AddNewSeries
        Serie.X.CopyDataIn(Points)
        Serie.Y.CopyDataIn(ChartData(1))
        Serie.Y1.CopyDataIn(ChartData(0))
        Serie.Y2.CopyDataIn(ChartData(3))
        Serie.Y3.CopyDataIn(ChartData(4))
        Serie.SymbolStyle.Size = 24
        Serie.LineStyle.Color = Color.Purple
        Serie.LineStyle.Thickness = 1
        Serie.Label = "Box"
        Serie = LineGroup.ChartData.SeriesList.AddNewSeries
        Serie.X.CopyDataIn(Points)
        Serie.Y.CopyDataIn(ChartData(0))
        ' No connecting line, so each limit shows only as a marker.
        Serie.LineStyle.Pattern = C1.Win.C1Chart.LinePatternEnum.None
        If Box.Inverted Then
            Serie.SymbolStyle.Shape = C1.Win.C1Chart.SymbolShapeEnum.Dash
        Else
            Serie.SymbolStyle.Shape = C1.Win.C1Chart.SymbolShapeEnum.DownTriangle
        End If
        Serie.SymbolStyle.Size = 24
        Serie.SymbolStyle.Color = Color.Purple
        Serie.Label = "Lower Limit"
        Serie = LineGroup.ChartData.SeriesList.AddNewSeries
        Serie.X.CopyDataIn(Points)
        Serie.Y.CopyDataIn(ChartData(1))
        Serie.LineStyle.Pattern = C1.Win.C1Chart.LinePatternEnum.None
        Serie.LineStyle.Pattern = C1.Win.C1Chart.LinePatternEnum.None
        If Box.Inverted Then
            Serie.SymbolStyle.Shape = C1.Win.C1Chart.SymbolShapeEnum.Dash
        Else
            Serie.SymbolStyle.Shape = C1.Win.C1Chart.SymbolShapeEnum.DownTriangle
        End If
        Serie.SymbolStyle.Size = 24
        Serie.SymbolStyle.Color = Color.Purple
        Serie.Label = "Upper Limit"

        Serie = LineGroup.ChartData.SeriesList.AddNewSeries
        Serie.X.CopyDataIn(Points)
        Serie.Y.CopyDataIn(ChartData(2))
        Serie.LineStyle.Pattern = C1.Win.C1Chart.LinePatternEnum.None
        Serie.LineStyle.Pattern = C1.Win.C1Chart.LinePatternEnum.None
        If Box.Inverted Then
            Serie.SymbolStyle.Shape = C1.Win.C1Chart.SymbolShapeEnum.Dash
        Else
            Serie.SymbolStyle.Shape = C1.Win.C1Chart.SymbolShapeEnum.DownTriangle
        End If
        Serie.SymbolStyle.Size = 24
        Serie.LineStyle.Thickness = 1
        Serie.SymbolStyle.Color = Color.Purple
        Serie.Label = "Median"

        Serie = LineGroup.ChartData.SeriesList.AddNewSeries
        Serie.X.CopyDataIn(Points)
        Serie.Y.CopyDataIn(ChartData(5))
        Serie.LineStyle.Pattern = C1.Win.C1Chart.LinePatternEnum.None
        Serie.SymbolStyle.Shape = C1.Win.C1Chart.SymbolShapeEnum.Diamond
        Serie.SymbolStyle.Size = 4
        Serie.SymbolStyle.Color = Color.Red
        Serie.Label = "Mean"

    End Function

    ''' <summary>
    ''' Loads row 0 as Y and row 1 as X into group 0, plus row 2 as bubble sizes in Y1 when IsBubble
    ''' is set. In wizard mode the chart's existing first series keeps its styling and receives the
    ''' new data; otherwise the list is cleared and one red diamond series without lines is built.
    ''' </summary>
    Public Function LoadScatterPlot(ByRef Chart As C1Chart, ByRef ChartData()() As Double, ByVal Scatter As Plot, Optional ByVal wizard As Boolean = False, Optional ByVal IsBubble As Boolean = False) As Boolean
        Dim i, j As Integer
        Dim Serie As C1.Win.C1Chart.ChartDataSeries
        Dim Points() As Integer
        Dim PointCount As Integer = Scatter.PointCount
        Dim SerieColl As C1.Win.C1Chart.ChartDataSeriesCollection
        If wizard Then
            SerieColl = Chart.ChartGroups(0).ChartData.SeriesList
            With SerieColl
                ' Adds a series so that Item(0) exists even on an empty list. When series were
                ' already present, the data goes into the old first series, and the loop below
                ' removes the new one along with the rest.
                .AddNewSeries()
                .Item(0).Y.CopyDataIn(ChartData(0))
                .Item(0).X.CopyDataIn(ChartData(1))
                If IsBubble Then
                    .Item(0).Y1.CopyDataIn(ChartData(2))
                End If
                ' Walks backwards so removals do not shift the indexes still to be visited;
                ' afterwards exactly one series remains.
                For i = .Count - 1 To 1 Step -1
                    .RemoveAt(i)
                Next
            End With
        Else
            Chart.ChartGroups(0).ChartData.SeriesList.Clear()
            Serie = Chart.ChartGroups(0).ChartData.SeriesList.AddNewSeries
            Serie.Y.CopyDataIn(ChartData(0))
            Serie.X.CopyDataIn(ChartData(1))
            If IsBubble Then
                Serie.Y1.CopyDataIn(ChartData(2))
            End If

            Serie.SymbolStyle.Color = Color.Red
            Serie.SymbolStyle.Shape = C1.Win.C1Chart.SymbolShapeEnum.Diamond
            Serie.SymbolStyle.Size = 6
            Serie.LineStyle.Pattern = C1.Win.C1Chart.LinePatternEnum.None
        End If

    End Function

    ''' <summary>
    ''' Turns rows 0..SerieCount-1 of ChartData into series at X = 1..PointCount, labeled from
    ''' SerieLabels, after setting the plot area's 3D elevation, rotation and depth.
    ''' </summary>
    Public Function LoadBarChart(ByRef Chart As C1Chart, ByRef ChartData()() As Double, ByVal ChartPlot As Plot) As Boolean
        Dim i, j, PointCount As Integer
        Dim nSeries As Integer = ChartPlot.SerieCount
        Dim SerieColl As C1.Win.C1Chart.ChartDataSeriesCollection
        Dim Points() As Integer
        PointCount = ChartPlot.PointCount
        Points = CType(Array.CreateInstance(GetType(Integer), PointCount), Integer())
        For i = 0 To PointCount - 1
            Points(i) = i + 1
        Next
        With Chart
            .ChartArea.PlotArea.View3D.Elevation = 5
            .ChartArea.PlotArea.View3D.Rotation = 10
            .ChartArea.PlotArea.View3D.Depth = 15
            ' Glass shading, like the dark gray line color below, applies only to a single series.
            If nSeries = 1 Then
                .ChartArea.PlotArea.View3D.Shading = C1.Win.C1Chart.ShadingEnum.Glass
            End If
            SerieColl = .ChartGroups(0).ChartData.SeriesList
            With SerieColl
                For i = 0 To nSeries - 1
                    ' New series are appended, but data is written to Item(i), so existing series
                    ' at the front are reused with their styling and the extras are trimmed below.
                    ' Example: two existing series and nSeries 3 give five series, items 0..2 are
                    ' filled, and items 4 and 3 are removed.
                    .AddNewSeries()
                    .Item(i).Label = ChartPlot.SerieLabels(i)
                    .Item(i).X.CopyDataIn(Points)
                    .Item(i).Y.CopyDataIn(ChartData(i))
                Next
                For i = .Count - 1 To nSeries Step -1
                    .RemoveAt(i)
                Next
                If nSeries = 1 Then
                    .Item(0).LineStyle.Color = Color.DarkGray
                End If
            End With
        End With
    End Function

    ''' <summary>
    ''' Fills the chart set up by InitializeErrorBar. Rows 0 and 2 are the interval ends, each
    ''' passed twice so the high-low-open-close bar spans from row 0 to row 2, and row 1 gives the
    ''' mean markers in group 1. The Y axes are then fitted to the interval ends with a 5% margin.
    ''' </summary>
    Public Function LoadErrorBar(ByRef Chart As C1Chart, ByRef ChartData()() As Double, ByVal Interval As ErrorBar) As Boolean
        Dim Serie As C1.Win.C1Chart.ChartDataSeries
        Dim i As Integer
        Dim PointCount As Integer = 0
        Dim nPoints As Integer = Interval.PointCount
        Dim LineGroup, BoxGroup As C1.Win.C1Chart.ChartGroup
        Dim Min As Double, Max As Double
        BoxGroup = Chart.ChartGroups(0)
        BoxGroup.ChartData.SeriesList.Clear()
        LineGroup = Chart.ChartGroups(1)
        LineGroup.ChartData.SeriesList.Clear()
        Dim Points() As Integer = CType(Array.CreateInstance(GetType(Integer), nPoints), Integer())

        For PointCount = 0 To nPoints - 1
            Points(PointCount) = PointCount + 1
        Next
        Serie = BoxGroup.ChartData.SeriesList.AddNewSeries
        Serie.X.CopyDataIn(Points)
        Serie.Y.CopyDataIn(ChartData(0))
        Serie.Y1.CopyDataIn(ChartData(2))
        Serie.Y2.CopyDataIn(ChartData(0))
        Serie.Y3.CopyDataIn(ChartData(2))
        Serie.Label = "Bar"
        Serie = LineGroup.ChartData.SeriesList.AddNewSeries
        Serie.Label = "Mean"
        Serie.X.CopyDataIn(Points)
        Serie.Y.CopyDataIn(ChartData(1))
        If Not Interval.ShowLines Then
            Serie.LineStyle.Pattern = C1.Win.C1Chart.LinePatternEnum.None
        End If
        Serie.SymbolStyle.Shape = C1.Win.C1Chart.SymbolShapeEnum.Confirm
        Serie.SymbolStyle.Color = Color.Black
        ' Despite the names, Max starts at Double.MaxValue and becomes the smallest row 0 value,
        ' while Min starts at Double.MinValue and becomes the largest row 2 value.
        Min = Double.MinValue
        Max = Double.MaxValue
        For i = 0 To Interval.PointCount - 1
            If Max > ChartData(0)(i) Then Max = ChartData(0)(i)
            If Min < ChartData(2)(i) Then Min = ChartData(2)(i)
        Next
        ' Pushes each bound outward by 5% of its absolute value: a low of 10 becomes 9.5 and -10
        ' becomes -10.5, while a high of 20 becomes 21 and -20 becomes -19. A bound of 0 stays 0
        ' because Math.Sign returns 0.
        Max -= Math.Sign(Max) * Max * 0.05
        Min += Math.Sign(Min) * Min * 0.05

        ' The low bound goes to the axis Min and the high bound to the axis Max; Y2 gets the same
        ' range so both axes scale alike.
        Chart.ChartArea.AxisY.Min = Max
        Chart.ChartArea.AxisY.Max = Min
        Chart.ChartArea.AxisY2.Min = Max
        Chart.ChartArea.AxisY2.Max = Min

    End Function

    Public Enum RegPlot
        response
        fit
        residu
        studentized
        jackknife
        sqrtresidual
    End Enum

End Module
