' Stands in for FarPoint Spread's clipboard commands (SheetView.ClipboardCut/Copy/Paste, the grid's Ctrl+C/X/V
' and Delete keys) and undo (FpSpread.UndoManager): the selection travels as TAB/CRLF text, and the cells last
' copied are kept for the paste options; undo takes back cell edits made in the grid, pastes, cuts and clears.
Namespace FarPoint.Win.Spread
    Partial Class SheetView
        ''' <summary>The first selected block, else the active cell: row, column, rowCount, columnCount.</summary>
        Friend Function ClipBlock() As Integer()
            Dim s = GetSelection(0)
            If s Is Nothing Then Return {m_ActiveRow, m_ActiveCol, 1, 1}
            Dim r = s.Row, c = s.Column, rc = s.RowCount, cc = s.ColumnCount
            Span(AreaData, r, c, rc, cc)
            ' whole rows/columns stop at the used extent
            If s.Row < 0 OrElse s.RowCount < 0 Then rc = Math.Max(1, Math.Min(rc, NonEmptyRowCount - r))
            If s.Column < 0 OrElse s.ColumnCount < 0 Then cc = Math.Max(1, Math.Min(cc, NonEmptyColumnCount - c))
            Return {r, c, rc, cc}
        End Function
        ''' <summary>The sheet, block, text and cells of the last copy (the paste options other than text read them).</summary>
        Private Shared s_From As SheetView, s_FromBlock As Integer(), s_FromText As String, s_FromCells As CellData(,)
        Public Sub ClipboardCopy()
            Dim b = ClipBlock()
            Dim text = GetClip(b(0), b(1), b(2), b(3))
            ' a string, not a DataObject: Mono marks the System.String format of a DataObject serializable and then reads
            ' another program's text offered in that format as serialized data
            If text.Length > 0 Then Clipboard.SetDataObject(text, True)
            s_From = Me : s_FromBlock = b : s_FromText = text
            ReDim s_FromCells(b(2) - 1, b(3) - 1)
            For i = 0 To b(2) - 1
                For j = 0 To b(3) - 1
                    Dim d = Data.GetCell(b(0) + i, b(1) + j)
                    If d IsNot Nothing Then s_FromCells(i, j) = d.Clone
                Next
            Next
        End Sub
        Public Sub ClipboardCut()
            ClipboardCopy()
            Dim b = ClipBlock()
            If Spread IsNot Nothing Then Spread.RecordBlock(Me, b(0), b(1), b(2), b(3))
            ClearRange(b(0), b(1), b(2), b(3), True)
        End Sub
        Public Sub ClipboardPaste()
            ClipboardPaste(ClipboardPasteOptions.All, Clipboard.GetDataObject)
        End Sub
        ''' <summary>
        ''' Pastes at the active cell (the sheet grows to hold it). Text the last copy put on the clipboard
        ''' brings its cells: all of them, their formulas and values, their formatting only, or (on the same
        ''' sheet) formulas linking to them; values and other text are pasted as the text reads.
        ''' </summary>
        Public Sub ClipboardPaste(options As ClipboardPasteOptions, data As IDataObject)
            If data Is Nothing OrElse Not data.GetDataPresent(DataFormats.Text) Then Return
            Dim text = CStr(data.GetData(DataFormats.Text))
            Dim rows = SplitClip(text)
            If rows.Count = 0 Then Return
            Dim r = Math.Max(0, m_ActiveRow), c = Math.Max(0, m_ActiveCol)
            Dim cc = rows.Max(Function(x) x.Length)
            If r + rows.Count > m_RowCount Then RowCount = r + rows.Count
            If c + cc > m_ColumnCount Then ColumnCount = c + cc
            If Spread IsNot Nothing Then Spread.RecordBlock(Me, r, c, rows.Count, cc)
            If text = s_FromText AndAlso options <> ClipboardPasteOptions.Values AndAlso options <> ClipboardPasteOptions.AsString AndAlso (options <> ClipboardPasteOptions.AsLink OrElse s_From Is Me) Then
                Dim dr = r - s_FromBlock(0), dc = c - s_FromBlock(1)
                For i = 0 To s_FromCells.GetLength(0) - 1
                    For j = 0 To s_FromCells.GetLength(1) - 1
                        Dim d = If(s_FromCells(i, j), New CellData), t = If(Me.Data.GetCell(r + i, c + j), New CellData), n As CellData
                        If options = ClipboardPasteOptions.Formatting Then
                            n = d.Clone : n.Value = t.Value : n.Formula = t.Formula
                        ElseIf options = ClipboardPasteOptions.AsLink Then
                            n = t.Clone : n.Value = Nothing : n.Formula = ColumnLetters(s_FromBlock(1) + j) & (s_FromBlock(0) + i + 1)
                        Else
                            n = If(options = ClipboardPasteOptions.All, d, t).Clone : n.Value = d.Value : n.Formula = CalcSheet.ShiftFormula(d.Formula, dr, dc)
                        End If
                        Me.Data.Cells(Grid.Key(r + i, c + j)) = n
                    Next
                Next
                Calc.Invalidate() : RaiseChanged(False)
            ElseIf options = ClipboardPasteOptions.AsString Then
                For i = 0 To rows.Count - 1
                    For j = 0 To rows(i).Length - 1 : PutValue(AreaData, r + i, c + j, rows(i)(j)) : Next
                Next
            Else
                ClipSet(AreaData, r, c, rows.Count, cc, text, True)
            End If
        End Sub
    End Class

    ''' <summary>Takes back the cell edits made in the grid, pastes, cuts and cleared blocks, last first.</summary>
    Public Class UndoManager
        Private ReadOnly m_Done As New Stack(Of Action)
        Friend Sub Record(undo As Action)
            m_Done.Push(undo)
            If m_Done.Count > 100 Then
                Dim keep = m_Done.Take(100).Reverse.ToList
                m_Done.Clear()
                For Each a In keep : m_Done.Push(a) : Next
            End If
        End Sub
        Public ReadOnly Property CanUndo As Boolean
            Get
                Return m_Done.Count > 0
            End Get
        End Property
        Public Sub Undo()
            If m_Done.Count > 0 Then m_Done.Pop()()
        End Sub
        Public Sub Clear()
            m_Done.Clear()
        End Sub
    End Class

    Partial Class FpSpread
        Public ReadOnly Property UndoManager As New UndoManager
        ''' <summary>Remembers a block's cells before a paste, cut or clear changes them.</summary>
        Friend Sub RecordBlock(s As SheetView, r As Integer, c As Integer, rc As Integer, cc As Integer)
            Dim inBlock = Function(k As Long) Grid.RowOf(k) >= r AndAlso Grid.RowOf(k) < r + rc AndAlso Grid.ColOf(k) >= c AndAlso Grid.ColOf(k) < c + cc
            Dim kept = s.Data.Cells.Where(Function(kv) inBlock(kv.Key)).ToDictionary(Function(kv) kv.Key, Function(kv) kv.Value.Clone)
            UndoManager.Record(Sub()
                                   For Each k In s.Data.Cells.Keys.Where(inBlock).ToList : s.Data.Cells.Remove(k) : Next
                                   For Each kv In kept : s.Data.Cells(kv.Key) = kv.Value.Clone : Next
                                   s.Calc.Invalidate() : s.RaiseChanged(False)
                               End Sub)
        End Sub
        ''' <summary>Ctrl+C, Ctrl+X and Ctrl+V (with AutoClipboard) take the selection through the clipboard, as the Edit commands do; Delete clears it.</summary>
        Friend Function ClipKey(keyData As Keys) As Boolean
            Dim s = m_Shown
            If s Is Nothing OrElse (Not AutoClipboard AndAlso keyData <> Keys.Delete) Then Return False
            Select Case keyData
                Case Keys.Control Or Keys.C : s.ClipboardCopy() : Return True
                Case Keys.Control Or Keys.X : s.ClipboardCut()
                Case Keys.Control Or Keys.V
                    ' a clipboard Mono cannot read fails the key, not the message loop: the program's error route reports it
                    Try : s.ClipboardPaste() : Catch ex As Exception : Application.OnThreadException(ex) : Return True : End Try
                Case Keys.Delete
                    Dim b = s.ClipBlock()
                    RecordBlock(s, b(0), b(1), b(2), b(3))
                    s.ClearRange(b(0), b(1), b(2), b(3), True)
                Case Else : Return False
            End Select
            RaiseEvent Change(Me, New ChangeEventArgs(s.ActiveRowIndex, s.ActiveColumnIndex))
            Return True
        End Function
        ''' <summary>Remembers a cell's content before the grid changes it.</summary>
        Friend Sub RecordEdit(s As SheetView, r As Integer, c As Integer)
            Dim f = s.GetFormula(r, c)
            Dim v = If(f = "", s.GetValue(r, c), Nothing)
            UndoManager.Record(Sub()
                                   If f <> "" Then s.SetFormula(r, c, f) Else s.SetFormula(r, c, "") : s.SetValue(r, c, v)
                               End Sub)
        End Sub
    End Class

    Partial Class SpreadGrid
        ''' <summary>The clipboard keys and Delete go to the spread while no cell is being edited.</summary>
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            If Owner IsNot Nothing AndAlso Not IsCurrentCellInEditMode AndAlso Owner.ClipKey(keyData) Then Return True
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function
    End Class
End Namespace
