' Stands in for FarPoint.Win.Spread.SheetView: one sheet of a spread — its cell store, row/column counts,
' header cells, selections, active cell, text transfer (Get/SetClip[Value]) and structural edits.
' Formulas are handed to CalcSheet (NPOI's evaluator).
Imports System.Globalization
Imports System.Text
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread
    Partial Public Class SheetView
        Implements IDisposable, ComponentModel.ISupportInitialize
        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
        End Sub

        Friend Const AreaData As Integer = 0, AreaColumnHeader As Integer = 1, AreaRowHeader As Integer = 2
        Friend Const DefaultColumnWidth As Single = 60, DefaultRowHeight As Single = 20, DefaultRowHeaderWidth As Single = 40

        Friend Data As New Grid, ColHdr As New Grid, RowHdr As New Grid
        Private m_RowCount As Integer = 500, m_ColumnCount As Integer = 500
        Friend HdrRowCount As Integer = 1, HdrColCount As Integer = 1
        Friend ReadOnly Calc As CalcSheet
        Private m_LastRow As Integer = -2, m_LastCol As Integer = -2
        Private ReadOnly m_Selections As New List(Of CellRange)
        Private m_ActiveRow, m_ActiveCol As Integer
        Private m_SheetName As String = "Sheet1"
        Friend NameSet As Boolean
        ''' <summary>Raised after a change; True when rows/columns were added or removed.</summary>
        Friend Event Changed(structural As Boolean)

        Public Sub New()
            Calc = New CalcSheet(Me)
        End Sub

#Region "Plain settings"
        Public Property Tag As Object
        Public Property Protect As Boolean
        Private m_Zoom As Single = 1
        ''' <summary>The grid shows the sheet at this scale as soon as it is set.</summary>
        Public Property ZoomFactor As Single
            Get
                Return m_Zoom
            End Get
            Set(value As Single)
                m_Zoom = value : Notify()
            End Set
        End Property
        Public Property AutoCalculation As Boolean = True
        Public Property Iteration As Boolean
        Public Property MaximumChange As Double = 0.001
        Public Property MaximumIterations As Integer = 1
        Public Property GrayAreaBackColor As Color = SystemColors.ControlDark
        Public Property LockBackColor As Color = Color.Empty
        Public Property SelectionBackColor As Color = SystemColors.Highlight
        Public Property SelectionForeColor As Color = SystemColors.HighlightText
        Public Property PrintInfo As New PrintInfo
        Public Property HorizontalGridLine As New GridLine(GridLineType.Flat)
        Public Property VerticalGridLine As New GridLine(GridLineType.Flat)
        Public Property DefaultStyle As New StyleInfo
        Public Property Visible As Boolean = True
        Public Property SheetName As String
            Get
                Return m_SheetName
            End Get
            Set(value As String)
                m_SheetName = value : NameSet = True : Notify()
                If Spread IsNot Nothing Then Spread.NameTabs()
            End Set
        End Property
        ''' <summary>The spread whose Sheets last took this sheet (its tab follows the name).</summary>
        Friend Spread As FpSpread
#End Region

        Friend Sub RaiseChanged(structural As Boolean)
            m_LastRow = -2 : m_LastCol = -2
            RaiseEvent Changed(structural)
        End Sub
        ''' <summary>Tells the views something other than data changed.</summary>
        Friend Sub Notify()
            RaiseEvent Changed(False)
        End Sub
        ''' <summary>Keeps the data extent up to date after one data cell changed.</summary>
        Private Sub Touch(r As Integer, c As Integer, hasData As Boolean)
            If m_LastRow = -2 Then Return
            If hasData Then
                If r > m_LastRow Then m_LastRow = r
                If c > m_LastCol Then m_LastCol = c
            ElseIf r >= m_LastRow OrElse c >= m_LastCol Then
                m_LastRow = -2 : m_LastCol = -2
            End If
        End Sub

#Region "Counts and extents"
        Public Property RowCount As Integer
            Get
                Return m_RowCount
            End Get
            Set(value As Integer)
                If value < 0 Then value = 0
                If value < m_RowCount Then Data.Truncate(True, value) : RowHdr.Truncate(True, value) : Calc.Invalidate()
                m_RowCount = value
                RaiseChanged(True)
            End Set
        End Property
        Public Property ColumnCount As Integer
            Get
                Return m_ColumnCount
            End Get
            Set(value As Integer)
                If value < 0 Then value = 0
                If value < m_ColumnCount Then Data.Truncate(False, value) : ColHdr.Truncate(False, value) : Calc.Invalidate()
                m_ColumnCount = value
                RaiseChanged(True)
            End Set
        End Property

        Private Sub ComputeExtents()
            Dim lr = -1, lc = -1
            For Each kv In Data.Cells
                If kv.Value.HasData Then
                    Dim r = Grid.RowOf(kv.Key), c = Grid.ColOf(kv.Key)
                    If r > lr Then lr = r
                    If c > lc Then lc = c
                End If
            Next
            m_LastRow = lr : m_LastCol = lc
        End Sub
        ''' <summary>Last row index holding data, -1 when the sheet is empty.</summary>
        Public Function GetLastNonEmptyRow(flags As NonEmptyItemFlag) As Integer
            ' The flags argument is ignored in this stub, here and in GetLastNonEmptyColumn. Only
            ' cells that hold a value or formula count toward the extent. FarPoint's own SheetView
            ' reads NonEmptyItemFlag, so it can also count cells that carry only styles or other
            ' items when the flag asks for them.
            If m_LastRow = -2 Then ComputeExtents()
            Return m_LastRow
        End Function
        Public Function GetLastNonEmptyColumn(flags As NonEmptyItemFlag) As Integer
            If m_LastCol = -2 Then ComputeExtents()
            Return m_LastCol
        End Function
        Public Function GetLastNonEmptyColumn() As Integer
            Return GetLastNonEmptyColumn(NonEmptyItemFlag.Data)
        End Function
        Public ReadOnly Property NonEmptyRowCount As Integer
            Get
                Return GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            End Get
        End Property
        Public ReadOnly Property NonEmptyColumnCount As Integer
            Get
                Return GetLastNonEmptyColumn(NonEmptyItemFlag.Data) + 1
            End Get
        End Property
