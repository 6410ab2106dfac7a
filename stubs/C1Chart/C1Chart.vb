' Stands in for ComponentOne C1Chart (C1.Win.C1Chart.C1Chart), the 2D chart control: holds the
' object model (C1Chart.Model.vb), saves and loads it as a string (C1Chart.Xml.vb) and draws it
' plainly with GDI+ (C1Chart.Render.vb).
Imports System.ComponentModel

Namespace C1.Win.C1Chart

    Public Class C1Chart
        Inherits Control
        Implements ISupportInitialize

        Private m_ChartArea As Area
        Private m_ChartGroups As ChartGroups
        Private m_Header As Title
        Private m_Footer As Title
        Private m_Legend As Legend
        Private m_Style As Style
        Private m_DataSource As Object
        Private m_AutoScroll As Boolean
        Private m_AutoScrollMargin As Size
        Private m_AutoScrollMinSize As Size
        Private m_Initializing As Boolean

        ''' <summary>
        ''' A new chart holds sample data (four series of five points in Group0) until the
        ''' program replaces it, as the chart wizard's preview expects.
        ''' </summary>
        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            m_ChartArea = New Area(Me)
            m_ChartGroups = New ChartGroups(Me)
            m_Header = New Title(Me)
            m_Footer = New Title(Me)
            m_Legend = New Legend(Me)
            m_Style = New Style(Me)
            m_Style.BackColor = SystemColors.Control
            m_ChartArea.PlotArea.BackColor = Color.White
            Dim sample(,) As Double = {{20, 22, 19, 24, 25}, {8, 12, 10, 12, 15}, {10, 16, 17, 15, 23}, {16, 19, 15, 22, 18}}
            For s As Integer = 0 To 3
                With m_ChartGroups.Group0.ChartData.SeriesList.AddNewSeries()
                    For i As Integer = 0 To 4
                        .X.Add(i + 1)
                        .Y.Add(sample(s, i))
                    Next
                End With
            Next
        End Sub

        Public ReadOnly Property ChartArea() As Area
            Get
                Return m_ChartArea
            End Get
        End Property

        Public ReadOnly Property ChartGroups() As ChartGroups
            Get
                Return m_ChartGroups
            End Get
        End Property

        Public ReadOnly Property Header() As Title
            Get
                Return m_Header
            End Get
        End Property

        Public ReadOnly Property Footer() As Title
            Get
                Return m_Footer
            End Get
        End Property

        Public ReadOnly Property Legend() As Legend
            Get
                Return m_Legend
            End Get
        End Property

        Public ReadOnly Property Style() As Style
            Get
                Return m_Style
            End Get
        End Property

        ''' <summary>Kept only; the chart is filled through its series.</summary>
        <Browsable(False), DefaultValue(CType(Nothing, Object))>
        Public Property DataSource() As Object
            Get
                Return m_DataSource
            End Get
            Set(ByVal value As Object)
                m_DataSource = value
            End Set
        End Property

        Public Property AutoScroll() As Boolean
            Get
                Return m_AutoScroll
            End Get
            Set(ByVal value As Boolean)
                m_AutoScroll = value
            End Set
        End Property

        Public Property AutoScrollMargin() As Size
            Get
                Return m_AutoScrollMargin
            End Get
            Set(ByVal value As Size)
                m_AutoScrollMargin = value
            End Set
        End Property

        Public Property AutoScrollMinSize() As Size
            Get
                Return m_AutoScrollMinSize
            End Get
            Set(ByVal value As Size)
                m_AutoScrollMinSize = value
            End Set
        End Property

        ''' <summary>
        ''' The designer's saved layout: the same text as SaveChartToString. A text this chart did
        ''' not write is ignored and the chart keeps what it holds.
        ''' </summary>
        <Browsable(False)>
        Public Property PropBag() As String
            Get
                Return SaveChartToString()
            End Get
            Set(ByVal value As String)
                LoadChartFromString(value)
            End Set
        End Property

        Private Function Parts() As Dictionary(Of String, Object)
            Dim d As New Dictionary(Of String, Object)
            d.Add("Style", m_Style)
            d.Add("Header", m_Header)
            d.Add("Footer", m_Footer)
            d.Add("Legend", m_Legend)
            d.Add("ChartArea", m_ChartArea)
            d.Add("ChartGroups", m_ChartGroups)
            Return d
        End Function

        ''' <summary>The whole chart (styles, titles, axes, groups, series and their data) as XML.</summary>
        Public Function SaveChartToString() As String
            Return ChartXml.Save("C1Chart2D", Parts())
        End Function

        ''' <summary>Restores a chart saved by SaveChartToString into this chart's objects.</summary>
        Public Sub LoadChartFromString(ByVal s As String)
            ChartXml.Load(s, "C1Chart2D", Parts())
            Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            m_Initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            m_Initializing = False
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If m_Initializing Then Return
            Try
                Draw(e.Graphics, ClientRectangle)
            Catch ex As Exception
                e.Graphics.DrawString(ex.Message, Font, Brushes.Red, 2, 2)
            End Try
        End Sub

    End Class

End Namespace
