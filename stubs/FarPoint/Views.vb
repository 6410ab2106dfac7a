' Stands in for FarPoint Spread's live views on a sheet: Cell (and inclusive cell blocks), Column, Row,
' the Cells/Columns/Rows indexers and the column/row headers. Each view is (sheet, area, index) and
' reads/writes the sheet's store, so it stays valid while the sheet changes.
Imports FarPoint.Win.Spread.CellType

Namespace FarPoint.Win.Spread
    ''' <summary>One cell or an inclusive block of cells; setting a property sets it on every cell.</summary>
    Public Class Cell
        Friend ReadOnly Sheet As SheetView, Area As Integer, R1 As Integer, C1 As Integer, R2 As Integer, C2 As Integer
        Friend Sub New(sheet As SheetView, area As Integer, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer)
            Me.Sheet = sheet : Me.Area = area : Me.R1 = r1 : Me.C1 = c1 : Me.R2 = Math.Max(r1, r2) : Me.C2 = Math.Max(c1, c2)
        End Sub
        Private Iterator Function Points() As IEnumerable(Of Point)
            For r = Math.Max(R1, 0) To R2
                For c = Math.Max(C1, 0) To C2
                    Yield New Point(c, r)
                Next
            Next
        End Function
        Private Function Data() As CellData
            Return Sheet.GridOf(Area).GetCell(R1, C1)
        End Function
        Private Sub Apply(action As Action(Of CellData))
            Dim g = Sheet.GridOf(Area)
            For Each p In Points()
                action(g.EnsureCell(p.Y, p.X))
            Next
            Sheet.Notify()
        End Sub
        Private Function RowA() As AxisData
            Return Sheet.RowMeta(Area).GetRow(R1)
        End Function
        Private Function ColA() As AxisData
            Return Sheet.ColMeta(Area).GetCol(C1)
        End Function

        Public Property Value As Object
            Get
                Return Sheet.CellValue(Area, R1, C1)
            End Get
            Set(v As Object)
                For Each p In Points() : Sheet.PutValue(Area, p.Y, p.X, v) : Next
            End Set
        End Property
        ''' <summary>The formula without its leading "="; setting "" removes it.</summary>
        Public Property Formula As String
            Get
                Dim d = Data()
                Return If(d Is Nothing OrElse d.Formula Is Nothing, "", d.Formula)
            End Get
            Set(v As String)
                For Each p In Points()
                    Sheet.PutFormula(Area, p.Y, p.X, If(p.Y = R1 AndAlso p.X = C1, v, CalcSheet.ShiftFormula(v, p.Y - R1, p.X - C1)))
                Next
            End Set
        End Property
        Public Property Text As String
            Get
                Return Sheet.CellText(Area, R1, C1)
            End Get
            Set(v As String)
                For Each p In Points() : Sheet.PutValue(Area, p.Y, p.X, Sheet.ParseText(Area, p.Y, p.X, v)) : Next
            End Set
        End Property
        Public Property Note As String
            Get
                Dim d = Data()
                Return If(d Is Nothing OrElse d.Note Is Nothing, "", d.Note)
            End Get
            Set(v As String)
                Apply(Sub(d) d.Note = v)
            End Set
        End Property
        Public Property Tag As Object
            Get
                Dim d = Data()
                Return If(d Is Nothing, Nothing, d.Tag)
            End Get
            Set(v As Object)
                Apply(Sub(d) d.Tag = v)
            End Set
        End Property
        Public Property CellType As ICellType
            Get
                Dim d = Data()
                Return If(d Is Nothing, Nothing, d.CellType)
            End Get
            Set(v As ICellType)
                Apply(Sub(d) d.CellType = v)
            End Set
        End Property
        Public Property Font As Font
            Get
                Dim d = Data()
                If d IsNot Nothing AndAlso d.Font IsNot Nothing Then Return d.Font
                If RowA() IsNot Nothing AndAlso RowA.Font IsNot Nothing Then Return RowA.Font
                If ColA() IsNot Nothing AndAlso ColA.Font IsNot Nothing Then Return ColA.Font
                Return Sheet.DefaultStyle.Font
            End Get
            Set(v As Font)
                Apply(Sub(d) d.Font = v)
            End Set
        End Property
        Public Property BackColor As Color
            Get
                Dim d = Data()
                If d IsNot Nothing AndAlso Not d.BackColor.IsEmpty Then Return d.BackColor
                If RowA() IsNot Nothing AndAlso Not RowA.BackColor.IsEmpty Then Return RowA.BackColor
                If ColA() IsNot Nothing AndAlso Not ColA.BackColor.IsEmpty Then Return ColA.BackColor
                Return Sheet.DefaultStyle.BackColor
            End Get
            Set(v As Color)
                Apply(Sub(d) d.BackColor = v)
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Dim d = Data()
                If d IsNot Nothing AndAlso Not d.ForeColor.IsEmpty Then Return d.ForeColor
                If RowA() IsNot Nothing AndAlso Not RowA.ForeColor.IsEmpty Then Return RowA.ForeColor
                If ColA() IsNot Nothing AndAlso Not ColA.ForeColor.IsEmpty Then Return ColA.ForeColor
                Return Sheet.DefaultStyle.ForeColor
            End Get
            Set(v As Color)
                Apply(Sub(d) d.ForeColor = v)
            End Set
        End Property
        Public Property HorizontalAlignment As CellHorizontalAlignment
            Get
                Dim d = Data()
                If d IsNot Nothing AndAlso d.HAlign.HasValue Then Return d.HAlign.Value
                If RowA() IsNot Nothing AndAlso RowA.HAlign.HasValue Then Return RowA.HAlign.Value
                If ColA() IsNot Nothing AndAlso ColA.HAlign.HasValue Then Return ColA.HAlign.Value
                Return Sheet.DefaultStyle.HorizontalAlignment
            End Get
            Set(v As CellHorizontalAlignment)
                Apply(Sub(d) d.HAlign = v)
            End Set
        End Property
        Public Property VerticalAlignment As CellVerticalAlignment
            Get
                Dim d = Data()
                If d IsNot Nothing AndAlso d.VAlign.HasValue Then Return d.VAlign.Value
                If RowA() IsNot Nothing AndAlso RowA.VAlign.HasValue Then Return RowA.VAlign.Value
                If ColA() IsNot Nothing AndAlso ColA.VAlign.HasValue Then Return ColA.VAlign.Value
                Return Sheet.DefaultStyle.VerticalAlignment
            End Get
            Set(v As CellVerticalAlignment)
                Apply(Sub(d) d.VAlign = v)
            End Set
        End Property
        Public Property Locked As Boolean
            Get
                Dim d = Data()
                If d IsNot Nothing AndAlso d.Locked.HasValue Then Return d.Locked.Value
                If RowA() IsNot Nothing AndAlso RowA.Locked.HasValue Then Return RowA.Locked.Value
                If ColA() IsNot Nothing AndAlso ColA.Locked.HasValue Then Return ColA.Locked.Value
                Return False
            End Get
            Set(v As Boolean)
                Apply(Sub(d) d.Locked = v)
            End Set
        End Property
        Public Property Border As IBorder
            Get
                Dim d = Data()
                Return If(d Is Nothing, Nothing, d.Border)
            End Get
            Set(v As IBorder)
                Apply(Sub(d) d.Border = v)
            End Set
        End Property
        Public Property ColumnSpan As Integer
            Get
                Dim d = Data()
                Return If(d Is Nothing, 1, d.ColumnSpan)
            End Get
            Set(v As Integer)
                Apply(Sub(d) d.ColumnSpan = Math.Max(1, v))
            End Set
        End Property
        Public Property RowSpan As Integer
            Get
                Dim d = Data()
                Return If(d Is Nothing, 1, d.RowSpan)
            End Get
            Set(v As Integer)
                Apply(Sub(d) d.RowSpan = Math.Max(1, v))
            End Set
        End Property
        ''' <summary>The column of this cell (a row-header column for row-header cells).</summary>
        Public ReadOnly Property Column As Column
            Get
                Return New Column(Sheet, If(Area = SheetView.AreaRowHeader, SheetView.AreaRowHeader, SheetView.AreaData), C1, C1)
            End Get
        End Property
        ''' <summary>The row of this cell (a header row for column-header cells).</summary>
        Public ReadOnly Property Row As Row
            Get
                Return New Row(Sheet, If(Area = SheetView.AreaColumnHeader, SheetView.AreaColumnHeader, SheetView.AreaData), R1, R1)
            End Get
        End Property
    End Class

    ''' <summary>Settings shared by Column and Row views.</summary>
    Public MustInherit Class AxisView
        Friend ReadOnly Sheet As SheetView, Area As Integer, I1 As Integer, I2 As Integer
        Friend Sub New(sheet As SheetView, area As Integer, i1 As Integer, i2 As Integer)
            Me.Sheet = sheet : Me.Area = area : Me.I1 = i1 : Me.I2 = Math.Max(i1, i2)
        End Sub
        Friend MustOverride Function Meta(i As Integer, create As Boolean) As AxisData
        Friend Function M() As AxisData
            Return Meta(I1, False)
        End Function
        Friend Sub Apply(action As Action(Of AxisData))
            For i = Math.Max(I1, 0) To I2 : action(Meta(i, True)) : Next
            Sheet.Notify()
        End Sub
        Public ReadOnly Property Index As Integer
            Get
                Return I1
            End Get
        End Property
        Public Property CellType As ICellType
            Get
                Return If(M() Is Nothing, Nothing, M.CellType)
            End Get
            Set(v As ICellType)
                Apply(Sub(a) a.CellType = v)
            End Set
        End Property
        Public Property Font As Font
            Get
                Return If(M() Is Nothing OrElse M.Font Is Nothing, Sheet.DefaultStyle.Font, M.Font)
            End Get
            Set(v As Font)
                Apply(Sub(a) a.Font = v)
            End Set
        End Property
        Public Property BackColor As Color
            Get
                Return If(M() Is Nothing, Color.Empty, M.BackColor)
            End Get
            Set(v As Color)
                Apply(Sub(a) a.BackColor = v)
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return If(M() Is Nothing, Color.Empty, M.ForeColor)
            End Get
            Set(v As Color)
                Apply(Sub(a) a.ForeColor = v)
            End Set
        End Property
        Public Property HorizontalAlignment As CellHorizontalAlignment
            Get
                Return If(M() Is Nothing OrElse Not M.HAlign.HasValue, CellHorizontalAlignment.General, M.HAlign.Value)
            End Get
            Set(v As CellHorizontalAlignment)
                Apply(Sub(a) a.HAlign = v)
            End Set
        End Property
        Public Property VerticalAlignment As CellVerticalAlignment
            Get
                Return If(M() Is Nothing OrElse Not M.VAlign.HasValue, CellVerticalAlignment.General, M.VAlign.Value)
            End Get
            Set(v As CellVerticalAlignment)
                Apply(Sub(a) a.VAlign = v)
            End Set
        End Property
        Public Property Locked As Boolean
            Get
                Return M() IsNot Nothing AndAlso M.Locked.GetValueOrDefault
            End Get
            Set(v As Boolean)
                Apply(Sub(a) a.Locked = v)
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return M() Is Nothing OrElse M.Visible
            End Get
            Set(v As Boolean)
                Apply(Sub(a) a.Visible = v)
            End Set
        End Property
        Public Property Resizable As Boolean
            Get
                Return M() Is Nothing OrElse M.Resizable
            End Get
            Set(v As Boolean)
                Apply(Sub(a) a.Resizable = v)
            End Set
        End Property
        Public Property PageBreak As Boolean
            Get
                Return M() IsNot Nothing AndAlso M.PageBreak
            End Get
            Set(v As Boolean)
                Apply(Sub(a) a.PageBreak = v)
            End Set
        End Property
        Public Property MergePolicy As MergePolicy
            Get
                Return If(M() Is Nothing, MergePolicy.None, M.MergePolicy)
            End Get
            Set(v As MergePolicy)
                Apply(Sub(a) a.MergePolicy = v)
            End Set
        End Property
        Public Property Border As IBorder
            Get
                Return If(M() Is Nothing, Nothing, M.Border)
            End Get
            Set(v As IBorder)
                Apply(Sub(a) a.Border = v)
            End Set
        End Property
        Public Property Tag As Object
            Get
                Return If(M() Is Nothing, Nothing, M.Tag)
            End Get
            Set(v As Object)
                Apply(Sub(a) a.Tag = v)
            End Set
        End Property
    End Class

    ''' <summary>One column or an inclusive range of columns.</summary>
    Public Class Column
        Inherits AxisView
        Friend Sub New(sheet As SheetView, area As Integer, i1 As Integer, i2 As Integer)
            MyBase.New(sheet, area, i1, i2)
        End Sub
        Friend Overrides Function Meta(i As Integer, create As Boolean) As AxisData
            Dim g = Sheet.ColMeta(Area)
            Return If(create, g.EnsureCol(i), g.GetCol(i))
        End Function
        Private ReadOnly Property HeaderArea As Boolean
            Get
                Return Area = SheetView.AreaRowHeader
            End Get
        End Property
        ''' <summary>The column's header text; the automatic letters when none was set.</summary>
        Public Property Label As String
            Get
                If HeaderArea Then Return ""
                Return Sheet.GetColumnLabel(Sheet.HdrRowCount - 1, I1)
            End Get
            Set(v As String)
                If HeaderArea Then Return
                For i = I1 To I2 : Sheet.SetColumnLabel(Math.Max(0, Sheet.HdrRowCount - 1), i, v) : Next
            End Set
        End Property
        Public Property Width As Single
            Get
                Dim a = M()
                Return If(a Is Nothing OrElse a.Size < 0, If(HeaderArea, SheetView.DefaultRowHeaderWidth, SheetView.DefaultColumnWidth), a.Size)
            End Get
            Set(v As Single)
                Apply(Sub(a) a.Size = v)
            End Set
        End Property
        Public Property AllowAutoSort As Boolean
            Get
                Return M() IsNot Nothing AndAlso M.AllowAutoSort
            End Get
            Set(v As Boolean)
                Apply(Sub(a) a.AllowAutoSort = v)
            End Set
        End Property
        Public Property ShowSortIndicator As Boolean
            Get
                Return M() Is Nothing OrElse M.ShowSortIndicator
            End Get
            Set(v As Boolean)
                Apply(Sub(a) a.ShowSortIndicator = v)
            End Set
        End Property
        Public Property SortIndicator As SortIndicator
            Get
                Return If(M() Is Nothing, SortIndicator.None, M.SortIndicator)
            End Get
            Set(v As SortIndicator)
                Apply(Sub(a) a.SortIndicator = v)
            End Set
        End Property
        ''' <summary>A formula given to every used row, its row references moving with the row.</summary>
        Public Property Formula As String
            Get
                Return If(M() Is Nothing OrElse M.Formula Is Nothing, "", M.Formula)
            End Get
            Set(v As String)
                If HeaderArea Then Return
                If v IsNot Nothing AndAlso v.StartsWith("=") Then v = v.Substring(1)
                If Not String.IsNullOrEmpty(v) Then Sheet.Calc.Check(v)
                Apply(Sub(a) a.Formula = v)
                ' rows that hold data in any other column get the formula
                Dim last = -1
                For Each kv In Sheet.Data.Cells
                    Dim c = Grid.ColOf(kv.Key)
                    If (c < I1 OrElse c > I2) AndAlso kv.Value.HasData Then last = Math.Max(last, Grid.RowOf(kv.Key))
                Next
                For c = I1 To I2
                    For r = 0 To Math.Min(last, Sheet.RowCount - 1)
                        Sheet.PutFormula(SheetView.AreaData, r, c, If(String.IsNullOrEmpty(v), "", CalcSheet.ShiftFormula(v, r, c - I1)))
                    Next
                Next
            End Set
        End Property
        Public ReadOnly Property Parent As Columns
            Get
                Return New Columns(Sheet, Area)
            End Get
        End Property
        ''' <summary>Inserts empty columns at this index; the view then denotes the new column.</summary>
        Public Sub Add()
            If HeaderArea Then Sheet.HeaderColumnCount(Sheet.HdrColCount + I2 - I1 + 1) Else Sheet.InsertColumns(I1, I2 - I1 + 1)
        End Sub
        Public Sub Remove()
            If HeaderArea Then Sheet.HeaderColumnCount(Sheet.HdrColCount - (I2 - I1 + 1)) Else Sheet.RemoveColumns(I1, I2 - I1 + 1)
        End Sub
        Public Function GetPreferredWidth() As Single
            Return If(HeaderArea, Sheet.PreferredRowHeaderWidth(I1), Sheet.GetPreferredColumnWidth(I1))
        End Function
    End Class

    ''' <summary>One row or an inclusive range of rows.</summary>
    Public Class Row
        Inherits AxisView
        Friend Sub New(sheet As SheetView, area As Integer, i1 As Integer, i2 As Integer)
            MyBase.New(sheet, area, i1, i2)
        End Sub
        Friend Overrides Function Meta(i As Integer, create As Boolean) As AxisData
            Dim g = Sheet.RowMeta(Area)
            Return If(create, g.EnsureRow(i), g.GetRow(i))
        End Function
        Private ReadOnly Property HeaderArea As Boolean
            Get
                Return Area = SheetView.AreaColumnHeader
            End Get
        End Property
        ''' <summary>The row's header text; the row number when none was set.</summary>
        Public Property Label As String
            Get
                If HeaderArea Then Return ""
                Return Sheet.GetRowLabel(I1, Sheet.HdrColCount - 1)
            End Get
            Set(v As String)
                If HeaderArea Then Return
                For i = I1 To I2 : Sheet.SetRowLabel(i, Math.Max(0, Sheet.HdrColCount - 1), v) : Next
            End Set
        End Property
        Public Property Height As Single
            Get
                Dim a = M()
                Return If(a Is Nothing OrElse a.Size < 0, SheetView.DefaultRowHeight, a.Size)
            End Get
            Set(v As Single)
                Apply(Sub(a) a.Size = v)
            End Set
        End Property
        Public ReadOnly Property Parent As Rows
            Get
                Return New Rows(Sheet, Area)
            End Get
        End Property
        Public Sub Add()
            If HeaderArea Then Sheet.HeaderRowCount(Sheet.HdrRowCount + I2 - I1 + 1) Else Sheet.InsertRows(I1, I2 - I1 + 1)
        End Sub
        Public Sub Remove()
            If HeaderArea Then Sheet.HeaderRowCount(Sheet.HdrRowCount - (I2 - I1 + 1)) Else Sheet.RemoveRows(I1, I2 - I1 + 1)
        End Sub
    End Class

    ''' <summary>Cell indexer of an area: (row, column) or the inclusive block (r1, c1, r2, c2).</summary>
    Public Class Cells
        Private ReadOnly m_Sheet As SheetView, m_Area As Integer
        Friend Sub New(sheet As SheetView, area As Integer)
            m_Sheet = sheet : m_Area = area
        End Sub
        Default Public ReadOnly Property Item(row As Integer, column As Integer) As Cell
            Get
                Return New Cell(m_Sheet, m_Area, row, column, row, column)
            End Get
        End Property
        Default Public ReadOnly Property Item(row As Integer, column As Integer, row2 As Integer, column2 As Integer) As Cell
            Get
                Return New Cell(m_Sheet, m_Area, row, column, row2, column2)
            End Get
        End Property
    End Class

    Public Class Columns
        Implements IEnumerable(Of Column)
        Private ReadOnly m_Sheet As SheetView, m_Area As Integer
        Friend Sub New(sheet As SheetView, area As Integer)
            m_Sheet = sheet : m_Area = area
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As Column
            Get
                Return New Column(m_Sheet, m_Area, index, index)
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer, index2 As Integer) As Column
            Get
                Return New Column(m_Sheet, m_Area, index, index2)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return m_Sheet.ColsIn(If(m_Area = SheetView.AreaRowHeader, SheetView.AreaRowHeader, SheetView.AreaData))
            End Get
        End Property
        Public Sub Add(index As Integer, count As Integer)
            If count <= 0 Then Return
            Item(index, index + count - 1).Add()
        End Sub
        Public Sub Remove(index As Integer, count As Integer)
            If count <= 0 Then Return
            Item(index, index + count - 1).Remove()
        End Sub
        Public Iterator Function GetEnumerator() As IEnumerator(Of Column) Implements IEnumerable(Of Column).GetEnumerator
            For i = 0 To Count - 1 : Yield Item(i) : Next
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class Rows
        Implements IEnumerable(Of Row)
        Private ReadOnly m_Sheet As SheetView, m_Area As Integer
        Friend Sub New(sheet As SheetView, area As Integer)
            m_Sheet = sheet : m_Area = area
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As Row
            Get
                Return New Row(m_Sheet, m_Area, index, index)
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer, index2 As Integer) As Row
            Get
                Return New Row(m_Sheet, m_Area, index, index2)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return m_Sheet.RowsIn(If(m_Area = SheetView.AreaColumnHeader, SheetView.AreaColumnHeader, SheetView.AreaData))
            End Get
        End Property
        Public Sub Add(index As Integer, count As Integer)
            If count <= 0 Then Return
            Item(index, index + count - 1).Add()
        End Sub
        Public Sub Remove(index As Integer, count As Integer)
            If count <= 0 Then Return
            Item(index, index + count - 1).Remove()
        End Sub
        Public Iterator Function GetEnumerator() As IEnumerator(Of Row) Implements IEnumerable(Of Row).GetEnumerator
            For i = 0 To Count - 1 : Yield Item(i) : Next
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ''' <summary>The column header: RowCount header rows over the sheet's columns.</summary>
    Public Class ColumnHeader
        Private ReadOnly m_Sheet As SheetView
        Friend Sub New(sheet As SheetView)
            m_Sheet = sheet
        End Sub
        Public ReadOnly Property Cells As Cells
            Get
                Return New Cells(m_Sheet, SheetView.AreaColumnHeader)
            End Get
        End Property
        Public ReadOnly Property Rows As Rows
            Get
                Return New Rows(m_Sheet, SheetView.AreaColumnHeader)
            End Get
        End Property
        Public ReadOnly Property Columns As Columns
            Get
                Return New Columns(m_Sheet, SheetView.AreaData)
            End Get
        End Property
        Public Property RowCount As Integer
            Get
                Return m_Sheet.HdrRowCount
            End Get
            Set(value As Integer)
                m_Sheet.HeaderRowCount(value)
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return m_Sheet.ColumnHeaderVisible
            End Get
            Set(value As Boolean)
                m_Sheet.ColumnHeaderVisible = value : m_Sheet.RaiseChanged(True)
            End Set
        End Property
        Public Function GetClip(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer) As String
            Return m_Sheet.ClipGet(SheetView.AreaColumnHeader, row, column, rowCount, columnCount, True)
        End Function
        Public Function GetClipValue(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer) As String
            Return m_Sheet.ClipGet(SheetView.AreaColumnHeader, row, column, rowCount, columnCount, False)
        End Function
        Public Sub SetClip(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer, value As String)
            m_Sheet.ClipSet(SheetView.AreaColumnHeader, row, column, rowCount, columnCount, value, True)
        End Sub
        Public Sub SetClipValue(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer, value As String)
            m_Sheet.ClipSet(SheetView.AreaColumnHeader, row, column, rowCount, columnCount, value, False)
        End Sub
    End Class

    ''' <summary>The row header: ColumnCount header columns beside the sheet's rows.</summary>
    Public Class RowHeader
        Private ReadOnly m_Sheet As SheetView
        Friend Sub New(sheet As SheetView)
            m_Sheet = sheet
        End Sub
        Public ReadOnly Property Cells As Cells
            Get
                Return New Cells(m_Sheet, SheetView.AreaRowHeader)
            End Get
        End Property
        Public ReadOnly Property Rows As Rows
            Get
                Return New Rows(m_Sheet, SheetView.AreaData)
            End Get
        End Property
        Public ReadOnly Property Columns As Columns
            Get
                Return New Columns(m_Sheet, SheetView.AreaRowHeader)
            End Get
        End Property
        Public Property ColumnCount As Integer
            Get
                Return m_Sheet.HdrColCount
            End Get
            Set(value As Integer)
                m_Sheet.HeaderColumnCount(value)
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return m_Sheet.RowHeaderVisible
            End Get
            Set(value As Boolean)
                m_Sheet.RowHeaderVisible = value : m_Sheet.RaiseChanged(True)
            End Set
        End Property
        Public Function GetClip(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer) As String
            Return m_Sheet.ClipGet(SheetView.AreaRowHeader, row, column, rowCount, columnCount, True)
        End Function
        Public Function GetClipValue(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer) As String
            Return m_Sheet.ClipGet(SheetView.AreaRowHeader, row, column, rowCount, columnCount, False)
        End Function
        Public Sub SetClip(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer, value As String)
            m_Sheet.ClipSet(SheetView.AreaRowHeader, row, column, rowCount, columnCount, value, True)
        End Sub
        Public Sub SetClipValue(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer, value As String)
            m_Sheet.ClipSet(SheetView.AreaRowHeader, row, column, rowCount, columnCount, value, False)
        End Sub
    End Class
End Namespace