#End Region

#Region "Areas"
        Friend Function GridOf(area As Integer) As Grid
            Return If(area = AreaColumnHeader, ColHdr, If(area = AreaRowHeader, RowHdr, Data))
        End Function
        Friend Function RowsIn(area As Integer) As Integer
            Return If(area = AreaColumnHeader, HdrRowCount, m_RowCount)
        End Function
        Friend Function ColsIn(area As Integer) As Integer
            Return If(area = AreaRowHeader, HdrColCount, m_ColumnCount)
        End Function
        ''' <summary>Settings of row r as seen from an area (row header rows are the data rows).</summary>
        Friend Function RowMeta(area As Integer) As Grid
            Return If(area = AreaColumnHeader, ColHdr, Data)
        End Function
        Friend Function ColMeta(area As Integer) As Grid
            Return If(area = AreaRowHeader, RowHdr, Data)
        End Function

        Friend Function CellValue(area As Integer, r As Integer, c As Integer) As Object
            Dim d = GridOf(area).GetCell(r, c)
            If d Is Nothing Then Return Nothing
            If area = AreaData AndAlso Not String.IsNullOrEmpty(d.Formula) Then Return Calc.Evaluate(r, c)
            Return d.Value
        End Function

        Friend Shared Function Normalize(v As Object) As Object
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return Nothing
            Select Case Type.GetTypeCode(v.GetType)
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32,
                     TypeCode.Int64, TypeCode.UInt64, TypeCode.Single, TypeCode.Decimal
                    Return Convert.ToDouble(v, CultureInfo.InvariantCulture)
                Case TypeCode.String
                    If CStr(v).Length = 0 Then Return Nothing
            End Select
            Return v
        End Function

        Friend Sub PutValue(area As Integer, r As Integer, c As Integer, v As Object)
            If r < 0 OrElse c < 0 Then Return
            v = Normalize(v)
            Dim g = GridOf(area)
            Dim d = If(v Is Nothing, g.GetCell(r, c), g.EnsureCell(r, c))
            If d Is Nothing Then Return
            d.Formula = Nothing : d.Value = v
            If area = AreaData Then Calc.Update(r, c, d) : Touch(r, c, v IsNot Nothing)
            Notify()
        End Sub

        Friend Sub PutFormula(area As Integer, r As Integer, c As Integer, f As String)
            If f IsNot Nothing Then f = f.Trim
            If f IsNot Nothing AndAlso f.StartsWith("=") Then f = f.Substring(1)
            If area <> AreaData Then PutValue(area, r, c, f) : Return
            If String.IsNullOrEmpty(f) Then
                Dim d0 = Data.GetCell(r, c)
                If d0 IsNot Nothing AndAlso Not String.IsNullOrEmpty(d0.Formula) Then d0.Formula = Nothing : d0.Value = Nothing : Calc.Update(r, c, d0) : Touch(r, c, False) : Notify()
                Return
            End If
            Calc.Check(f)
            Dim d = Data.EnsureCell(r, c)
            d.Formula = f : d.Value = Nothing
            Calc.Update(r, c, d)
            Touch(r, c, True) : Notify()
        End Sub

        ''' <summary>The cell type in force: the cell's, else its row's, else its column's (Nothing = general).</summary>
        Friend Function EffectiveType(area As Integer, r As Integer, c As Integer) As ICellType
            Dim d = GridOf(area).GetCell(r, c)
            If d IsNot Nothing AndAlso d.CellType IsNot Nothing Then Return d.CellType
            If area <> AreaData Then Return Nothing
            Dim ra = RowMeta(area).GetRow(r)
            If ra IsNot Nothing AndAlso ra.CellType IsNot Nothing Then Return ra.CellType
            Dim ca = ColMeta(area).GetCol(c)
            If ca IsNot Nothing Then Return ca.CellType
            Return Nothing
        End Function
        Friend Function FormatValue(area As Integer, r As Integer, c As Integer, v As Object) As String
            Dim t = EffectiveType(area, r, c)
            If t Is Nothing OrElse TypeOf v Is CalcEngine.CalcError Then Return BaseCellType.FormatGeneral(v)
            Return t.Format(v)
        End Function
        Friend Function ParseText(area As Integer, r As Integer, c As Integer, s As String) As Object
            If String.IsNullOrEmpty(s) Then Return Nothing
            Dim t = EffectiveType(area, r, c)
            If t Is Nothing OrElse area <> AreaData Then
                If area <> AreaData Then Return s
                Return BaseCellType.ParseGeneral(s)
            End If
            Return t.Parse(s)
        End Function
        ''' <summary>Unformatted value as text (GetClipValue).</summary>
        Friend Shared Function ValueText(v As Object) As String
            If v Is Nothing Then Return ""
            If TypeOf v Is Double Then Return CDbl(v).ToString(CultureInfo.CurrentCulture)
            Return Convert.ToString(v, CultureInfo.CurrentCulture)
        End Function
        Friend Function CellText(area As Integer, r As Integer, c As Integer) As String
            Return FormatValue(area, r, c, CellValue(area, r, c))
        End Function
#End Region

#Region "Values and text"
        Public Function GetValue(row As Integer, column As Integer) As Object
            Return CellValue(AreaData, row, column)
        End Function
        Public Sub SetValue(row As Integer, column As Integer, value As Object)
            PutValue(AreaData, row, column, value)
        End Sub
        Public Function GetText(row As Integer, column As Integer) As String
            Return CellText(AreaData, row, column)
        End Function
        Public Sub SetText(row As Integer, column As Integer, value As String)
            PutValue(AreaData, row, column, ParseText(AreaData, row, column, value))
        End Sub
        Public Function GetFormula(row As Integer, column As Integer) As String
            Dim d = Data.GetCell(row, column)
            Return If(d Is Nothing OrElse d.Formula Is Nothing, "", d.Formula)
        End Function
        Public Sub SetFormula(row As Integer, column As Integer, value As String)
            PutFormula(AreaData, row, column, value)
        End Sub
        Public Function GetArray(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer) As Object(,)
            Dim a(Math.Max(rowCount, 1) - 1, Math.Max(columnCount, 1) - 1) As Object
            For r = 0 To rowCount - 1
                For c = 0 To columnCount - 1
                    a(r, c) = CellValue(AreaData, row + r, column + c)
                Next
            Next
            Return a
        End Function
#End Region

#Region "Clip text"
        Private Sub Span(area As Integer, ByRef row As Integer, ByRef column As Integer, ByRef rowCount As Integer, ByRef columnCount As Integer)
            If row < 0 Then row = 0 : rowCount = -1
            If column < 0 Then column = 0 : columnCount = -1
            If rowCount < 0 Then rowCount = RowsIn(area) - row
            If columnCount < 0 Then columnCount = ColsIn(area) - column
        End Sub
        Friend Function ClipGet(area As Integer, row As Integer, column As Integer, rowCount As Integer, columnCount As Integer, formatted As Boolean) As String
            Span(area, row, column, rowCount, columnCount)
            Dim sb As New StringBuilder
            For r = row To row + rowCount - 1
                For c = column To column + columnCount - 1
                    If c > column Then sb.Append(vbTab)
                    Dim v = CellValue(area, r, c)
                    If v IsNot Nothing Then sb.Append(If(formatted, FormatValue(area, r, c, v), ValueText(v)))
                Next
                sb.Append(vbCrLf)
            Next
            Return sb.ToString
        End Function
        Friend Shared Function SplitClip(text As String) As List(Of String())
            Dim rows As New List(Of String())
            If text Is Nothing Then Return rows
            Dim lines = text.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(ChrW(10))
            Dim n = lines.Length
            If n > 0 AndAlso lines(n - 1).Length = 0 Then n -= 1
            For i = 0 To n - 1
                rows.Add(lines(i).Split(ChrW(9)))
            Next
            Return rows
        End Function
        Friend Sub ClipSet(area As Integer, row As Integer, column As Integer, rowCount As Integer, columnCount As Integer, text As String, formatted As Boolean)
            Span(area, row, column, rowCount, columnCount)
            Dim rows = SplitClip(text)
            Dim g = GridOf(area)
            For i = 0 To Math.Min(rows.Count, rowCount) - 1
                Dim r = row + i
                If r >= RowsIn(area) Then Exit For
                Dim f = rows(i)
                For j = 0 To Math.Min(f.Length, columnCount) - 1
                    Dim c = column + j
                    If c >= ColsIn(area) Then Exit For
                    Dim v = If(area = AreaData, ParseText(area, r, c, f(j)), If(f(j).Length = 0, Nothing, CObj(f(j))))
                    v = Normalize(v)
                    Dim d = If(v Is Nothing, g.GetCell(r, c), g.EnsureCell(r, c))
                    If d Is Nothing Then Continue For
                    d.Formula = Nothing : d.Value = v
                    If area = AreaData Then Calc.Update(r, c, d) : Touch(r, c, v IsNot Nothing)
                Next
            Next
            Notify()
        End Sub
        Public Function GetClip(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer) As String
            Return ClipGet(AreaData, row, column, rowCount, columnCount, True)
        End Function
        Public Function GetClipValue(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer) As String
            Return ClipGet(AreaData, row, column, rowCount, columnCount, False)
        End Function
        Public Sub SetClip(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer, value As String)
            ClipSet(AreaData, row, column, rowCount, columnCount, value, True)
        End Sub
        Public Sub SetClipValue(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer, value As String)
            ClipSet(AreaData, row, column, rowCount, columnCount, value, False)
        End Sub
#End Region

#Region "Views"
        Public ReadOnly Property Cells As Cells
            Get
                Return New Cells(Me, AreaData)
            End Get
        End Property
        Public ReadOnly Property Columns As Columns
            Get
                Return New Columns(Me, AreaData)
            End Get
        End Property
        Public ReadOnly Property Rows As Rows
            Get
                Return New Rows(Me, AreaData)
            End Get
        End Property
        Public ReadOnly Property ColumnHeader As ColumnHeader
            Get
                Return New ColumnHeader(Me)
            End Get
        End Property
        Public ReadOnly Property RowHeader As RowHeader
            Get
                Return New RowHeader(Me)
            End Get
        End Property
        Friend ColumnHeaderVisible As Boolean = True, RowHeaderVisible As Boolean = True
#End Region

#Region "Labels"
        ''' <summary>Column letters: 0 = "A", 25 = "Z", 26 = "AA".</summary>
        Public Function GetColumnAutoText(column As Integer) As String
            Return ColumnLetters(column)
        End Function
        Friend Shared Function ColumnLetters(column As Integer) As String
            Dim s = ""
            Dim n = column + 1
            Do While n > 0
                Dim m = (n - 1) Mod 26
                s = ChrW(65 + m) & s
                n = (n - 1) \ 26
            Loop
            Return s
        End Function
        Public Function GetColumnLabel(row As Integer, column As Integer) As String
            Dim v = CellValue(AreaColumnHeader, row, column)
            If v Is Nothing Then Return If(row = HdrRowCount - 1, ColumnLetters(column), "")
            Return ValueText(v)
        End Function
        Public Sub SetColumnLabel(row As Integer, column As Integer, value As String)
            PutValue(AreaColumnHeader, row, column, value)
        End Sub
        Public Function GetRowLabel(row As Integer, column As Integer) As String
            Dim v = CellValue(AreaRowHeader, row, column)
            If v Is Nothing Then Return If(column = HdrColCount - 1, (row + 1).ToString, "")
            Return ValueText(v)
        End Function
        Public Sub SetRowLabel(row As Integer, column As Integer, value As String)
            PutValue(AreaRowHeader, row, column, value)
        End Sub
