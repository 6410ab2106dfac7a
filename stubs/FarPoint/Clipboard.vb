' Stands in for FarPoint Spread's clipboard commands (SheetView.ClipboardCut/Copy/Paste) and undo
' (FpSpread.UndoManager): the selection travels as TAB/CRLF text; undo takes back cell edits made in the grid.
Namespace FarPoint.Win.Spread
    Partial Class SheetView
        ''' <summary>The first selected block, else the active cell: row, column, rowCount, columnCount.</summary>
        Private Function ClipBlock() As Integer()
            Dim s = GetSelection(0)
            If s Is Nothing Then Return {m_ActiveRow, m_ActiveCol, 1, 1}
            Dim r = s.Row, c = s.Column, rc = s.RowCount, cc = s.ColumnCount
            Span(AreaData, r, c, rc, cc)
            ' whole rows/columns stop at the used extent
            If s.Row < 0 OrElse s.RowCount < 0 Then rc = Math.Max(1, Math.Min(rc, NonEmptyRowCount - r))
            If s.Column < 0 OrElse s.ColumnCount < 0 Then cc = Math.Max(1, Math.Min(cc, NonEmptyColumnCount - c))
            Return {r, c, rc, cc}
        End Function
        Public Sub ClipboardCopy()
            Dim b = ClipBlock()
            Dim text = GetClip(b(0), b(1), b(2), b(3))
            If text.Length > 0 Then Clipboard.SetDataObject(New DataObject(DataFormats.Text, text), True)
        End Sub
        Public Sub ClipboardCut()
            ClipboardCopy()
            Dim b = ClipBlock()
            ClearRange(b(0), b(1), b(2), b(3), True)
        End Sub
        Public Sub ClipboardPaste()
            ClipboardPaste(ClipboardPasteOptions.All, Clipboard.GetDataObject)
        End Sub
        ''' <summary>Pastes text at the active cell (the sheet grows to hold it).</summary>
        Public Sub ClipboardPaste(options As ClipboardPasteOptions, data As IDataObject)
            If data Is Nothing OrElse Not data.GetDataPresent(DataFormats.Text) Then Return
            Dim text = CStr(data.GetData(DataFormats.Text))
            Dim rows = SplitClip(text)
            If rows.Count = 0 Then Return
            Dim r = Math.Max(0, m_ActiveRow), c = Math.Max(0, m_ActiveCol)
            Dim cc = rows.Max(Function(x) x.Length)
            If r + rows.Count > m_RowCount Then RowCount = r + rows.Count
            If c + cc > m_ColumnCount Then ColumnCount = c + cc
            If options = ClipboardPasteOptions.AsString Then
                For i = 0 To rows.Count - 1
                    For j = 0 To rows(i).Length - 1 : PutValue(AreaData, r + i, c + j, rows(i)(j)) : Next
                Next
            Else
                ClipSet(AreaData, r, c, rows.Count, cc, text, True)
            End If
        End Sub
    End Class

    ''' <summary>Takes back the cell edits made in the grid, last first.</summary>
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
        ''' <summary>Remembers a cell's content before the grid changes it.</summary>
        Friend Sub RecordEdit(s As SheetView, r As Integer, c As Integer)
            Dim f = s.GetFormula(r, c)
            Dim v = If(f = "", s.GetValue(r, c), Nothing)
            UndoManager.Record(Sub()
                                   If f <> "" Then s.SetFormula(r, c, f) Else s.SetFormula(r, c, "") : s.SetValue(r, c, v)
                               End Sub)
        End Sub
    End Class
End Namespace
