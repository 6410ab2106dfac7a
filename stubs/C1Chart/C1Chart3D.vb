' Stands in for ComponentOne C1Chart3D (namespace C1.Win.C1Chart3D): the 3D chart control with
' the object model the program uses (ChartGroups.Group0.ChartData.SetGrid.GridData, Header,
' Footer, Legend, AreaStyle; its styles and titles are the 2D chart's classes) and a plain
' wire-frame drawing of the grid data; it saves and loads itself as a string like the 2D chart.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports C1.Win.C1Chart

Namespace C1.Win.C1Chart3D

    ' The 3D chart shares the 2D chart's Style, Border, Title and Legend classes. Its border
    ' styles carry the numbers of C1.Win.C1Chart.BorderStyleEnum, so a value of this enum
    ' assigned to AreaStyle.Border.BorderStyle keeps its meaning.
    Public Enum BorderStyleEnum
        None = C1.Win.C1Chart.BorderStyleEnum.None
        Solid = C1.Win.C1Chart.BorderStyleEnum.Solid
        Inset = C1.Win.C1Chart.BorderStyleEnum.Inset
        Raised = C1.Win.C1Chart.BorderStyleEnum.Raised
        Thin = C1.Win.C1Chart.BorderStyleEnum.Thin
    End Enum

    ''' <summary>The grid of Z values: GridData(i, j) is the height at row i, column j.</summary>
    Public Class Chart3DDataSetGrid
        Inherits ChartObject
        Private m_GridData As Double(,)

        Friend Sub New(ByVal owner As Control)
            MyBase.New(owner)
            m_GridData = New Double(4, 4) {}
        End Sub

        <Browsable(False)>
        Public Property GridData() As Double(,)
            Get
                Return m_GridData
            End Get
            Set(ByVal value As Double(,))
                SetValue(m_GridData, value)
            End Set
        End Property

        Public ReadOnly Property RowCount() As Integer
            Get
                Return If(m_GridData Is Nothing, 0, m_GridData.GetLength(0))
            End Get
        End Property

        Public ReadOnly Property ColumnCount() As Integer
            Get
                Return If(m_GridData Is Nothing, 0, m_GridData.GetLength(1))
            End Get
        End Property
    End Class

    Public Class Chart3DData
        Inherits ChartObject
        Private m_SetGrid As Chart3DDataSetGrid

        Friend Sub New(ByVal owner As Control)
            MyBase.New(owner)
            m_SetGrid = New Chart3DDataSetGrid(owner)
        End Sub

        Public ReadOnly Property SetGrid() As Chart3DDataSetGrid
            Get
                Return m_SetGrid
            End Get
        End Property
    End Class

    Public Class Chart3DGroup
        Inherits ChartObject
        Private m_ChartData As Chart3DData

        Friend Sub New(ByVal owner As Control)
            MyBase.New(owner)
            m_ChartData = New Chart3DData(owner)
        End Sub

        Public ReadOnly Property ChartData() As Chart3DData
            Get
                Return m_ChartData
            End Get
        End Property
    End Class

    Public Class Chart3DGroups
        Inherits ChartObject
        Private m_Group0 As Chart3DGroup

        Friend Sub New(ByVal owner As Control)
            MyBase.New(owner)
            m_Group0 = New Chart3DGroup(owner)
        End Sub

        Public ReadOnly Property Group0() As Chart3DGroup
            Get
                Return m_Group0
            End Get
        End Property
    End Class

    Public Class C1Chart3D
        Inherits Control
        Implements ISupportInitialize

        Private m_ChartGroups As Chart3DGroups
        Private m_Header, m_Footer As Title
        Private m_Legend As Legend
        Private m_AreaStyle As Style
        Private m_Initializing As Boolean

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            m_ChartGroups = New Chart3DGroups(Me)
            m_Header = New Title(Me)
            m_Footer = New Title(Me)
            m_Legend = New Legend(Me)
            m_AreaStyle = New Style(Me)
            m_AreaStyle.BackColor = Color.White
        End Sub

        Public ReadOnly Property ChartGroups() As Chart3DGroups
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

        Public ReadOnly Property AreaStyle() As Style
            Get
                Return m_AreaStyle
            End Get
        End Property

        Private Function Parts() As Dictionary(Of String, Object)
            Dim d As New Dictionary(Of String, Object)
            d.Add("AreaStyle", m_AreaStyle)
            d.Add("Header", m_Header)
            d.Add("Footer", m_Footer)
            d.Add("Legend", m_Legend)
            d.Add("ChartGroups", m_ChartGroups)
            Return d
        End Function

        Public Function SaveChartToString() As String
            Return ChartXml.Save("C1Chart3D", Parts())
        End Function

        Public Sub LoadChartFromString(ByVal s As String)
            ChartXml.Load(s, "C1Chart3D", Parts())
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

        ''' <summary>Titles, then the grid as a wire frame seen from the front-left, higher Z upwards.</summary>
        Private Sub Draw(ByVal g As Graphics, ByVal bounds As Rectangle)
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim r As RectangleF = bounds
            If m_AreaStyle.BackColor.A > 0 Then
                Using b As New SolidBrush(m_AreaStyle.BackColor)
                    g.FillRectangle(b, r)
                End Using
            End If
            If m_AreaStyle.Border.BorderStyle <> C1.Win.C1Chart.BorderStyleEnum.None AndAlso m_AreaStyle.Border.BorderStyle <> C1.Win.C1Chart.BorderStyleEnum.NoBorder Then
                Using p As New Pen(m_AreaStyle.Border.Color)
                    g.DrawRectangle(p, r.X, r.Y, r.Width - 1, r.Height - 1)
                End Using
            End If
            r.Inflate(-4, -4)
            r = DrawText(g, r, m_Header, True)
            r = DrawText(g, r, m_Footer, False)
            Dim grid As Double(,) = m_ChartGroups.Group0.ChartData.SetGrid.GridData
            If grid Is Nothing OrElse grid.GetLength(0) < 1 OrElse grid.GetLength(1) < 1 Then Return
            Dim nr As Integer = grid.GetLength(0), nc As Integer = grid.GetLength(1)
            Dim zmin As Double = Double.MaxValue, zmax As Double = Double.MinValue
            For Each z As Double In grid
                If Not Double.IsNaN(z) AndAlso Not Double.IsInfinity(z) Then
                    zmin = Math.Min(zmin, z)
                    zmax = Math.Max(zmax, z)
                End If
            Next
            If zmin > zmax Then Return
            If zmax = zmin Then zmax = zmin + 1
            ' Oblique projection: rows run to the right, columns run back and up.
            Dim span As Double = Math.Max(1, nr - 1) + Math.Max(1, nc - 1) * 0.6
            Dim unit As Single = CSng(Math.Min(r.Width * 0.9 / span, r.Height * 0.45 / Math.Max(1, (nc - 1) * 0.5)))
            Dim zScale As Single = r.Height * 0.45F
            Dim ox As Single = r.X + (r.Width - CSng(span) * unit) / 2
            Dim oy As Single = r.Bottom - 10
            Dim pt As Func(Of Integer, Integer, PointF) =
                Function(i As Integer, j As Integer)
                    Dim z As Double = grid(i, j)
                    If Double.IsNaN(z) OrElse Double.IsInfinity(z) Then z = zmin
                    Return New PointF(ox + (i + j * 0.6F) * unit, oy - j * 0.5F * unit - CSng((z - zmin) / (zmax - zmin)) * zScale)
                End Function
            Using p As New Pen(Color.SteelBlue), ap As New Pen(Color.Gray)
                ap.DashStyle = DashStyle.Dot
                g.DrawLine(ap, ox, oy, ox + (nr - 1) * unit, oy)
                g.DrawLine(ap, ox, oy, ox + (nc - 1) * 0.6F * unit, oy - (nc - 1) * 0.5F * unit)
                g.DrawLine(ap, ox, oy, ox, oy - zScale)
                For i As Integer = 0 To nr - 1
                    For j As Integer = 0 To nc - 1
                        If i < nr - 1 Then g.DrawLine(p, pt(i, j), pt(i + 1, j))
                        If j < nc - 1 Then g.DrawLine(p, pt(i, j), pt(i, j + 1))
                    Next
                Next
                Using b As New SolidBrush(m_AreaStyle.ForeColor)
                    g.DrawString(zmax.ToString("G6"), Font, b, ox - 2, oy - zScale - Font.GetHeight(g))
                    g.DrawString(zmin.ToString("G6"), Font, b, ox - 2, oy + 1)
                End Using
            End Using
        End Sub

        Private Function DrawText(ByVal g As Graphics, ByVal r As RectangleF, ByVal t As Title, ByVal top As Boolean) As RectangleF
            If Not t.Visible OrElse String.IsNullOrEmpty(t.Text) Then Return r
            Dim f As Font = If(t.Style.Font, Font)
            Dim h As Single = g.MeasureString(t.Text, f, CInt(Math.Max(20, r.Width))).Height + 6
            Dim box As New RectangleF(r.X, If(top, r.Y, r.Bottom - h), r.Width, h)
            If t.Style.BackColor.A > 0 Then
                Using b As New SolidBrush(t.Style.BackColor)
                    g.FillRectangle(b, box)
                End Using
            End If
            Using b As New SolidBrush(t.Style.ForeColor), sf As New StringFormat()
                sf.Alignment = StringAlignment.Center
                sf.LineAlignment = StringAlignment.Center
                g.DrawString(t.Text, f, b, box, sf)
            End Using
            If top Then r.Y += h
            r.Height -= h
            Return r
        End Function

    End Class

End Namespace