#End Region

#Region "Selection and active cell"
        Public Function GetSelection(index As Integer) As CellRange
            If index < 0 OrElse index >= m_Selections.Count Then Return Nothing
            Return m_Selections(index)
        End Function
        ''' <summary>The selected blocks; one Nothing item when nothing is selected.</summary>
        Public Function GetSelections() As CellRange()
            If m_Selections.Count = 0 Then Return New CellRange() {Nothing}
            Return m_Selections.ToArray
        End Function
        Public Sub AddSelection(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            m_Selections.Add(New CellRange(row, column, rowCount, columnCount))
            RaiseEvent Changed(False)
        End Sub
        Public Sub ClearSelection()
            m_Selections.Clear()
            RaiseEvent Changed(False)
        End Sub
        Friend ReadOnly Property SelectionList As List(Of CellRange)
            Get
                Return m_Selections
            End Get
        End Property
        Public Function IsSelected(row As Integer, column As Integer) As Boolean
            Return m_Selections.Any(Function(s) s.Contains(row, column))
        End Function
        Public Property ActiveRowIndex As Integer
            Get
                Return m_ActiveRow
            End Get
            Set(value As Integer)
                m_ActiveRow = value : RaiseEvent Changed(False)
            End Set
        End Property
        Public Property ActiveColumnIndex As Integer
            Get
                Return m_ActiveCol
            End Get
            Set(value As Integer)
                m_ActiveCol = value : RaiseEvent Changed(False)
            End Set
        End Property
        Public Sub SetActiveCell(row As Integer, column As Integer)
            m_ActiveRow = row : m_ActiveCol = column
            RaiseEvent Changed(False)
        End Sub
        Public ReadOnly Property ActiveCell As Cell
            Get
                Return New Cell(Me, AreaData, m_ActiveRow, m_ActiveCol, m_ActiveRow, m_ActiveCol)
            End Get
        End Property
        Public ReadOnly Property ActiveRow As Row
            Get
                Return New Row(Me, AreaData, m_ActiveRow, m_ActiveRow)
            End Get
        End Property
        Public ReadOnly Property ActiveColumn As Column
            Get
                Return New Column(Me, AreaData, m_ActiveCol, m_ActiveCol)
            End Get
        End Property
#End Region

#Region "Structure"
        Friend Sub InsertColumns(at As Integer, count As Integer)
            If count <= 0 Then Return
            Data.Shift(False, at, count) : ColHdr.Shift(False, at, count)
            AdjustFormulas(False, at, count)
            m_ColumnCount += count
            Calc.Invalidate() : RaiseChanged(True)
        End Sub
        Friend Sub RemoveColumns(at As Integer, count As Integer)
            If count <= 0 OrElse at < 0 Then Return
            count = Math.Min(count, m_ColumnCount - at)
            If count <= 0 Then Return
            Data.Shift(False, at, -count) : ColHdr.Shift(False, at, -count)
            AdjustFormulas(False, at, -count)
            m_ColumnCount -= count
            Calc.Invalidate() : RaiseChanged(True)
        End Sub
        Friend Sub InsertRows(at As Integer, count As Integer)
            If count <= 0 Then Return
            Data.Shift(True, at, count) : RowHdr.Shift(True, at, count)
            AdjustFormulas(True, at, count)
            m_RowCount += count
            Calc.Invalidate() : RaiseChanged(True)
        End Sub
        Friend Sub RemoveRows(at As Integer, count As Integer)
            If count <= 0 OrElse at < 0 Then Return
            count = Math.Min(count, m_RowCount - at)
            If count <= 0 Then Return
            Data.Shift(True, at, -count) : RowHdr.Shift(True, at, -count)
            AdjustFormulas(True, at, -count)
            m_RowCount -= count
            Calc.Invalidate() : RaiseChanged(True)
        End Sub
        ''' <summary>Keeps formula references on their cells when rows/columns are inserted or removed.</summary>
        Private Sub AdjustFormulas(byRow As Boolean, at As Integer, delta As Integer)
            For Each d In Data.Cells.Values
                If Not String.IsNullOrEmpty(d.Formula) Then d.Formula = CalcSheet.MoveReferences(d.Formula, byRow, at, delta)
            Next
        End Sub
        Friend Sub HeaderRowCount(value As Integer)
            If value < HdrRowCount Then ColHdr.Truncate(True, value)
            HdrRowCount = Math.Max(0, value) : RaiseChanged(True)
        End Sub
        Friend Sub HeaderColumnCount(value As Integer)
            If value < HdrColCount Then RowHdr.Truncate(False, value)
            HdrColCount = Math.Max(0, value) : RaiseChanged(True)
        End Sub

        Private Sub Block(ByRef row As Integer, ByRef column As Integer, ByRef rowCount As Integer, ByRef columnCount As Integer)
            Span(AreaData, row, column, rowCount, columnCount)
        End Sub

        ''' <summary>Empties a block; dataOnly keeps the cells' formatting.</summary>
        Public Sub ClearRange(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer, dataOnly As Boolean)
            Block(row, column, rowCount, columnCount)
            For Each k In Data.Cells.Keys.ToList
                Dim r = Grid.RowOf(k), c = Grid.ColOf(k)
                If r >= row AndAlso r < row + rowCount AndAlso c >= column AndAlso c < column + columnCount Then
                    If dataOnly Then
                        Data.Cells(k).Value = Nothing : Data.Cells(k).Formula = Nothing
                    Else
                        Data.Cells.Remove(k)
                    End If
                End If
            Next
            Calc.Invalidate() : RaiseChanged(False)
        End Sub

        Private Sub Transfer(fromRow As Integer, fromColumn As Integer, toRow As Integer, toColumn As Integer, rowCount As Integer, columnCount As Integer, dataOnly As Boolean, move As Boolean)
            Dim wholeCols = fromRow < 0, wholeRows = fromColumn < 0
            If wholeCols Then fromRow = 0 : toRow = 0 : rowCount = m_RowCount
            If wholeRows Then fromColumn = 0 : toColumn = 0 : columnCount = m_ColumnCount
            If rowCount < 0 Then rowCount = m_RowCount - fromRow
            If columnCount < 0 Then columnCount = m_ColumnCount - fromColumn
            Dim inSrc = Function(r As Integer, c As Integer) r >= fromRow AndAlso r < fromRow + rowCount AndAlso c >= fromColumn AndAlso c < fromColumn + columnCount
            Dim snap = Data.Cells.Where(Function(kv) inSrc(Grid.RowOf(kv.Key), Grid.ColOf(kv.Key))).Select(Function(kv) New KeyValuePair(Of Long, CellData)(kv.Key, kv.Value.Clone)).ToList
            Dim snapColHdr = If(wholeCols, ColHdr.Cells.Where(Function(kv) Grid.ColOf(kv.Key) >= fromColumn AndAlso Grid.ColOf(kv.Key) < fromColumn + columnCount).Select(Function(kv) New KeyValuePair(Of Long, CellData)(kv.Key, kv.Value.Clone)).ToList, Nothing)
            Dim snapRowHdr = If(wholeRows, RowHdr.Cells.Where(Function(kv) Grid.RowOf(kv.Key) >= fromRow AndAlso Grid.RowOf(kv.Key) < fromRow + rowCount).Select(Function(kv) New KeyValuePair(Of Long, CellData)(kv.Key, kv.Value.Clone)).ToList, Nothing)
            Dim snapCols = If(wholeCols AndAlso Not dataOnly, Data.Cols.Where(Function(kv) kv.Key >= fromColumn AndAlso kv.Key < fromColumn + columnCount).Select(Function(kv) New KeyValuePair(Of Integer, AxisData)(kv.Key, kv.Value.Clone)).ToList, Nothing)
            Dim snapRows = If(wholeRows AndAlso Not dataOnly, Data.Rows.Where(Function(kv) kv.Key >= fromRow AndAlso kv.Key < fromRow + rowCount).Select(Function(kv) New KeyValuePair(Of Integer, AxisData)(kv.Key, kv.Value.Clone)).ToList, Nothing)
            If move Then
                For Each kv In snap
                    If dataOnly Then Data.Cells(kv.Key).Value = Nothing : Data.Cells(kv.Key).Formula = Nothing Else Data.Cells.Remove(kv.Key)
                Next
                If snapColHdr IsNot Nothing Then For Each kv In snapColHdr : ColHdr.Cells.Remove(kv.Key) : Next
                If snapRowHdr IsNot Nothing Then For Each kv In snapRowHdr : RowHdr.Cells.Remove(kv.Key) : Next
            End If
            Dim dr = toRow - fromRow, dc = toColumn - fromColumn
            ' the destination block is emptied first, then filled from the snapshot
            For Each k In Data.Cells.Keys.ToList
                Dim r = Grid.RowOf(k) - dr, c = Grid.ColOf(k) - dc
                If inSrc(r, c) Then
                    If dataOnly Then Data.Cells(k).Value = Nothing : Data.Cells(k).Formula = Nothing Else Data.Cells.Remove(k)
                End If
            Next
            For Each kv In snap
                Dim r = Grid.RowOf(kv.Key) + dr, c = Grid.ColOf(kv.Key) + dc
                If r < 0 OrElse c < 0 OrElse r >= m_RowCount OrElse c >= m_ColumnCount Then Continue For
                If dataOnly Then
                    Dim d = Data.EnsureCell(r, c)
                    d.Value = kv.Value.Value
                    d.Formula = If(kv.Value.Formula Is Nothing, Nothing, CalcSheet.ShiftFormula(kv.Value.Formula, dr, dc))
                Else
                    If kv.Value.Formula IsNot Nothing Then kv.Value.Formula = CalcSheet.ShiftFormula(kv.Value.Formula, dr, dc)
                    Data.Cells(Grid.Key(r, c)) = kv.Value
                End If
            Next
            If snapColHdr IsNot Nothing Then
                For Each kv In snapColHdr
                    Dim c = Grid.ColOf(kv.Key) + dc
                    If c >= 0 AndAlso c < m_ColumnCount Then ColHdr.Cells(Grid.Key(Grid.RowOf(kv.Key), c)) = kv.Value
                Next
            End If
            If snapRowHdr IsNot Nothing Then
                For Each kv In snapRowHdr
                    Dim r = Grid.RowOf(kv.Key) + dr
                    If r >= 0 AndAlso r < m_RowCount Then RowHdr.Cells(Grid.Key(r, Grid.ColOf(kv.Key))) = kv.Value
                Next
            End If
            If snapCols IsNot Nothing Then For Each kv In snapCols : Data.Cols(kv.Key + dc) = kv.Value : Next
            If snapRows IsNot Nothing Then For Each kv In snapRows : Data.Rows(kv.Key + dr) = kv.Value : Next
            Calc.Invalidate() : RaiseChanged(False)
        End Sub
        ''' <summary>Copies a block; -1 for fromRow copies whole columns, -1 for fromColumn whole rows.</summary>
        Public Sub CopyRange(fromRow As Integer, fromColumn As Integer, toRow As Integer, toColumn As Integer, rowCount As Integer, columnCount As Integer, dataOnly As Boolean)
            Transfer(fromRow, fromColumn, toRow, toColumn, rowCount, columnCount, dataOnly, False)
        End Sub
        Public Sub MoveRange(fromRow As Integer, fromColumn As Integer, toRow As Integer, toColumn As Integer, rowCount As Integer, columnCount As Integer, dataOnly As Boolean)
            Transfer(fromRow, fromColumn, toRow, toColumn, rowCount, columnCount, dataOnly, True)
        End Sub

        ''' <summary>Orders the used rows by one column (stable; blanks last, numbers before text).</summary>
        Public Sub SortRows(column As Integer, ascending As Boolean, Optional showIndicator As Boolean = False)
            ' The showIndicator argument is ignored in this stub, so no sort indicator is shown in
            ' the column header. FarPoint's SortRows shows the sort indicator on the sorted column
            ' when this argument is True.
            Dim last = GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            If last < 1 Then Return
            Dim keys(last) As Object
            For r = 0 To last : keys(r) = CellValue(AreaData, r, column) : Next
            Dim idx = Enumerable.Range(0, last + 1).ToList
            Dim cmp = Function(a As Object, b As Object) As Integer
                          Dim ra = Rank(a), rb = Rank(b)
                          If ra <> rb Then Return ra.CompareTo(rb)
                          If ra = 0 Then Return CalcEngine.CalcConvert.ToDouble(a).CompareTo(CalcEngine.CalcConvert.ToDouble(b))
                          If ra = 1 Then Return String.Compare(CStr(a), CStr(b), StringComparison.CurrentCultureIgnoreCase)
                          Return 0
                      End Function
            Dim blanks = idx.Where(Function(i) keys(i) Is Nothing).ToList
            Dim filled = idx.Where(Function(i) keys(i) IsNot Nothing).ToList
            Dim ordered = If(ascending, filled.OrderBy(Function(i) keys(i), Comparer(Of Object).Create(Function(a, b) cmp(a, b))),
                                        filled.OrderByDescending(Function(i) keys(i), Comparer(Of Object).Create(Function(a, b) cmp(a, b)))).ToList
            ordered.AddRange(blanks)
            Dim newPos(last) As Integer
            For i = 0 To last : newPos(ordered(i)) = i : Next
            Dim nc As New Dictionary(Of Long, CellData)(Data.Cells.Count)
            For Each kv In Data.Cells
                Dim r = Grid.RowOf(kv.Key)
                nc(If(r <= last, Grid.Key(newPos(r), Grid.ColOf(kv.Key)), kv.Key)) = kv.Value
            Next
            Data.Cells = nc
            Calc.Invalidate() : RaiseChanged(False)
        End Sub
        Private Shared Function Rank(v As Object) As Integer
            If TypeOf v Is Double OrElse TypeOf v Is Date Then Return If(TypeOf v Is Date, 0, 0)
            If TypeOf v Is String Then Return 1
            If TypeOf v Is Boolean Then Return 2
            Return 3
        End Function

        ''' <summary>Clears everything back to a new 500 x 500 sheet.</summary>
        Public Sub Reset()
            Data.Clear() : ColHdr.Clear() : RowHdr.Clear()
            m_RowCount = 500 : m_ColumnCount = 500 : HdrRowCount = 1 : HdrColCount = 1
            m_Selections.Clear() : m_ActiveRow = 0 : m_ActiveCol = 0
            Protect = False : ZoomFactor = 1 : DefaultStyle = New StyleInfo
            Calc.Invalidate() : RaiseChanged(True)
        End Sub

        Public Function GetPreferredColumnWidth(column As Integer, Optional ignoreHeaders As Boolean = False) As Single
            Dim w As Single = 0
            Dim font = If(DefaultStyle.Font, Control.DefaultFont)
            For Each kv In Data.Cells
                If Grid.ColOf(kv.Key) = column AndAlso kv.Value.HasData Then
                    w = Math.Max(w, TextRenderer.MeasureText(CellText(AreaData, Grid.RowOf(kv.Key), column), If(kv.Value.Font, font)).Width)
                End If
            Next
            If Not ignoreHeaders Then
                For r = 0 To HdrRowCount - 1
                    w = Math.Max(w, TextRenderer.MeasureText(GetColumnLabel(r, column), font).Width)
                Next
            End If
            Return w + 8
        End Function
        Friend Function PreferredRowHeaderWidth(column As Integer) As Single
            Dim w As Single = 0
            Dim font = If(DefaultStyle.Font, Control.DefaultFont)
            For Each kv In RowHdr.Cells
                If Grid.ColOf(kv.Key) = column AndAlso kv.Value.Value IsNot Nothing Then w = Math.Max(w, TextRenderer.MeasureText(ValueText(kv.Value.Value), font).Width)
            Next
            w = Math.Max(w, TextRenderer.MeasureText(m_RowCount.ToString, font).Width)
            Return w + 8
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Calc.Invalidate()
        End Sub
        Public Overrides Function ToString() As String
            Return SheetName
        End Function
#End Region
    End Class
End Namespace
