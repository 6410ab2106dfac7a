' Stands in for ComponentOne C1Chart (namespace C1.Win.C1Chart): the chart's object model
' (enums, chart groups, chart data, series, axes, titles, legend, styles) as the program uses it.
' Written from the program's calls (ChartTools.vb, frmChartWizard*.vb, frmMain.Documents.vb, the
' multivariate dialogs' setupChart). Drawing is in C1Chart.Render.vb, saving in C1Chart.Xml.vb.
Imports System.ComponentModel
Imports System.Collections.ObjectModel

Namespace C1.Win.C1Chart

    Public Enum AlignHorzEnum
        Near = 0
        Far = 1
        Center = 2
        General = 3
    End Enum

    Public Enum AnnotationMethodEnum
        Values = 0
        ValueLabels = 1
    End Enum

    ' 4, 7 and 9 are used by number (frmMultivariatePCA.EventsAndOutput.vb:545-555).
    Public Enum BorderStyleEnum
        None = 0
        Solid = 1
        Dash = 2
        Dot = 3
        Inset = 4
        Shadow = 5
        Groove = 6
        Raised = 7
        Fillet = 8
        [Double] = 9
        DoubleLine = 10
        NoBorder = 11
        Thin = 12
        ThinLine = 13
    End Enum

    Public Enum Chart2DTypeEnum
        XYPlot = 0
        Pie = 1
        Bar = 2
        Area = 3
        Polar = 4
        Radar = 5
        Bubble = 6
        HiLo = 7
        HiLoOpenClose = 8
        Candle = 9
    End Enum

    ' 1 is used by number (frmMultivariatePCA.EventsAndOutput.vb:553).
    Public Enum CompassEnum
        West = 0
        North = 1
        East = 2
        South = 3
    End Enum

    Public Enum FitTypeEnum
        Line = 0
        Spline = 1
    End Enum

    Public Enum LinePatternEnum
        None = 0
        Solid = 1
        Dash = 2
        Dot = 3
        DashDot = 4
    End Enum

    Public Enum PrintScaleEnum
        None = 0
        Zoom = 3
    End Enum

    Public Enum ShadingEnum
        None = 0
        Plain = 1
        Glass = 2
    End Enum

    Public Enum SymbolShapeEnum
        None = 0
        Dot = 1
        Box = 2
        Tri = 3
        DownTriangle = 4
        Diamond = 5
        Star = 6
        Cross = 7
        Circle = 8
        Dash = 9
        Confirm = 10
    End Enum

    Public Enum TickMarksEnum
        None = 0
        Outside = 1
        Inside = 2
        Cross = 3
    End Enum

    ''' <summary>
    ''' Base of every sub-object of a chart: a changed value repaints the control that owns it.
    ''' Shown expandable in a PropertyGrid.
    ''' </summary>
    <TypeConverter(GetType(ExpandableObjectConverter)), EditorBrowsable(EditorBrowsableState.Never)>
    Public MustInherit Class ChartObject
        Friend Owner As Control

        Friend Sub New(ByVal owner As Control)
            Me.Owner = owner
        End Sub

        Protected Sub SetValue(Of T)(ByRef field As T, ByVal value As T)
            field = value
            Changed()
        End Sub

        Friend Sub Changed()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub

        Public Overrides Function ToString() As String
            Return ""
        End Function
    End Class

    ''' <summary>Collections the XML reader can refill: clear, then add new items one by one.</summary>
    Friend Interface IChartCollection
        Sub Clear()
        Function AddNew() As Object
    End Interface

    Public Class Border
        Inherits ChartObject
        Private m_BorderStyle As BorderStyleEnum = BorderStyleEnum.None
        Private m_Thickness As Integer = 1
        Private m_Color As Color = Color.Black

        Friend Sub New(ByVal owner As Control)
            MyBase.New(owner)
        End Sub

        Public Property BorderStyle() As BorderStyleEnum
            Get
                Return m_BorderStyle
            End Get
            Set(ByVal value As BorderStyleEnum)
                SetValue(m_BorderStyle, value)
            End Set
        End Property

        Public Property Thickness() As Integer
            Get
                Return m_Thickness
            End Get
            Set(ByVal value As Integer)
                SetValue(m_Thickness, value)
            End Set
        End Property

        Public Property Color() As Color
            Get
                Return m_Color
            End Get
            Set(ByVal value As Color)
                SetValue(m_Color, value)
            End Set
        End Property
    End Class

    Public Class Style
        Inherits ChartObject
        Private m_BackColor As Color = Color.Transparent
        Private m_ForeColor As Color = Color.Black
        Private m_Font As Font = Control.DefaultFont
        Private m_HorizontalAlignment As AlignHorzEnum = AlignHorzEnum.Center
        Private m_Border As Border

        Friend Sub New(ByVal owner As Control)
            MyBase.New(owner)
            m_Border = New Border(owner)
        End Sub

        Public Property BackColor() As Color
            Get
                Return m_BackColor
            End Get
            Set(ByVal value As Color)
                SetValue(m_BackColor, value)
            End Set
        End Property

        Public Property ForeColor() As Color
            Get
                Return m_ForeColor
            End Get
            Set(ByVal value As Color)
                SetValue(m_ForeColor, value)
            End Set
        End Property

        Public Property Font() As Font
            Get
                Return m_Font
            End Get
            Set(ByVal value As Font)
                SetValue(m_Font, value)
            End Set
        End Property

        Public Property HorizontalAlignment() As AlignHorzEnum
            Get
                Return m_HorizontalAlignment
            End Get
            Set(ByVal value As AlignHorzEnum)
                SetValue(m_HorizontalAlignment, value)
            End Set
        End Property

        Public ReadOnly Property Border() As Border
            Get
                Return m_Border
            End Get
        End Property
    End Class

    ''' <summary>The chart's Header and Footer.</summary>
    Public Class Title
        Inherits ChartObject
        Private m_Text As String = ""
        Private m_Visible As Boolean = True
        Private m_Style As Style

        Friend Sub New(ByVal owner As Control)
            MyBase.New(owner)
            m_Style = New Style(owner)
        End Sub

        Public Property Text() As String
            Get
                Return m_Text
            End Get
            Set(ByVal value As String)
                SetValue(m_Text, value)
            End Set
        End Property

        Public Property Visible() As Boolean
            Get
                Return m_Visible
            End Get
            Set(ByVal value As Boolean)
                SetValue(m_Visible, value)
            End Set
        End Property

        Public ReadOnly Property Style() As Style
            Get
                Return m_Style
            End Get
        End Property
    End Class

    Public Class Legend
        Inherits Title
        Private m_Compass As CompassEnum = CompassEnum.East

        Friend Sub New(ByVal owner As Control)
            MyBase.New(owner)
            Visible = False
        End Sub

        Public Property Compass() As CompassEnum
            Get
                Return m_Compass
            End Get
            Set(ByVal value As CompassEnum)
                SetValue(m_Compass, value)
            End Set
        End Property
    End Class

    Public Class ChartGridStyle
        Inherits ChartObject
        Private m_Visible As Boolean
        Private m_Color As Color = Color.LightGray
        Private m_Pattern As LinePatternEnum = LinePatternEnum.Dash

        Friend Sub New(ByVal owner As Control)
            MyBase.New(owner)
        End Sub

        Public Property Visible() As Boolean
            Get
                Return m_Visible
            End Get
            Set(ByVal value As Boolean)
                SetValue(m_Visible, value)
            End Set
        End Property

        Public Property Color() As Color
            Get
                Return m_Color
            End Get
            Set(ByVal value As Color)
                SetValue(m_Color, value)
            End Set
        End Property

        Public Property Pattern() As LinePatternEnum
            Get
                Return m_Pattern
            End Get
            Set(ByVal value As LinePatternEnum)
                SetValue(m_Pattern, value)
            End Set
        End Property
    End Class

    Public Class ValueLabel
        Inherits ChartObject
        Private m_NumericValue As Double
        Private m_Text As String = ""

        Friend Sub New(ByVal owner As Control)
            MyBase.New(owner)
        End Sub

        Public Property NumericValue() As Double
            Get
                Return m_NumericValue
            End Get
            Set(ByVal value As Double)
                SetValue(m_NumericValue, value)
            End Set
        End Property

        Public Property Text() As String
            Get
                Return m_Text
            End Get
            Set(ByVal value As String)
                SetValue(m_Text, value)
            End Set
        End Property
    End Class

    ''' <summary>A list of chart sub-objects that repaints its chart when it changes.</summary>
    <TypeConverter(GetType(CollectionConverter)), EditorBrowsable(EditorBrowsableState.Never)>
    Public MustInherit Class ChartObjectCollection(Of T As ChartObject)
        Inherits Collection(Of T)
        Implements IChartCollection
        Friend Owner As Control

        Friend Sub New(ByVal owner As Control)
            Me.Owner = owner
        End Sub

        Friend MustOverride Function CreateItem() As T

        Private Function AddNew() As Object Implements IChartCollection.AddNew
            Dim item As T = CreateItem()
            Add(item)
            Return item
        End Function

        Private Sub ClearAll() Implements IChartCollection.Clear
            Clear()
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
            MyBase.InsertItem(index, item)
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
    End Class

    Public Class ValueLabelsCollection
        Inherits ChartObjectCollection(Of ValueLabel)

        Friend Sub New(ByVal owner As Control)
            MyBase.New(owner)
        End Sub

        Friend Overrides Function CreateItem() As ValueLabel
            Return New ValueLabel(Owner)
        End Function

        Public Function AddNewLabel() As ValueLabel
            Dim vl As ValueLabel = CreateItem()
            Add(vl)
            Return vl
        End Function
    End Class

    Public Class Axis
        Inherits ChartObject
        Private m_Text As String = ""
        Private m_Visible As Boolean = True
        Private m_ForeColor As Color = Color.Black
        Private m_Min As Double
        Private m_Max As Double
        Private m_AutoMin As Boolean = True
        Private m_AutoMax As Boolean = True
        Private m_UnitMajor As Double
        Private m_TickMinor As TickMarksEnum = TickMarksEnum.Outside
        Private m_AnnoMethod As AnnotationMethodEnum = AnnotationMethodEnum.Values
        Private m_ValueLabels As ValueLabelsCollection
        Private m_GridMajor As ChartGridStyle

        Friend Sub New(ByVal owner As Control, ByVal visible As Boolean)
            MyBase.New(owner)
            m_Visible = visible
            m_ValueLabels = New ValueLabelsCollection(owner)
            m_GridMajor = New ChartGridStyle(owner)
        End Sub

        Public Property Text() As String
            Get
                Return m_Text
            End Get
            Set(ByVal value As String)
                SetValue(m_Text, value)
            End Set
        End Property

        Public Property Visible() As Boolean
            Get
                Return m_Visible
            End Get
            Set(ByVal value As Boolean)
                SetValue(m_Visible, value)
            End Set
        End Property

        Public Property ForeColor() As Color
            Get
                Return m_ForeColor
            End Get
            Set(ByVal value As Color)
                SetValue(m_ForeColor, value)
            End Set
        End Property

        ''' <summary>Setting Min or Max turns the automatic end off.</summary>
        Public Property Min() As Double
            Get
                Return m_Min
            End Get
            Set(ByVal value As Double)
                m_AutoMin = False
                SetValue(m_Min, value)
            End Set
        End Property

        Public Property Max() As Double
            Get
                Return m_Max
            End Get
            Set(ByVal value As Double)
                m_AutoMax = False
                SetValue(m_Max, value)
            End Set
        End Property

        Public Property AutoMin() As Boolean
            Get
                Return m_AutoMin
            End Get
            Set(ByVal value As Boolean)
                SetValue(m_AutoMin, value)
            End Set
        End Property

        Public Property AutoMax() As Boolean
            Get
                Return m_AutoMax
            End Get
            Set(ByVal value As Boolean)
                SetValue(m_AutoMax, value)
            End Set
        End Property

        ''' <summary>Distance between labelled ticks; 0 chooses one.</summary>
        Public Property UnitMajor() As Double
            Get
                Return m_UnitMajor
            End Get
            Set(ByVal value As Double)
                SetValue(m_UnitMajor, value)
            End Set
        End Property

        Public Property TickMinor() As TickMarksEnum
            Get
                Return m_TickMinor
            End Get
            Set(ByVal value As TickMarksEnum)
                SetValue(m_TickMinor, value)
            End Set
        End Property

        Public Property AnnoMethod() As AnnotationMethodEnum
            Get
                Return m_AnnoMethod
            End Get
            Set(ByVal value As AnnotationMethodEnum)
                SetValue(m_AnnoMethod, value)
            End Set
        End Property

        <Browsable(False)>
        Public ReadOnly Property ValueLabels() As ValueLabelsCollection
            Get
                Return m_ValueLabels
            End Get
        End Property

        Public ReadOnly Property GridMajor() As ChartGridStyle
            Get
                Return m_GridMajor
            End Get
        End Property
    End Class

    Public Class View3D
        Inherits ChartObject
        Private m_Depth As Integer = 10
        Private m_Elevation As Integer = 20
        Private m_Rotation As Integer = 20
        Private m_Shading As ShadingEnum = ShadingEnum.Plain

        Friend Sub New(ByVal owner As Control)
            MyBase.New(owner)
        End Sub

        Public Property Depth() As Integer
            Get
                Return m_Depth
            End Get
            Set(ByVal value As Integer)
                SetValue(m_Depth, value)
            End Set
        End Property

        Public Property Elevation() As Integer
            Get
                Return m_Elevation
            End Get
            Set(ByVal value As Integer)
                SetValue(m_Elevation, value)
            End Set
        End Property

        Public Property Rotation() As Integer
            Get
                Return m_Rotation
            End Get
            Set(ByVal value As Integer)
                SetValue(m_Rotation, value)
            End Set
        End Property

        Public Property Shading() As ShadingEnum
            Get
                Return m_Shading
            End Get
            Set(ByVal value As ShadingEnum)
                SetValue(m_Shading, value)
            End Set
        End Property
    End Class

    Public Class PlotArea
        Inherits ChartObject
        Private m_BackColor As Color = Color.Transparent
        Private m_Boxed As Boolean
        Private m_View3D As View3D

        Friend Sub New(ByVal owner As Control)
            MyBase.New(owner)
            m_View3D = New View3D(owner)
        End Sub

        Public Property BackColor() As Color
            Get
                Return m_BackColor
            End Get
            Set(ByVal value As Color)
                SetValue(m_BackColor, value)
            End Set
        End Property

        Public Property Boxed() As Boolean
            Get
                Return m_Boxed
            End Get
            Set(ByVal value As Boolean)
                SetValue(m_Boxed, value)
            End Set
        End Property

        Public ReadOnly Property View3D() As View3D
            Get
                Return m_View3D
            End Get
        End Property
    End Class

    ''' <summary>The chart's ChartArea: style, plot area and the three axes.</summary>
    Public Class Area
        Inherits ChartObject
        Private m_Inverted As Boolean
        Private m_Style As Style
        Private m_PlotArea As PlotArea
        Private m_AxisX, m_AxisY, m_AxisY2 As Axis

        Friend Sub New(ByVal owner As Control)
            MyBase.New(owner)
            m_Style = New Style(owner)
            m_PlotArea = New PlotArea(owner)
            m_AxisX = New Axis(owner, True)
            m_AxisY = New Axis(owner, True)
            m_AxisY2 = New Axis(owner, False)
        End Sub

        ''' <summary>True puts the X axis vertically and the Y axis horizontally.</summary>
        Public Property Inverted() As Boolean
            Get
                Return m_Inverted
            End Get
            Set(ByVal value As Boolean)
                SetValue(m_Inverted, value)
            End Set
        End Property

        Public ReadOnly Property Style() As Style
            Get
                Return m_Style
            End Get
        End Property

        Public ReadOnly Property PlotArea() As PlotArea
            Get
                Return m_PlotArea
            End Get
        End Property

        Public ReadOnly Property AxisX() As Axis
            Get
                Return m_AxisX
            End Get
        End Property

        Public ReadOnly Property AxisY() As Axis
            Get
                Return m_AxisY
            End Get
        End Property

        Public ReadOnly Property AxisY2() As Axis
            Get
                Return m_AxisY2
            End Get
        End Property
    End Class

    Public Class ChartLineStyle
        Inherits ChartObject
        Private m_Pattern As LinePatternEnum = LinePatternEnum.Solid
        Private m_Color As Color
        Private m_Thickness As Integer = 1

        Friend Sub New(ByVal owner As Control, ByVal color As Color)
            MyBase.New(owner)
            m_Color = color
        End Sub

        Public Property Pattern() As LinePatternEnum
            Get
                Return m_Pattern
            End Get
            Set(ByVal value As LinePatternEnum)
                SetValue(m_Pattern, value)
            End Set
        End Property

        Public Property Color() As Color
            Get
                Return m_Color
            End Get
            Set(ByVal value As Color)
                SetValue(m_Color, value)
            End Set
        End Property

        Public Property Thickness() As Integer
            Get
                Return m_Thickness
            End Get
            Set(ByVal value As Integer)
                SetValue(m_Thickness, value)
            End Set
        End Property
    End Class

    Public Class ChartSymbolStyle
        Inherits ChartObject
        Private m_Shape As SymbolShapeEnum
        Private m_Color As Color
        Private m_Size As Integer = 5

        Friend Sub New(ByVal owner As Control, ByVal shape As SymbolShapeEnum, ByVal color As Color)
            MyBase.New(owner)
            m_Shape = shape
            m_Color = color
        End Sub

        Public Property Shape() As SymbolShapeEnum
            Get
                Return m_Shape
            End Get
            Set(ByVal value As SymbolShapeEnum)
                SetValue(m_Shape, value)
            End Set
        End Property

        Public Property Color() As Color
            Get
                Return m_Color
            End Get
            Set(ByVal value As Color)
                SetValue(m_Color, value)
            End Set
        End Property

        Public Property Size() As Integer
            Get
                Return m_Size
            End Get
            Set(ByVal value As Integer)
                SetValue(m_Size, value)
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One array of a series (X, Y, Y1, Y2, Y3) holding numbers, or the series' PointData
    ''' holding PointF values.
    ''' </summary>
    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Class ChartDataArray
        Private ReadOnly m_Values As New List(Of Object)
        Friend Owner As Control

        Friend Sub New(ByVal owner As Control)
            Me.Owner = owner
        End Sub

        Public ReadOnly Property Length() As Integer
            Get
                Return m_Values.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Object
            Get
                Return m_Values(index)
            End Get
        End Property

        ''' <summary>Replaces the values with those of an array (Double(), Integer(), Single()...).</summary>
        Public Sub CopyDataIn(ByVal data As Object)
            m_Values.Clear()
            If data IsNot Nothing Then
                For Each v As Object In CType(data, Array)
                    m_Values.Add(Convert(v))
                Next
            End If
            Changed()
        End Sub

        ''' <summary>Appends one value and returns its index.</summary>
        Public Function Add(ByVal value As Object) As Integer
            m_Values.Add(Convert(value))
            Changed()
            Return m_Values.Count - 1
        End Function

        ''' <summary>Copies the values into an array (PointF() for PointData) from index on.</summary>
        Public Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            Dim t As Type = array.GetType().GetElementType()
            For i As Integer = 0 To m_Values.Count - 1
                If TypeOf m_Values(i) Is PointF OrElse t Is GetType(Object) Then
                    array.SetValue(m_Values(i), index + i)
                Else
                    array.SetValue(System.Convert.ChangeType(m_Values(i), t, Globalization.CultureInfo.InvariantCulture), index + i)
                End If
            Next
        End Sub

        Public Overrides Function ToString() As String
            Return "(" & m_Values.Count & ")"
        End Function

        ''' <summary>The value at i as a number; NaN when missing or not a number.</summary>
        Friend Function Value(ByVal i As Integer) As Double
            If i < 0 OrElse i >= m_Values.Count OrElse Not TypeOf m_Values(i) Is Double Then Return Double.NaN
            Return CDbl(m_Values(i))
        End Function

        Friend Sub AddPoint(ByVal p As PointF)
            m_Values.Add(p)
        End Sub

        Private Shared Function Convert(ByVal v As Object) As Object
            If TypeOf v Is PointF Then Return v
            If v Is Nothing OrElse IsDBNull(v) Then Return Double.NaN
            If TypeOf v Is Date Then Return CDate(v).ToOADate()
            Try
                Return System.Convert.ToDouble(v, Globalization.CultureInfo.InvariantCulture)
            Catch ex As Exception
                Return Double.NaN
            End Try
        End Function

        Private Sub Changed()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
    End Class

    Public Class ChartDataSeries
        Inherits ChartObject
        Private m_Label As String = ""
        Private m_FitType As FitTypeEnum = FitTypeEnum.Line
        Private m_Offset As Integer
        Private m_LineStyle As ChartLineStyle
        Private m_SymbolStyle As ChartSymbolStyle
        Private ReadOnly m_Data(4) As ChartDataArray

        Friend Sub New(ByVal owner As Control, ByVal index As Integer)
            MyBase.New(owner)
            Dim c As Color = Palette(index Mod Palette.Length)
            Dim shapes() As SymbolShapeEnum = {SymbolShapeEnum.Box, SymbolShapeEnum.Dot, SymbolShapeEnum.Tri, SymbolShapeEnum.Diamond, SymbolShapeEnum.Star, SymbolShapeEnum.Cross}
            m_Label = "Series " & index
            m_LineStyle = New ChartLineStyle(owner, c)
            m_SymbolStyle = New ChartSymbolStyle(owner, shapes(index Mod shapes.Length), c)
            For i As Integer = 0 To 4
                m_Data(i) = New ChartDataArray(owner)
            Next
        End Sub

        Friend Shared ReadOnly Palette() As Color = {Color.SteelBlue, Color.IndianRed, Color.SeaGreen, Color.Goldenrod, Color.MediumPurple, Color.DarkCyan, Color.Sienna, Color.HotPink}

        Public Property Label() As String
            Get
                Return m_Label
            End Get
            Set(ByVal value As String)
                SetValue(m_Label, value)
            End Set
        End Property

        Public Property FitType() As FitTypeEnum
            Get
                Return m_FitType
            End Get
            Set(ByVal value As FitTypeEnum)
                SetValue(m_FitType, value)
            End Set
        End Property

        ''' <summary>For a pie, how far (pixels) the series' slice is pulled out of the centre.</summary>
        Public Property Offset() As Integer
            Get
                Return m_Offset
            End Get
            Set(ByVal value As Integer)
                SetValue(m_Offset, value)
            End Set
        End Property

        Public ReadOnly Property LineStyle() As ChartLineStyle
            Get
                Return m_LineStyle
            End Get
        End Property

        Public ReadOnly Property SymbolStyle() As ChartSymbolStyle
            Get
                Return m_SymbolStyle
            End Get
        End Property

        <Browsable(False)>
        Public ReadOnly Property X() As ChartDataArray
            Get
                Return m_Data(0)
            End Get
        End Property

        <Browsable(False)>
        Public ReadOnly Property Y() As ChartDataArray
            Get
                Return m_Data(1)
            End Get
        End Property

        <Browsable(False)>
        Public ReadOnly Property Y1() As ChartDataArray
            Get
                Return m_Data(2)
            End Get
        End Property

        <Browsable(False)>
        Public ReadOnly Property Y2() As ChartDataArray
            Get
                Return m_Data(3)
            End Get
        End Property

        <Browsable(False)>
        Public ReadOnly Property Y3() As ChartDataArray
            Get
                Return m_Data(4)
            End Get
        End Property

        ''' <summary>Number of points: the longer of X and Y.</summary>
        Public ReadOnly Property Length() As Integer
            Get
                Return Math.Max(X.Length, Y.Length)
            End Get
        End Property

        ''' <summary>The points as PointF (X, Y); a point missing from X is a hole (X NaN), drawn nowhere.</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public ReadOnly Property PointData() As ChartDataArray
            Get
                Dim pd As New ChartDataArray(Nothing)
                For i As Integer = 0 To Length - 1
                    pd.AddPoint(New PointF(CSng(XAt(i)), CSng(Y.Value(i))))
                Next
                Return pd
            End Get
        End Property

        Friend Function XAt(ByVal i As Integer) As Double
            If i < X.Length Then Return X.Value(i)
            Return Double.NaN
        End Function
    End Class

    Public Class ChartDataSeriesCollection
        Inherits ChartObjectCollection(Of ChartDataSeries)

        Friend Sub New(ByVal owner As Control)
            MyBase.New(owner)
        End Sub

        Friend Overrides Function CreateItem() As ChartDataSeries
            Return New ChartDataSeries(Owner, Count)
        End Function

        Public Function AddNewSeries() As ChartDataSeries
            Dim s As ChartDataSeries = CreateItem()
            Add(s)
            Return s
        End Function
    End Class

    Public Class ChartData
        Inherits ChartObject
        Private m_SeriesList As ChartDataSeriesCollection

        Friend Sub New(ByVal owner As Control)
            MyBase.New(owner)
            m_SeriesList = New ChartDataSeriesCollection(owner)
        End Sub

        Public ReadOnly Property SeriesList() As ChartDataSeriesCollection
            Get
                Return m_SeriesList
            End Get
        End Property
    End Class

    Public Class HiLoData
        Inherits ChartObject
        Private m_FullWidth As Boolean

        Friend Sub New(ByVal owner As Control)
            MyBase.New(owner)
        End Sub

        ''' <summary>Open and close ticks span the whole width given to a point.</summary>
        Public Property FullWidth() As Boolean
            Get
                Return m_FullWidth
            End Get
            Set(ByVal value As Boolean)
                SetValue(m_FullWidth, value)
            End Set
        End Property
    End Class

    Public Class Radar
        Inherits ChartObject
        Private m_Filled As Boolean

        Friend Sub New(ByVal owner As Control)
            MyBase.New(owner)
        End Sub

        Public Property Filled() As Boolean
            Get
                Return m_Filled
            End Get
            Set(ByVal value As Boolean)
                SetValue(m_Filled, value)
            End Set
        End Property
    End Class

    Public Class ChartGroup
        Inherits ChartObject
        Private m_ChartType As Chart2DTypeEnum = Chart2DTypeEnum.XYPlot
        Private m_Use3D As Boolean
        Private m_Stacked As Boolean
        Private m_ChartData As ChartData
        Private m_HiLoData As HiLoData
        Private m_Radar As Radar

        Friend Sub New(ByVal owner As Control)
            MyBase.New(owner)
            m_ChartData = New ChartData(owner)
            m_HiLoData = New HiLoData(owner)
            m_Radar = New Radar(owner)
        End Sub

        Public Property ChartType() As Chart2DTypeEnum
            Get
                Return m_ChartType
            End Get
            Set(ByVal value As Chart2DTypeEnum)
                SetValue(m_ChartType, value)
            End Set
        End Property

        Public Property Use3D() As Boolean
            Get
                Return m_Use3D
            End Get
            Set(ByVal value As Boolean)
                SetValue(m_Use3D, value)
            End Set
        End Property

        Public Property Stacked() As Boolean
            Get
                Return m_Stacked
            End Get
            Set(ByVal value As Boolean)
                SetValue(m_Stacked, value)
            End Set
        End Property

        Public ReadOnly Property ChartData() As ChartData
            Get
                Return m_ChartData
            End Get
        End Property

        Public ReadOnly Property HiLoData() As HiLoData
            Get
                Return m_HiLoData
            End Get
        End Property

        Public ReadOnly Property Radar() As Radar
            Get
                Return m_Radar
            End Get
        End Property
    End Class

    ''' <summary>The chart's two groups; Item(0) is Group0 and Item(1) is Group1.</summary>
    Public Class ChartGroups
        Inherits ChartObject
        Private ReadOnly m_Groups(1) As ChartGroup

        Friend Sub New(ByVal owner As Control)
            MyBase.New(owner)
            m_Groups(0) = New ChartGroup(owner)
            m_Groups(1) = New ChartGroup(owner)
        End Sub

        Public ReadOnly Property Group0() As ChartGroup
            Get
                Return m_Groups(0)
            End Get
        End Property

        Public ReadOnly Property Group1() As ChartGroup
            Get
                Return m_Groups(1)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As ChartGroup
            Get
                Return m_Groups(index)
            End Get
        End Property
    End Class

End Namespace
