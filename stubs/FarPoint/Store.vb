' Stands in for FarPoint Spread's sheet model storage: the cells, row/column settings and header cells of
' a sheet (the library's own model classes are not used by the program; this store is internal).
Imports FarPoint.Win.Spread.CellType

Namespace FarPoint.Win.Spread
    ''' <summary>Everything one cell holds.</summary>
    <Serializable>
    Friend Class CellData
        Public Value As Object
        Public Formula As String
        Public CellType As ICellType
        Public Note As String
        Public Tag As Object
        Public Font As Font
        Public BackColor As Color = Color.Empty
        Public ForeColor As Color = Color.Empty
        Public HAlign As CellHorizontalAlignment?
        Public VAlign As CellVerticalAlignment?
        Public Locked As Boolean?
        Public RowSpan As Integer = 1
        Public ColumnSpan As Integer = 1
        Public Border As IBorder
        Public Function Clone() As CellData
            Dim c = DirectCast(MemberwiseClone(), CellData)
            If TypeOf CellType Is ICloneable Then c.CellType = DirectCast(DirectCast(CellType, ICloneable).Clone, ICellType)
            Return c
        End Function
        Public ReadOnly Property HasData As Boolean
            Get
                Return Value IsNot Nothing OrElse Not String.IsNullOrEmpty(Formula)
            End Get
        End Property
    End Class

    ''' <summary>Settings of one row or column.</summary>
    <Serializable>
    Friend Class AxisData
        Public Size As Single = -1
        Public CellType As ICellType
        Public Font As Font
        Public BackColor As Color = Color.Empty
        Public ForeColor As Color = Color.Empty
        Public HAlign As CellHorizontalAlignment?
        Public VAlign As CellVerticalAlignment?
        Public Locked As Boolean?
        Public Visible As Boolean = True
        Public Resizable As Boolean = True
        Public PageBreak As Boolean
        Public MergePolicy As MergePolicy
        Public AllowAutoSort As Boolean
        Public ShowSortIndicator As Boolean = True
        Public SortIndicator As SortIndicator
        Public Border As IBorder
        Public Tag As Object
        Public Formula As String
        Public Function Clone() As AxisData
            Dim c = DirectCast(MemberwiseClone(), AxisData)
            If TypeOf CellType Is ICloneable Then c.CellType = DirectCast(DirectCast(CellType, ICloneable).Clone, ICellType)
            Return c
        End Function
    End Class

    ''' <summary>A sparse grid of cells with per-row and per-column settings.</summary>
    Friend Class Grid
        Public Cells As New Dictionary(Of Long, CellData)
        Public Rows As New Dictionary(Of Integer, AxisData)
        Public Cols As New Dictionary(Of Integer, AxisData)

        Public Shared Function Key(r As Integer, c As Integer) As Long
            Return (CLng(r) << 32) Or CLng(CUInt(c))
        End Function
        Public Shared Function RowOf(k As Long) As Integer
            Return CInt(k >> 32)
        End Function
        Public Shared Function ColOf(k As Long) As Integer
            Return CInt(k And &HFFFFFFFFL)
        End Function

        Public Function GetCell(r As Integer, c As Integer) As CellData
            Dim d As CellData = Nothing
            Cells.TryGetValue(Key(r, c), d)
            Return d
        End Function
        Public Function EnsureCell(r As Integer, c As Integer) As CellData
            Dim k = Key(r, c)
            Dim d As CellData = Nothing
            If Not Cells.TryGetValue(k, d) Then d = New CellData : Cells(k) = d
            Return d
        End Function
        Public Function GetRow(r As Integer) As AxisData
            Dim d As AxisData = Nothing
            Rows.TryGetValue(r, d)
            Return d
        End Function
        Public Function EnsureRow(r As Integer) As AxisData
            Dim d As AxisData = Nothing
            If Not Rows.TryGetValue(r, d) Then d = New AxisData : Rows(r) = d
            Return d
        End Function
        Public Function GetCol(c As Integer) As AxisData
            Dim d As AxisData = Nothing
            Cols.TryGetValue(c, d)
            Return d
        End Function
        Public Function EnsureCol(c As Integer) As AxisData
            Dim d As AxisData = Nothing
            If Not Cols.TryGetValue(c, d) Then d = New AxisData : Cols(c) = d
            Return d
        End Function

        ''' <summary>Moves every cell/row at index >= at by delta along rows (byRow) or columns; cells
        ''' falling into [at, at-delta) when deleting are dropped.</summary>
        Public Sub Shift(byRow As Boolean, at As Integer, delta As Integer)
            Dim nc As New Dictionary(Of Long, CellData)(Cells.Count)
            For Each kv In Cells
                Dim r = RowOf(kv.Key), c = ColOf(kv.Key)
                Dim i = If(byRow, r, c)
                If i >= at Then
                    If delta < 0 AndAlso i < at - delta Then Continue For
                    i += delta
                End If
                nc(If(byRow, Key(i, c), Key(r, i))) = kv.Value
            Next
            Cells = nc
            Dim axes = If(byRow, Rows, Cols)
            Dim na As New Dictionary(Of Integer, AxisData)
            For Each kv In axes
                Dim i = kv.Key
                If i >= at Then
                    If delta < 0 AndAlso i < at - delta Then Continue For
                    i += delta
                End If
                na(i) = kv.Value
            Next
            If byRow Then Rows = na Else Cols = na
        End Sub

        ''' <summary>Drops cells and settings at index >= count.</summary>
        Public Sub Truncate(byRow As Boolean, count As Integer)
            Dim dead = Cells.Keys.Where(Function(k) If(byRow, RowOf(k), ColOf(k)) >= count).ToList
            For Each k In dead : Cells.Remove(k) : Next
            Dim axes = If(byRow, Rows, Cols)
            For Each i In axes.Keys.Where(Function(x) x >= count).ToList : axes.Remove(i) : Next
        End Sub

        Public Sub Clear()
            Cells.Clear() : Rows.Clear() : Cols.Clear()
        End Sub
    End Class
End Namespace
