' Stands in for FarPoint.Win.Spread.FpSpread, its sheet collection and its sheet tab strip: a visible,
' editable grid control (a virtual-mode DataGridView over the active SheetView plus a tab strip) raising
' the events the program handles, with block drag and drop, drop-down lists for combo-box cells and
' spanned header rows/columns; display options are stored.
Imports System.ComponentModel
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread
    ''' <summary>The sheets of a spread. A sheet may belong to several spreads at once.</summary>
    Public Class SheetViewCollection
        Implements IEnumerable(Of SheetView)
        Private ReadOnly m_List As New List(Of SheetView)
        Private ReadOnly m_Owner As FpSpread
        Friend Sub New(owner As FpSpread)
            m_Owner = owner
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As SheetView
            Get
                Return m_List(index)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return m_List.Count
            End Get
        End Property
        Private Sub Name(sheet As SheetView)
            If sheet.NameSet Then Return
            Dim n = m_List.Count
            Dim s As String
            Do
                n += 1 : s = "Sheet" & n
            Loop While m_List.Any(Function(x) x IsNot sheet AndAlso x.SheetName = s)
            sheet.SheetName = s
        End Sub
        Public Function Add(sheet As SheetView) As Integer
            Name(sheet) : sheet.Spread = m_Owner
            m_List.Add(sheet)
            m_Owner.SheetsChanged()
            Return m_List.Count - 1
        End Function
        Public Sub Insert(index As Integer, sheet As SheetView)
            Name(sheet) : sheet.Spread = m_Owner
            m_List.Insert(Math.Max(0, Math.Min(index, m_List.Count)), sheet)
            m_Owner.SheetsChanged()
        End Sub
        Public Sub Remove(sheet As SheetView)
            If m_List.Remove(sheet) Then m_Owner.SheetsChanged()
        End Sub
        Public Sub RemoveAt(index As Integer)
            m_List.RemoveAt(index)
            m_Owner.SheetsChanged()
        End Sub
        Public Sub Clear()
            m_List.Clear()
            m_Owner.SheetsChanged()
        End Sub
        Public Function IndexOf(sheet As SheetView) As Integer
            Return m_List.IndexOf(sheet)
        End Function
        Public Function Contains(sheet As SheetView) As Boolean
            Return m_List.Contains(sheet)
        End Function
        Public Function GetEnumerator() As IEnumerator(Of SheetView) Implements IEnumerable(Of SheetView).GetEnumerator
            Return m_List.GetEnumerator
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_List.GetEnumerator
        End Function
    End Class

    ''' <summary>One sheet's tab.</summary>
    Public Class SheetTab
        Private ReadOnly m_Sheet As SheetView
        Private ReadOnly m_Spread As FpSpread
        Friend Sub New(spread As FpSpread, sheet As SheetView)
            m_Spread = spread : m_Sheet = sheet
        End Sub
        Public Property BackColor As Color
            Get
                Return m_Sheet.TabBackColor
            End Get
            Set(value As Color)
                m_Sheet.TabBackColor = value
                If m_Spread IsNot Nothing Then m_Spread.SheetsChanged()
            End Set
        End Property
    End Class

    ''' <summary>The sheet tab strip of a spread.</summary>
    Public Class TabStrip
        Friend Spread As FpSpread
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Editable is only kept. The tabs are plain tool-strip buttons whose text follows the
        ''' sheet names and cannot be typed over. FarPoint Spread lets the user rename a sheet in
        ''' its tab when this is True.
        ''' </summary>
        Public Property Editable As Boolean
        Public Property ButtonPolicy As TabStripButtonPolicy = TabStripButtonPolicy.AsNeeded
        Default Public ReadOnly Property Item(index As Integer) As SheetTab
            Get
                Return New SheetTab(Spread, Spread.Sheets(index))
            End Get
        End Property
    End Class

    Partial Class SheetView
        Friend TabBackColor As Color = Color.Empty
    End Class

    ''' <summary>Draws the sheet tab captions with DrawString in the tab's whole height: Mono's TextRenderer
    ''' drops underscores, which lie below the text rectangle.</summary>
    Friend Class SheetTabRenderer
        Inherits ToolStripSystemRenderer
        Protected Overrides Sub OnRenderItemText(e As ToolStripItemTextRenderEventArgs)
            Using br As New SolidBrush(e.TextColor), f As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center, .FormatFlags = StringFormatFlags.NoWrap}
                e.Graphics.DrawString(e.Text, e.TextFont, br, New Rectangle(e.TextRectangle.X, 0, e.TextRectangle.Width, e.Item.Height), f)
            End Using
        End Sub
    End Class

    ''' <summary>The spreadsheet control.</summary>
    Partial Public Class FpSpread
        Inherits Control
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private ReadOnly m_Sheets As SheetViewCollection
        Private m_Active As Integer = -1
        Private m_Shown As SheetView
        Private ReadOnly m_Grid As SpreadGrid
        Private ReadOnly m_Tabs As ToolStrip
        Private ReadOnly m_Maps As New Dictionary(Of InputMapMode, InputMap)
        Private m_SyncPending As Boolean
        Private m_AnchorRow, m_AnchorCol As Integer
        Private m_Editing As Boolean

        Public Event ActiveSheetChanged As EventHandler
        Public Event ActiveSheetChanging As ActiveSheetChangingEventHandler
        Public Event Advance As AdvanceEventHandler
        Public Event CellClick As CellClickEventHandler
        Public Event CellDoubleClick As CellClickEventHandler
        Public Event Change As ChangeEventHandler
        Public Event ColumnWidthChanged As ColumnWidthChangedEventHandler
        Public Event RowHeightChanged As RowHeightChangedEventHandler
        Public Event ComboDropDown As EditorNotifyEventHandler
        Public Event DragDropBlock As DragDropBlockEventHandler
        Public Event EditChange As EditorNotifyEventHandler
        Public Event EditError As EditErrorEventHandler
        Public Event EditModeOff As EventHandler
        Public Event EnterCell As EnterCellEventHandler
        Public Event LeaveCell As LeaveCellEventHandler
        Public Event SelectionChanged As SelectionChangedEventHandler
        Public Event SheetTabClick As SheetTabClickEventHandler
        Public Event SheetTabDoubleClick As SheetTabDoubleClickEventHandler

#Region "Stored display options"
        Public Property AllowCellOverflow As Boolean
        Public Property AllowDragDrop As Boolean
        Public Property AllowDragFill As Boolean
        Public Property AllowEditOverflow As Boolean
        Public Property AllowUserFormulas As Boolean = True
        Public Property AllowUserZoom As Boolean = True
        Public Property AutoClipboard As Boolean = True
        Public Property ButtonDrawMode As ButtonDrawModes = ButtonDrawModes.CurrentCell
        Public Property CellNoteIndicatorVisible As Boolean = True
        Public Property ColumnSplitBoxAlignment As SplitBoxAlignment = SplitBoxAlignment.Leading
        Public Property RowSplitBoxAlignment As SplitBoxAlignment = SplitBoxAlignment.Leading
        Public Property ColumnSplitBoxPolicy As SplitBoxPolicy = SplitBoxPolicy.AsNeeded
        Public Property RowSplitBoxPolicy As SplitBoxPolicy = SplitBoxPolicy.AsNeeded
        Public Property EditModePermanent As Boolean
        Public Property EditModeReplace As Boolean
        Public Property MoveActiveOnFocus As Boolean = True
        Public Property RetainSelectionBlock As Boolean = True
        Public Property ScrollBarMaxAlign As Boolean = True
        Public Property ScrollBarShowMax As Boolean = True
        Public Property ScrollBarTrackPolicy As ScrollBarTrackPolicy = ScrollBarTrackPolicy.Off
        Public Property ScrollTipPolicy As ScrollTipPolicy = ScrollTipPolicy.Off
        Public Property TextTipPolicy As TextTipPolicy = TextTipPolicy.Off
        ''' <summary>
        ''' Only kept. The tab strip is docked across the whole bottom edge, below the grid and its
        ''' scroll bars. FarPoint Spread splits that row between the sheet tabs and the horizontal
        ''' scroll bar by this ratio.
        ''' </summary>
        Public Property TabStripRatio As Double = 0.5
        Private m_TabPolicy As TabStripPolicy = TabStripPolicy.AsNeeded
        Private m_HPolicy As ScrollBarPolicy = ScrollBarPolicy.AsNeeded, m_VPolicy As ScrollBarPolicy = ScrollBarPolicy.AsNeeded
        Public Property TabStripPolicy As TabStripPolicy
            Get
                Return m_TabPolicy
            End Get
            Set(value As TabStripPolicy)
                m_TabPolicy = value : m_Tabs.Visible = value <> TabStripPolicy.Never
            End Set
        End Property
        Public Property HorizontalScrollBarPolicy As ScrollBarPolicy
            Get
                Return m_HPolicy
            End Get
            Set(value As ScrollBarPolicy)
                m_HPolicy = value : ApplyScrollBars()
            End Set
        End Property
        Public Property VerticalScrollBarPolicy As ScrollBarPolicy
            Get
                Return m_VPolicy
            End Get
            Set(value As ScrollBarPolicy)
                m_VPolicy = value : ApplyScrollBars()
            End Set
        End Property
        Private Sub ApplyScrollBars()
            ' Always comes out as AsNeeded. A DataGridView shows an allowed scroll bar only while
            ' the cells overflow in that direction, whereas FarPoint Spread keeps an Always bar on
            ' screen.
            Dim h = m_HPolicy <> ScrollBarPolicy.Never, v = m_VPolicy <> ScrollBarPolicy.Never
            m_Grid.ScrollBars = If(h AndAlso v, ScrollBars.Both, If(h, ScrollBars.Horizontal, If(v, ScrollBars.Vertical, ScrollBars.None)))
        End Sub
        Public ReadOnly Property TabStrip As New TabStrip
#End Region

        Public Sub New()
            m_Sheets = New SheetViewCollection(Me)
            TabStrip.Spread = Me
            m_Grid = New SpreadGrid With {.Dock = DockStyle.Fill, .VirtualMode = True, .AllowUserToAddRows = False,
                .AllowUserToDeleteRows = False, .AllowUserToResizeRows = True, .MultiSelect = False,
                .SelectionMode = DataGridViewSelectionMode.CellSelect, .EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2,
                .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing,
                .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing,
                .BackgroundColor = SystemColors.ControlDark, .Owner = Me}
            m_Grid.RowTemplate.Height = CInt(SheetView.DefaultRowHeight)
            m_Tabs = New ToolStrip With {.Dock = DockStyle.Bottom, .GripStyle = ToolStripGripStyle.Hidden, .Renderer = New SheetTabRenderer}
            Controls.Add(m_Grid)
            Controls.Add(m_Tabs)
            AddHandler m_Grid.CellValueNeeded, AddressOf Grid_CellValueNeeded
            AddHandler m_Grid.CellValuePushed, AddressOf Grid_CellValuePushed
            AddHandler m_Grid.CellFormatting, AddressOf Grid_CellFormatting
            AddHandler m_Grid.CellPainting, AddressOf Grid_CellPainting
            AddHandler m_Grid.MouseDown, AddressOf Grid_MouseDown
            AddHandler m_Grid.MouseUp, AddressOf Grid_MouseUp
            AddHandler m_Grid.CellMouseEnter, AddressOf Grid_CellMouseEnter
            AddHandler m_Grid.MouseClick, AddressOf Grid_MouseClick
            AddHandler m_Grid.MouseDoubleClick, AddressOf Grid_MouseDoubleClick
            AddHandler m_Grid.CurrentCellChanged, AddressOf Grid_CurrentCellChanged
            AddHandler m_Grid.CellBeginEdit, AddressOf Grid_CellBeginEdit
            AddHandler m_Grid.CellEndEdit, AddressOf Grid_CellEndEdit
            AddHandler m_Grid.EditingControlShowing, AddressOf Grid_EditingControlShowing
            AddHandler m_Grid.ColumnWidthChanged, AddressOf Grid_ColumnWidthChanged
            AddHandler m_Grid.RowHeightInfoNeeded, AddressOf Grid_RowHeightInfoNeeded
            AddHandler m_Grid.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler m_Grid.KeyUp, Sub(s, e)
                                         OnKeyUp(e)
                                         m_KeyAdvance = False
                                     End Sub
            AddHandler m_Grid.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler m_Grid.MouseWheel, Sub(s, e) OnMouseWheel(e)
            AddHandler m_Grid.DragDrop, Sub(s, e) OnDragDrop(e)
            AddHandler m_Grid.DragOver, Sub(s, e) OnDragOver(e)
            AddHandler m_Grid.DragLeave, Sub(s, e) OnDragLeave(e)
            AddHandler m_Grid.DragEnter, Sub(s, e) OnDragEnter(e)
        End Sub

#Region "Sheets"
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public ReadOnly Property Sheets As SheetViewCollection
            Get
                Return m_Sheets
            End Get
        End Property

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property ActiveSheetIndex As Integer
            Get
                Return m_Active
            End Get
            Set(value As Integer)
                If value < 0 OrElse value >= m_Sheets.Count OrElse value = m_Active Then Return
                Dim e As New ActiveSheetChangingEventArgs(value)
                RaiseEvent ActiveSheetChanging(Me, e)
                If e.Cancel Then Return
                m_Active = value
                ShowSheet()
                RaiseEvent ActiveSheetChanged(Me, EventArgs.Empty)
            End Set
        End Property

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property ActiveSheet As SheetView
            Get
                If m_Active < 0 OrElse m_Active >= m_Sheets.Count Then Return Nothing
                Return m_Sheets(m_Active)
            End Get
            Set(value As SheetView)
                Dim i = m_Sheets.IndexOf(value)
                If i >= 0 Then ActiveSheetIndex = i
            End Set
        End Property

        Friend Sub SheetsChanged()
            If m_Sheets.Count = 0 Then
                m_Active = -1
            ElseIf m_Active < 0 Then
                m_Active = 0
            ElseIf m_Active >= m_Sheets.Count Then
                m_Active = m_Sheets.Count - 1
            End If
            ShowSheet()
            BuildTabs()
        End Sub

        Private Sub BuildTabs()
            m_Tabs.SuspendLayout()
            m_Tabs.Items.Clear()
            For i = 0 To m_Sheets.Count - 1
                Dim index = i
                Dim b As New ToolStripButton(m_Sheets(i).SheetName) With {.Checked = (i = m_Active), .CheckOnClick = False}
                If Not m_Sheets(i).TabBackColor.IsEmpty Then b.BackColor = m_Sheets(i).TabBackColor
                AddHandler b.Click, Sub()
                                        Dim e As New SheetTabClickEventArgs(index)
                                        RaiseEvent SheetTabClick(Me, e)
                                        If Not e.Cancel Then ActiveSheetIndex = index
                                    End Sub
                AddHandler b.DoubleClick, Sub() RaiseEvent SheetTabDoubleClick(Me, New SheetTabDoubleClickEventArgs(index))
                b.DoubleClickEnabled = True
                m_Tabs.Items.Add(b)
            Next
            m_Tabs.Visible = m_TabPolicy <> TabStripPolicy.Never
            m_Tabs.ResumeLayout()
        End Sub

        ''' <summary>Puts the active sheet into the grid and follows its changes.</summary>
        Private Sub ShowSheet()
            ' only a spread on screen follows its sheet, so spreads made in passing hold no sheet's events
            Dim s = If(IsHandleCreated, ActiveSheet, Nothing)
            If s IsNot m_Shown Then
                If m_Shown IsNot Nothing Then RemoveHandler m_Shown.Changed, AddressOf Sheet_Changed
                m_Shown = s
                If m_Shown IsNot Nothing Then AddHandler m_Shown.Changed, AddressOf Sheet_Changed
            End If
            If IsHandleCreated Then SyncGrid()
            For i = 0 To m_Tabs.Items.Count - 1
                CType(m_Tabs.Items(i), ToolStripButton).Checked = (i = m_Active)
            Next
        End Sub

        Private Sub Sheet_Changed(structural As Boolean)
            If Not IsHandleCreated OrElse m_SyncPending Then Return
            m_SyncPending = True
            BeginInvoke(New MethodInvoker(AddressOf SyncGrid))
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            ShowSheet()
        End Sub
        Protected Overrides Sub OnHandleDestroyed(e As EventArgs)
            If m_Shown IsNot Nothing Then RemoveHandler m_Shown.Changed, AddressOf Sheet_Changed : m_Shown = Nothing
            MyBase.OnHandleDestroyed(e)
        End Sub
        ''' <summary>The focus given to the spread (Focus) goes on to its grid, which takes the keys.</summary>
        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            m_Grid.Focus()
        End Sub
        ''' <summary>The spread keeps its grid and sheet tabs fitted to its size even between the program's
        ''' SuspendLayout and ResumeLayout, which many commands leave unbalanced (a spread that draws itself
        ''' shows no effect of them): its own layout is not suspended.</summary>
        Public Shadows Sub SuspendLayout()
        End Sub
        Public Shadows Sub ResumeLayout()
        End Sub

        ''' <summary>Brings the grid's shape, widths and header texts in line with the active sheet.</summary>
        Private Sub SyncGrid()
            m_SyncPending = False
            Dim s = m_Shown
            If s Is Nothing Then
                m_Grid.RowCount = 0 : m_Grid.ColumnCount = 0
                Return
            End If
            If m_Grid.IsCurrentCellInEditMode Then Return
            Dim cc = s.ColumnCount
            If m_Grid.ColumnCount <> cc Then
                If m_Grid.ColumnCount > cc Then
                    m_Grid.LeaveHoverCell()
                    Do While m_Grid.Columns.Count > cc : m_Grid.Columns.RemoveAt(m_Grid.Columns.Count - 1) : Loop
                Else
                    Dim cols As New List(Of DataGridViewColumn)
                    For i = m_Grid.ColumnCount To cc - 1
                        cols.Add(New DataGridViewTextBoxColumn With {.FillWeight = 1, .SortMode = DataGridViewColumnSortMode.NotSortable, .CellTemplate = New SpreadCell})
                    Next
                    m_Grid.Columns.AddRange(cols.ToArray)
                End If
            End If
            If m_Grid.RowCount <> s.RowCount Then m_Grid.RowCount = s.RowCount
            If m_Grid.RowCount > 0 Then m_Grid.UpdateRowHeightInfo(0, True)
            Dim zoom = If(s.ZoomFactor > 0, s.ZoomFactor, 1.0F)
            Dim cols2 = s.Columns
            For i = 0 To cc - 1
                Dim col = cols2(i)
                Dim gc = m_Grid.Columns(i)
                Dim w = Math.Max(2, CInt(col.Width * zoom))
                If gc.Width <> w Then gc.Width = w
                Dim t = col.Label
                If s.HdrRowCount > 1 Then
                    ' upper header rows (spanned texts start at their first column) above the label
                    Dim parts As New List(Of String)
                    For hr = 0 To s.HdrRowCount - 2 : parts.Add(s.GetColumnLabel(hr, i)) : Next
                    parts.Add(t)
                    t = String.Join(vbLf, parts)
                End If
                If gc.HeaderText <> t Then gc.HeaderText = t
                If gc.Visible <> col.Visible Then gc.Visible = col.Visible
            Next
            m_Grid.ColumnHeadersVisible = s.ColumnHeaderVisible
            Dim hf = m_Grid.ColumnHeadersDefaultCellStyle.Font
            If hf Is Nothing OrElse hf.Size <> m_Grid.Font.Size * zoom Then
                hf = New Font(m_Grid.Font.FontFamily, m_Grid.Font.Size * zoom, m_Grid.Font.Style)
                m_Grid.ColumnHeadersDefaultCellStyle.Font = hf : m_Grid.RowHeadersDefaultCellStyle.Font = hf
            End If
            Dim hh = 0
            For hr = 0 To s.HdrRowCount - 1 : hh += CInt(s.ColumnHeader.Rows(hr).Height * zoom) : Next
            If hh > 0 AndAlso m_Grid.ColumnHeadersHeight <> hh Then m_Grid.ColumnHeadersHeight = hh
            m_Grid.RowHeadersVisible = s.RowHeaderVisible
            m_Grid.RowHeadersWidth = Math.Max(20, Enumerable.Range(0, Math.Max(1, s.HdrColCount)).Sum(Function(i) CInt(s.RowHeader.Columns(i).Width * zoom)))
            If s.RowCount > 0 AndAlso s.ColumnCount > 0 Then
                Dim r = Math.Min(Math.Max(0, s.ActiveRowIndex), s.RowCount - 1), c = Math.Min(Math.Max(0, s.ActiveColumnIndex), s.ColumnCount - 1)
                If m_Grid.CurrentCell Is Nothing OrElse m_Grid.CurrentCell.RowIndex <> r OrElse m_Grid.CurrentCell.ColumnIndex <> c Then
                    m_InternalMove = True
                    Try
                        If m_Grid.Columns(c).Visible Then m_Grid.CurrentCell = m_Grid(c, r)
                    Catch
                    End Try
                    m_InternalMove = False
                    If m_KeyAdvance Then
                        ' the program moved on for a key past the sheet's edge: the selection follows, as at any key move
                        m_KeyAdvance = False : m_AnchorRow = r : m_AnchorCol = c
                        s.SelectionList.Clear()
                        RaiseEvent EnterCell(Me, New EnterCellEventArgs(r, c))
                    End If
                End If
            End If
            NameTabs()
            m_Grid.Invalidate()
        End Sub
        ''' <summary>Gives each sheet tab its sheet's name (also when a sheet not shown is renamed).</summary>
        Friend Sub NameTabs()
            For i = 0 To m_Tabs.Items.Count - 1
                If i < m_Sheets.Count AndAlso m_Tabs.Items(i).Text <> m_Sheets(i).SheetName Then m_Tabs.Items(i).Text = m_Sheets(i).SheetName
            Next
        End Sub
        Private m_InternalMove, m_KeyAdvance As Boolean
#End Region

#Region "Grid events"
        Private Sub Grid_CellValueNeeded(sender As Object, e As DataGridViewCellValueEventArgs)
            Dim s = m_Shown
            If s Is Nothing Then Return
            If m_Editing AndAlso m_Grid.CurrentCell IsNot Nothing AndAlso e.RowIndex = m_Grid.CurrentCell.RowIndex AndAlso e.ColumnIndex = m_Grid.CurrentCell.ColumnIndex Then
                Dim f = s.GetFormula(e.RowIndex, e.ColumnIndex)
                If f <> "" Then e.Value = "=" & f : Return
            End If
            e.Value = s.GetText(e.RowIndex, e.ColumnIndex)
        End Sub

        Private Sub Grid_CellValuePushed(sender As Object, e As DataGridViewCellValueEventArgs)
            Dim s = m_Shown
            If s Is Nothing Then Return
            Dim text = If(e.Value Is Nothing, "", e.Value.ToString)
            ' An edit left as it began changes nothing (Mono pushes the editor's text back all the same).
            Dim f = s.GetFormula(e.RowIndex, e.ColumnIndex)
            If text = If(f <> "", "=" & f, s.GetText(e.RowIndex, e.ColumnIndex)) Then Return
            RecordEdit(s, e.RowIndex, e.ColumnIndex)
            Try
                If text.StartsWith("=") AndAlso AllowUserFormulas Then
                    s.SetFormula(e.RowIndex, e.ColumnIndex, text.Substring(1))
                Else
                    s.SetFormula(e.RowIndex, e.ColumnIndex, "")
                    s.SetText(e.RowIndex, e.ColumnIndex, text)
                End If
                RaiseEvent Change(Me, New ChangeEventArgs(e.RowIndex, e.ColumnIndex))
            Catch ex As ParseException
                RaiseEvent EditError(Me, New EditErrorEventArgs(e.RowIndex, e.ColumnIndex, Spread.EditError.InvalidValue))
            End Try
        End Sub

        Private Sub Grid_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            Dim s = m_Shown
            If s Is Nothing OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim cell = s.Cells(e.RowIndex, e.ColumnIndex)
            Dim back = cell.BackColor, fore = cell.ForeColor
            If back.IsEmpty Then back = SystemColors.Window
            If fore.IsEmpty Then fore = SystemColors.WindowText
            If s.IsSelected(e.RowIndex, e.ColumnIndex) Then
                back = Color.FromArgb((CInt(back.R) + s.SelectionBackColor.R * 2) \ 3 Mod 256, (CInt(back.G) + s.SelectionBackColor.G * 2) \ 3 Mod 256, (CInt(back.B) + s.SelectionBackColor.B * 2) \ 3 Mod 256)
                fore = s.SelectionForeColor
            End If
            e.CellStyle.BackColor = back : e.CellStyle.ForeColor = fore
            e.CellStyle.SelectionBackColor = back : e.CellStyle.SelectionForeColor = fore
            Dim f = If(cell.Font, m_Grid.Font)
            If f IsNot Nothing Then
                If s.ZoomFactor <> 1 AndAlso s.ZoomFactor > 0 Then f = New Font(f.FontFamily, f.Size * s.ZoomFactor, f.Style)
                e.CellStyle.Font = f
            End If
            Dim h = cell.HorizontalAlignment
            If h = CellHorizontalAlignment.General Then
                Dim v = s.GetValue(e.RowIndex, e.ColumnIndex)
                h = If(TypeOf v Is Double OrElse TypeOf v Is Date, CellHorizontalAlignment.Right, If(TypeOf v Is Boolean OrElse TypeOf v Is CalcEngine.CalcError, CellHorizontalAlignment.Center, CellHorizontalAlignment.Left))
            End If
            Dim vt = cell.VerticalAlignment
            Dim row = If(vt = CellVerticalAlignment.Top, 0, If(vt = CellVerticalAlignment.Center, 1, 2))
            Dim col = If(h = CellHorizontalAlignment.Left, 0, If(h = CellHorizontalAlignment.Center, 1, 2))
            Dim aligns = {DataGridViewContentAlignment.TopLeft, DataGridViewContentAlignment.TopCenter, DataGridViewContentAlignment.TopRight,
                          DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleRight,
                          DataGridViewContentAlignment.BottomLeft, DataGridViewContentAlignment.BottomCenter, DataGridViewContentAlignment.BottomRight}
            e.CellStyle.Alignment = aligns(row * 3 + col)
            ' a General number wider than its column keeps its exponent, with fewer digits
            e.Value = FitGeneral(s.GetValue(e.RowIndex, e.ColumnIndex), CStr(e.Value), e.CellStyle.Font, m_Grid.Columns(e.ColumnIndex).Width)
        End Sub

        ''' <summary>A cell's text as the grid shows it, and prints it, in a column of the given width.</summary>
        Friend Shared Function FitGeneral(n As Object, text As String, font As Font, width As Integer) As String
            If TypeOf n Is Double AndAlso text = CellType.BaseCellType.FormatGeneral(n) Then
                For digits = 14 To 1 Step -1
                    If TextRenderer.MeasureText(text, font).Width <= width - 4 Then Exit For
                    text = CDbl(n).ToString("G" & digits, Globalization.CultureInfo.CurrentCulture)
                Next
            End If
            Return text
        End Function

        ''' <summary>
        ''' A header cell when the column header has more than one row (the row header more than one column)
        ''' or spanned cells: each header cell is drawn across the cells it spans.
        ''' </summary>
        Private Function PaintHeader(s As SheetView, e As DataGridViewCellPaintingEventArgs) As Boolean
            Dim colHdr = e.RowIndex < 0
            Dim bands = If(colHdr, s.HdrRowCount, s.HdrColCount)
            Dim spans = If(colHdr, s.ColHdr, s.RowHdr).Cells.Where(Function(kv) kv.Value.ColumnSpan > 1 OrElse kv.Value.RowSpan > 1).ToList
            If bands < 2 AndAlso spans.Count = 0 Then Return False
            Dim zoom = If(s.ZoomFactor > 0, s.ZoomFactor, 1.0F)
            Dim at = If(colHdr, e.ColumnIndex, e.RowIndex), b = e.CellBounds, g = e.Graphics
            ' v runs across the header's own rows (columns), u along the sheet's columns (rows)
            Dim vStart = Function(n As Integer) If(colHdr, b.Top, b.Left) + Enumerable.Range(0, n).Sum(Function(i) CInt(If(colHdr, s.ColumnHeader.Rows(i).Height, s.RowHeader.Columns(i).Width) * zoom))
            Dim uSize = Function(i As Integer) If(colHdr, If(i < m_Grid.ColumnCount AndAlso m_Grid.Columns(i).Visible, m_Grid.Columns(i).Width, 0), RowPixels(s, i))
            Dim oldClip = g.Clip
            g.SetClip(b)
            Dim v = 0
            Do While v < bands
                Dim v0 = v, u0 = at, vs = 1, us = 1
                For Each kv In spans
                    Dim kv0 = If(colHdr, Grid.RowOf(kv.Key), Grid.ColOf(kv.Key)), ku0 = If(colHdr, Grid.ColOf(kv.Key), Grid.RowOf(kv.Key))
                    Dim kvs = If(colHdr, kv.Value.RowSpan, kv.Value.ColumnSpan), kus = If(colHdr, kv.Value.ColumnSpan, kv.Value.RowSpan)
                    If kv0 <= v AndAlso v < kv0 + kvs AndAlso ku0 <= at AndAlso at < ku0 + kus Then v0 = kv0 : u0 = ku0 : vs = kvs : us = kus : Exit For
                Next
                Dim u1 = If(colHdr, b.Left, b.Top), u2 = If(colHdr, b.Right, b.Bottom)
                For i = u0 To at - 1 : u1 -= uSize(i) : Next
                For i = at + 1 To u0 + us - 1 : u2 += uSize(i) : Next
                Dim v1 = vStart(v0), v2 = vStart(Math.Min(v0 + vs, bands))
                Dim rc = If(colHdr, Rectangle.FromLTRB(u1, v1, u2, v2), Rectangle.FromLTRB(v1, u1, v2, u2))
                g.FillRectangle(SystemBrushes.Control, rc)
                g.DrawLine(SystemPens.ControlDark, rc.Right - 1, rc.Top, rc.Right - 1, rc.Bottom - 1)
                g.DrawLine(SystemPens.ControlDark, rc.Left, rc.Bottom - 1, rc.Right - 1, rc.Bottom - 1)
                TextRenderer.DrawText(g, If(colHdr, s.GetColumnLabel(v0, u0), s.GetRowLabel(u0, v0)), m_Grid.ColumnHeadersDefaultCellStyle.Font, rc, SystemColors.ControlText,
                                      TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                v = Math.Max(v + 1, v0 + vs)
            Loop
            g.Clip = oldClip
            Return True
        End Function

        ''' <summary>Header rows, columns and spans, row header labels and the note indicator.</summary>
        Private Sub Grid_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
            Dim s = m_Shown
            If s Is Nothing Then Return
            If (e.RowIndex = -1) <> (e.ColumnIndex = -1) AndAlso PaintHeader(s, e) Then
                e.Handled = True
            ElseIf e.ColumnIndex = -1 AndAlso e.RowIndex >= 0 Then
                e.PaintBackground(e.ClipBounds, False)
                TextRenderer.DrawText(e.Graphics, s.GetRowLabel(e.RowIndex, Math.Max(0, s.HdrColCount - 1)), m_Grid.RowHeadersDefaultCellStyle.Font, e.CellBounds, SystemColors.ControlText,
                                      TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                e.Handled = True
            ElseIf e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
                Dim d = s.Data.GetCell(e.RowIndex, e.ColumnIndex), b = e.CellBounds
                Dim note = CellNoteIndicatorVisible AndAlso d IsNot Nothing AndAlso Not String.IsNullOrEmpty(d.Note)
                ' the grid leaves out text taller than its row less border and margin (4 px): it is drawn here, clipped to the cell
                Dim tall = e.CellStyle.Font.Height >= b.Height - 4
                If Not note AndAlso Not tall Then Return
                e.Paint(e.ClipBounds, If(tall, DataGridViewPaintParts.All And Not DataGridViewPaintParts.ContentForeground, DataGridViewPaintParts.All))
                If tall Then
                    Dim a = CInt(e.CellStyle.Alignment), g = e.Graphics.Clip
                    e.Graphics.SetClip(b, Drawing2D.CombineMode.Intersect)
                    TextRenderer.DrawText(e.Graphics, CStr(e.FormattedValue), e.CellStyle.Font, New Rectangle(b.X + 1, b.Y, b.Width - 2, b.Height), e.CellStyle.ForeColor,
                                          If((a And &H111) <> 0, TextFormatFlags.Left, If((a And &H222) <> 0, TextFormatFlags.HorizontalCenter, TextFormatFlags.Right)) Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix)
                    e.Graphics.Clip = g
                End If
                If note Then e.Graphics.FillPolygon(Brushes.Red, {New Point(b.Right - 6, b.Top), New Point(b.Right - 1, b.Top), New Point(b.Right - 1, b.Top + 5)})
                e.Handled = True
            End If
        End Sub

        Private Function Select1(r As Integer, c As Integer, rc As Integer, cc As Integer, Optional raise As Boolean = True) As CellRange
            Dim s = m_Shown
            ' Each selection made here replaces the whole list and leaves exactly one block.
            ' Ctrl+click cannot add a second range, as it can in FarPoint Spread's normal
            ' operation mode.
            s.SelectionList.Clear()
            s.SelectionList.Add(New CellRange(r, c, rc, cc))
            Dim range = s.SelectionList(0)
            If raise Then RaiseEvent SelectionChanged(Me, New SelectionChangedEventArgs(range))
            m_Grid.Invalidate()
            Return range
        End Function

        ''' <summary>Where a mouse event fell: row/column index, -1 in a header, -2 outside the cells.</summary>
        Private Function Hit(x As Integer, y As Integer, ByRef r As Integer, ByRef c As Integer) As Boolean
            Dim h = m_Grid.HitTest(x, y)
            Select Case h.Type
                Case DataGridViewHitTestType.Cell : r = h.RowIndex : c = h.ColumnIndex
                Case DataGridViewHitTestType.ColumnHeader : r = -1 : c = h.ColumnIndex
                Case DataGridViewHitTestType.RowHeader : r = h.RowIndex : c = -1
                Case DataGridViewHitTestType.TopLeftHeader : r = -1 : c = -1
                Case Else : Return False
            End Select
            Return True
        End Function

        Private Sub Grid_MouseDown(sender As Object, e As MouseEventArgs)
            Dim s = m_Shown
            Dim r, c As Integer
            If s Is Nothing OrElse e.Button <> MouseButtons.Left OrElse Not Hit(e.X, e.Y, r, c) Then Return
            If AllowDragDrop AndAlso DragStart(r, c, e.X, e.Y) Then Return
            ' a header's border band (its last 4 px, where the grid resizes) only resizes
            Dim rc = m_Grid.GetCellDisplayRectangle(c, r, False)
            If (r < 0 AndAlso c >= 0 AndAlso e.X >= rc.Right - 4) OrElse (c < 0 AndAlso r >= 0 AndAlso e.Y >= rc.Bottom - 4) Then Return
            Press(r, c)
        End Sub
        Private Sub Press(r As Integer, c As Integer)
            Dim s = m_Shown
            Dim shift = (ModifierKeys And Keys.Shift) = Keys.Shift
            If r < 0 AndAlso c < 0 Then
                Select1(-1, -1, -1, -1)
            ElseIf r < 0 Then
                If Not shift Then m_AnchorCol = c
                s.SetActiveCell(Math.Max(0, s.ActiveRowIndex), c)
                Select1(-1, Math.Min(m_AnchorCol, c), -1, Math.Abs(c - m_AnchorCol) + 1)
            ElseIf c < 0 Then
                If Not shift Then m_AnchorRow = r
                s.SetActiveCell(r, Math.Max(0, s.ActiveColumnIndex))
                Select1(Math.Min(m_AnchorRow, r), -1, Math.Abs(r - m_AnchorRow) + 1, -1)
            Else
                If Not shift Then m_AnchorRow = r : m_AnchorCol = c
                ' the cell pressed is entered (EnterCell) with its selection in place, then SelectionChanged tells of it
                Dim range = SelectTo(r, c, False)
                m_Grid.CurrentCell = m_Grid(c, r)
                RaiseEvent SelectionChanged(Me, New SelectionChangedEventArgs(range))
            End If
        End Sub
        Private Function SelectTo(r As Integer, c As Integer, Optional raise As Boolean = True) As CellRange
            Return Select1(Math.Min(m_AnchorRow, r), Math.Min(m_AnchorCol, c), Math.Abs(r - m_AnchorRow) + 1, Math.Abs(c - m_AnchorCol) + 1, raise)
        End Function

        ' Block drag and drop (AllowDragDrop): the selected block is grabbed by its edge, or whole
        ' columns/rows by a selected header, and dropped where the mouse is let go (Ctrl held = copy).
        Private m_Drag As CellRange, m_DragRow, m_DragCol As Integer
        Private Function DragStart(r As Integer, c As Integer, x As Integer, y As Integer) As Boolean
            Dim s = m_Shown
            If s.SelectionList.Count <> 1 Then Return False
            Dim b = s.SelectionList(0)
            If (b.Row < 0 AndAlso b.Column < 0) OrElse Not b.Contains(r, c) Then Return False
            Dim c2 = b.Column + b.ColumnCount - 1, r2 = b.Row + b.RowCount - 1
            Dim rc = m_Grid.GetCellDisplayRectangle(c, r, False), onEdge As Boolean
            If r < 0 OrElse c < 0 Then
                ' a selected header, away from its borders (where the grid resizes)
                onEdge = ((r < 0 AndAlso b.Row < 0) OrElse (c < 0 AndAlso b.Column < 0)) AndAlso
                         x - rc.Left > 4 AndAlso rc.Right - x > 4 AndAlso y - rc.Top > 4 AndAlso rc.Bottom - y > 4
            Else
                onEdge = (b.Column >= 0 AndAlso ((c = b.Column AndAlso x - rc.Left < 4) OrElse (c = c2 AndAlso rc.Right - x <= 4))) OrElse
                         (b.Row >= 0 AndAlso ((r = b.Row AndAlso y - rc.Top < 4) OrElse (r = r2 AndAlso rc.Bottom - y <= 4)))
            End If
            If onEdge Then m_Drag = b : m_DragRow = r : m_DragCol = c : m_Grid.Cursor = Cursors.SizeAll
            Return onEdge
        End Function
        Private Sub Grid_MouseUp(sender As Object, e As MouseEventArgs)
            Dim b = m_Drag, s = m_Shown
            If b Is Nothing Then Return
            m_Drag = Nothing : m_Grid.Cursor = Cursors.Default
            If m_Grid.IsCurrentCellInEditMode Then m_Grid.CancelEdit() : m_Grid.EndEdit()
            Dim r, c As Integer
            If s Is Nothing OrElse Not Hit(e.X, e.Y, r, c) Then Return
            If r = m_DragRow AndAlso c = m_DragCol Then Press(r, c) : Return
            ' the block keeps its place under the mouse, inside the sheet
            Dim toRow = If(b.Row < 0, -1, Math.Max(0, Math.Min(b.Row + Math.Max(r, 0) - Math.Max(m_DragRow, 0), s.RowCount - b.RowCount)))
            Dim toCol = If(b.Column < 0, -1, Math.Max(0, Math.Min(b.Column + Math.Max(c, 0) - Math.Max(m_DragCol, 0), s.ColumnCount - b.ColumnCount)))
            If toRow = b.Row AndAlso toCol = b.Column Then Return
            Dim copy = (ModifierKeys And Keys.Control) = Keys.Control
            Dim a As New DragDropBlockEventArgs(b.Column, toRow, toCol, If(b.Column < 0, -1, toCol + b.ColumnCount - 1),
                                                If(copy, DragDropEffects.Copy, DragDropEffects.Move))
            RaiseEvent DragDropBlock(Me, a)
            If Not a.Cancel Then
                If copy Then s.CopyRange(b.Row, b.Column, toRow, toCol, b.RowCount, b.ColumnCount, False) Else s.MoveRange(b.Row, b.Column, toRow, toCol, b.RowCount, b.ColumnCount, False)
            End If
            Select1(toRow, toCol, b.RowCount, b.ColumnCount)
        End Sub

        Private Sub Grid_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs)
            If m_Drag IsNot Nothing Then Return
            If m_Shown Is Nothing OrElse (MouseButtons And MouseButtons.Left) = 0 OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            SelectTo(e.RowIndex, e.ColumnIndex)
        End Sub

        Private Function ClickArgs(e As MouseEventArgs) As CellClickEventArgs
            Dim r, c As Integer
            If m_Shown Is Nothing OrElse Not Hit(e.X, e.Y, r, c) Then Return Nothing
            Return New CellClickEventArgs(m_Shown, Math.Max(r, 0), Math.Max(c, 0), e.X, e.Y, e.Button, r < 0, c < 0)
        End Function
        Private Sub Grid_MouseClick(sender As Object, e As MouseEventArgs)
            If m_Drag IsNot Nothing Then Return
            Dim a = ClickArgs(e)
            If a IsNot Nothing Then RaiseEvent CellClick(Me, a)
        End Sub
        Private Sub Grid_MouseDoubleClick(sender As Object, e As MouseEventArgs)
            Dim a = ClickArgs(e)
            If a Is Nothing Then Return
            RaiseEvent CellDoubleClick(Me, a)
            If Not a.Cancel AndAlso Not a.ColumnHeader AndAlso Not a.RowHeader AndAlso Not m_Grid.IsCurrentCellInEditMode Then m_Grid.BeginEdit(True)
        End Sub

        Private Sub Grid_CurrentCellChanged(sender As Object, e As EventArgs)
            Dim s = m_Shown
            If s Is Nothing OrElse m_Grid.CurrentCell Is Nothing OrElse m_InternalMove Then Return
            Dim r = m_Grid.CurrentCell.RowIndex, c = m_Grid.CurrentCell.ColumnIndex
            If r = s.ActiveRowIndex AndAlso c = s.ActiveColumnIndex Then Return
            RaiseEvent LeaveCell(Me, New LeaveCellEventArgs(s.ActiveRowIndex, s.ActiveColumnIndex, r, c))
            s.SetActiveCell(r, c)
            If (MouseButtons And (MouseButtons.Left Or MouseButtons.Right)) = 0 Then
                If (ModifierKeys And Keys.Shift) = Keys.Shift Then
                    SelectTo(r, c)
                Else
                    m_AnchorRow = r : m_AnchorCol = c
                    s.SelectionList.Clear() : m_Grid.Invalidate()
                End If
            End If
            RaiseEvent EnterCell(Me, New EnterCellEventArgs(r, c))
        End Sub

        Private Sub Grid_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs)
            Dim s = m_Shown
            If s Is Nothing Then Return
            If m_Drag IsNot Nothing Then e.Cancel = True : Return
            If s.Protect AndAlso s.Cells(e.RowIndex, e.ColumnIndex).Locked Then
                e.Cancel = True
                RaiseEvent EditError(Me, New EditErrorEventArgs(e.RowIndex, e.ColumnIndex, Spread.EditError.CellLocked))
                Return
            End If
            m_Editing = True
        End Sub
        Private Sub Grid_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs)
            Dim cur = m_Grid.CurrentCell
            If cur Is Nothing Then Return
            RemoveHandler e.Control.TextChanged, AddressOf Editor_TextChanged
            AddHandler e.Control.TextChanged, AddressOf Editor_TextChanged
        End Sub
        Friend Sub ComboDroppedDown()
            If m_Grid.CurrentCell Is Nothing Then Return
            RaiseEvent ComboDropDown(Me, New EditorNotifyEventArgs(m_Grid.CurrentCell.RowIndex, m_Grid.CurrentCell.ColumnIndex))
        End Sub
        Private Sub Editor_TextChanged(sender As Object, e As EventArgs)
            If Not m_Editing OrElse m_Grid.CurrentCell Is Nothing Then Return
            RaiseEvent EditChange(Me, New EditorNotifyEventArgs(m_Grid.CurrentCell.RowIndex, m_Grid.CurrentCell.ColumnIndex))
        End Sub
        Private Sub Grid_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs)
            m_Editing = False
            m_Grid.InvalidateRow(e.RowIndex)
            RaiseEvent EditModeOff(Me, EventArgs.Empty)
            If m_SyncPending Then SyncGrid()
        End Sub
        Private Sub Grid_ColumnWidthChanged(sender As Object, e As DataGridViewColumnEventArgs)
            Dim s = m_Shown
            If s Is Nothing OrElse m_SyncPending OrElse ((MouseButtons And MouseButtons.Left) = 0 AndAlso Not m_Grid.Releasing) Then Return
            Dim w = e.Column.Width / If(s.ZoomFactor > 0, s.ZoomFactor, 1.0F)
            If Math.Abs(s.Columns(e.Column.Index).Width - w) >= 1 Then
                s.Data.EnsureCol(e.Column.Index).Size = w
                RaiseEvent ColumnWidthChanged(Me, New ColumnWidthChangedEventArgs(e.Column.Index))
            End If
        End Sub
        Private Sub Grid_RowHeightInfoNeeded(sender As Object, e As DataGridViewRowHeightInfoNeededEventArgs)
            Dim s = m_Shown
            If s Is Nothing Then Return
            e.Height = RowPixels(s, e.RowIndex)
            e.MinimumHeight = 2
        End Sub
        Private Shared Function RowPixels(s As SheetView, r As Integer) As Integer
            Dim a = s.Data.GetRow(r)
            Dim h = If(a Is Nothing OrElse a.Size < 0, SheetView.DefaultRowHeight, a.Size)
            If a IsNot Nothing AndAlso Not a.Visible Then h = 2
            Return Math.Max(2, CInt(h * If(s.ZoomFactor > 0, s.ZoomFactor, 1.0F)))
        End Function
        Friend Sub Grid_RowHeightChanged(sender As Object, e As DataGridViewRowEventArgs)
            Dim s = m_Shown
            If s Is Nothing OrElse e.Row.Index < 0 OrElse ((MouseButtons And MouseButtons.Left) = 0 AndAlso Not m_Grid.Releasing) Then Return
            s.Data.EnsureRow(e.Row.Index).Size = e.Row.Height / If(s.ZoomFactor > 0, s.ZoomFactor, 1.0F)
            RaiseEvent RowHeightChanged(Me, New RowHeightChangedEventArgs(e.Row.Index))
        End Sub

        ''' <summary>Moves the active cell as the input map says for Enter/Tab keys.</summary>
        Friend Function HandleKey(keyData As Keys) As Boolean
            Dim s = m_Shown
            If s Is Nothing Then Return False
            Dim ks As New Keystroke(keyData And Keys.KeyCode, keyData And Keys.Modifiers)
            Dim action = GetInputMap(InputMapMode.WhenFocused).Get(ks)
            If action Is Nothing Then action = GetInputMap(InputMapMode.WhenAncestorOfFocused).Get(ks)
            If action Is Nothing Then Return False
            If m_Grid.IsCurrentCellInEditMode Then m_Grid.EndEdit()
            Dim r = s.ActiveRowIndex, c = s.ActiveColumnIndex
            Dim lastR = s.RowCount - 1, lastC = s.ColumnCount - 1
            Dim forward = True
            If action Is SpreadActions.MoveToNextRow Then
                r += 1
            ElseIf action Is SpreadActions.MoveToPreviousRow Then
                r -= 1 : forward = False
            ElseIf action Is SpreadActions.MoveToNextColumn Then
                c += 1
            ElseIf action Is SpreadActions.MoveToPreviousColumn Then
                c -= 1 : forward = False
            ElseIf action Is SpreadActions.MoveToNextRowWrap Then
                r += 1 : If r > lastR Then r = 0 : c += 1
            ElseIf action Is SpreadActions.MoveToPreviousRowWrap Then
                r -= 1 : forward = False : If r < 0 Then r = lastR : c -= 1
            ElseIf action Is SpreadActions.MoveToNextColumnWrap Then
                c += 1 : If c > lastC Then c = 0 : r += 1
            ElseIf action Is SpreadActions.MoveToPreviousColumnWrap Then
                c -= 1 : forward = False : If c < 0 Then c = lastC : r -= 1
            ElseIf action Is SpreadActions.MoveToNextRowFirstColumn Then
                r += 1 : c = 0
            ElseIf action Is SpreadActions.MoveToNextColumnFirstRow Then
                c += 1 : r = 0
            ElseIf action Is SpreadActions.MoveToPreviousColumnFirstRow Then
                c -= 1 : r = 0 : forward = False
            ElseIf action Is SpreadActions.StartEditing Then
                m_Grid.BeginEdit(True) : Return True
            ElseIf action Is SpreadActions.StopEditing Then
                Return True
            Else
                ' Actions other than the moves above and start/stop editing are not carried out
                ' here. Returning False hands the key to the DataGridView's own handling, whereas
                ' FarPoint Spread performs whatever action its input maps bind.
                Return False
            End If
            If r < 0 OrElse c < 0 OrElse r > lastR OrElse c > lastC Then
                AdvancePastEnd(c = s.ActiveColumnIndex, forward)
                Return True
            End If
            m_Grid.CurrentCell = m_Grid(c, r)
            Return True
        End Function
#End Region

#Region "Methods"
        ''' <summary>A key move past the edge of the sheet: the program may add a row and move there before the key is released.</summary>
        Friend Sub AdvancePastEnd(Optional nextRow As Boolean = True, Optional forward As Boolean = True)
            m_KeyAdvance = True
            RaiseEvent Advance(Me, New AdvanceEventArgs(nextRow, forward))
        End Sub
        ''' <summary>Ctrl+wheel (AllowUserZoom) zooms the sheet shown, 10 % a notch, from 10 % to 400 %, instead of scrolling.</summary>
        Friend Function WheelZoom(e As MouseEventArgs) As Boolean
            Dim s = m_Shown
            If s Is Nothing OrElse Not AllowUserZoom OrElse (ModifierKeys And Keys.Control) <> Keys.Control Then Return False
            s.ZoomFactor = CSng(Math.Max(0.1, Math.Min(4.0, Math.Round(s.ZoomFactor + e.Delta / 1200.0, 2))))
            OnMouseWheel(e)
            Return True
        End Function
        Public Function GetInputMap(mode As InputMapMode) As InputMap
            Dim m As InputMap = Nothing
            If Not m_Maps.TryGetValue(mode, m) Then m = New InputMap : m_Maps(mode) = m
            Return m
        End Function

        Public Sub ShowActiveCell(vertical As VerticalPosition, horizontal As HorizontalPosition)
            Dim s = ActiveSheet
            If s Is Nothing Then Return
            SyncGrid()
            Try
                ' Only Center changes the vertical target: Top, Bottom and Nearest all scroll the
                ' active row to the top. Horizontally, Nearest leaves the columns where they are,
                ' and every other position scrolls the active column to the left edge. FarPoint
                ' Spread puts the cell at the bottom for Bottom and scrolls only as far as needed
                ' for Nearest.
                If s.ActiveRowIndex < m_Grid.RowCount Then m_Grid.FirstDisplayedScrollingRowIndex = Math.Max(0, s.ActiveRowIndex - If(vertical = VerticalPosition.Center, m_Grid.DisplayedRowCount(False) \ 2, 0))
                If s.ActiveColumnIndex < m_Grid.ColumnCount AndAlso horizontal <> HorizontalPosition.Nearest Then m_Grid.FirstDisplayedScrollingColumnIndex = s.ActiveColumnIndex
            Catch
            End Try
        End Sub

        ''' <summary>The cell at a point of the control; Row/Column -1 outside the cells.</summary>
        Public Function GetCellFromPixel(rowViewportIndex As Integer, columnViewportIndex As Integer, x As Integer, y As Integer) As CellRange
            ' The viewport indexes are ignored and the one grid is hit-tested, whereas FarPoint
            ' Spread looks in the viewport they name. A point over a header, or outside the cells,
            ' gives the DataGridView's -1 for that index.
            Dim h = m_Grid.HitTest(x, y)
            Return New CellRange(h.RowIndex, h.ColumnIndex, 1, 1)
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso m_Shown IsNot Nothing Then RemoveHandler m_Shown.Changed, AddressOf Sheet_Changed : m_Shown = Nothing
            MyBase.Dispose(disposing)
        End Sub
#End Region
    End Class

    ''' <summary>The DataGridView inside FpSpread; gives Enter/Tab to the spread's input maps.</summary>
    Friend Class SpreadGrid
        Inherits DataGridView
        Friend Owner As FpSpread
        Public Sub New()
            DoubleBuffered = True
        End Sub
        ''' <summary>Mono keeps the cell under the mouse when its column is removed (and throws on the next mouse move): it is left first.</summary>
        Friend Sub LeaveHoverCell()
            OnMouseLeave(EventArgs.Empty)
        End Sub
        ''' <summary>Mono begins an edit when the current cell is clicked again: a click selects, a key, F2 or a double-click edits.</summary>
        Protected Overrides Function SetCurrentCellAddressCore(columnIndex As Integer, rowIndex As Integer, setAnchorCellAddress As Boolean, validateCurrentCell As Boolean, throughMouseClick As Boolean) As Boolean
            Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, False)
        End Function
        ''' <summary>Mono's grid also begins an edit at a key's release (the V of a Ctrl+V the spread has pasted): a release only raises KeyUp.</summary>
        Protected Overrides Function ProcessKeyEventArgs(ByRef m As Message) As Boolean
            If m.Msg <> &H101 Then Return MyBase.ProcessKeyEventArgs(m)
            Dim e As New KeyEventArgs(CType(m.WParam.ToInt32, Keys) Or ModifierKeys)
            OnKeyUp(e)
            Return e.Handled
        End Function
        ''' <summary>True while the mouse button is let go: Mono sets a width or height dragged by a header border then.</summary>
        Friend Releasing As Boolean
        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            Releasing = True
            Try
                MyBase.OnMouseUp(e)
            Finally
                Releasing = False
            End Try
        End Sub
        ''' <summary>Mono asks RowHeightInfoNeeded for the row's height again before it raises RowHeightChanged: a height dragged is taken first.</summary>
        Protected Overrides Sub OnRowHeightChanged(e As DataGridViewRowEventArgs)
            If Owner IsNot Nothing Then Owner.Grid_RowHeightChanged(Me, e)
            MyBase.OnRowHeightChanged(e)
        End Sub
        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            If Owner Is Nothing OrElse Not Owner.WheelZoom(e) Then MyBase.OnMouseWheel(e)
        End Sub
        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            If Owner IsNot Nothing AndAlso Owner.HandleKey(keyData) Then Return True
            Return MyBase.ProcessDialogKey(keyData)
        End Function
        Protected Overrides Function ProcessDataGridViewKey(e As KeyEventArgs) As Boolean
            If Owner IsNot Nothing AndAlso e.KeyCode = Keys.Down AndAlso e.Modifiers = Keys.None AndAlso CurrentCell IsNot Nothing AndAlso CurrentCell.RowIndex = RowCount - 1 Then
                Owner.AdvancePastEnd()
                Return True
            End If
            If Owner IsNot Nothing AndAlso (e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Tab) AndAlso Owner.HandleKey(e.KeyData) Then Return True
            ' Escape: Mono's CancelEdit drops the editor without CellEndEdit and leaves the focus in it (the next keys went nowhere)
            If e.KeyCode = Keys.Escape AndAlso IsCurrentCellInEditMode Then CancelEdit() : OnCellEndEdit(New DataGridViewCellEventArgs(CurrentCell.ColumnIndex, CurrentCell.RowIndex)) : Focus() : Return True
            Return MyBase.ProcessDataGridViewKey(e)
        End Function
    End Class

    ''' <summary>A grid cell; where the sheet's cell type is a ComboBoxCellType it edits with a drop-down list of its items.</summary>
    Friend Class SpreadCell
        Inherits DataGridViewTextBoxCell
        Private Function Combo() As CellType.ComboBoxCellType
            Dim g = TryCast(DataGridView, SpreadGrid)
            If g Is Nothing OrElse g.Owner Is Nothing OrElse g.Owner.ActiveSheet Is Nothing OrElse RowIndex < 0 Then Return Nothing
            Return TryCast(g.Owner.ActiveSheet.EffectiveType(SheetView.AreaData, RowIndex, ColumnIndex), CellType.ComboBoxCellType)
        End Function
        Public Overrides ReadOnly Property EditType As Type
            Get
                Return If(Combo() Is Nothing, MyBase.EditType, GetType(SpreadComboEditor))
            End Get
        End Property
        Public Overrides Sub InitializeEditingControl(rowIndex As Integer, initialFormattedValue As Object, style As DataGridViewCellStyle)
            ' (the text box cell's own set-up would put its text box in place of the list editor)
            Dim ed = TryCast(DataGridView.EditingControl, SpreadComboEditor), t = Combo()
            If ed Is Nothing OrElse t Is Nothing Then MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, style) : Return
            ed.Items.Clear()
            If t.Items IsNot Nothing Then ed.Items.AddRange(t.Items)
            ed.DropDownStyle = If(t.Editable, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
            ed.MaxDropDownItems = Math.Max(1, t.MaxDrop)
            ed.Text = If(initialFormattedValue, "").ToString
            ed.EditingControlValueChanged = False
        End Sub
    End Class

    ''' <summary>The drop-down list editor of a combo-box cell; raises the spread's ComboDropDown.</summary>
    Friend Class SpreadComboEditor
        Inherits ComboBox
        Implements IDataGridViewEditingControl
        Public Property EditingControlDataGridView As DataGridView Implements IDataGridViewEditingControl.EditingControlDataGridView
        Public Property EditingControlRowIndex As Integer Implements IDataGridViewEditingControl.EditingControlRowIndex
        Public Property EditingControlValueChanged As Boolean Implements IDataGridViewEditingControl.EditingControlValueChanged
        Public Property EditingControlFormattedValue As Object Implements IDataGridViewEditingControl.EditingControlFormattedValue
            Get
                Return Text
            End Get
            Set(value As Object)
                Text = If(value, "").ToString
            End Set
        End Property
        Public ReadOnly Property EditingPanelCursor As Cursor Implements IDataGridViewEditingControl.EditingPanelCursor
            Get
                Return Cursors.Default
            End Get
        End Property
        Public ReadOnly Property RepositionEditingControlOnValueChange As Boolean Implements IDataGridViewEditingControl.RepositionEditingControlOnValueChange
            Get
                Return False
            End Get
        End Property
        Public Sub ApplyCellStyleToEditingControl(style As DataGridViewCellStyle) Implements IDataGridViewEditingControl.ApplyCellStyleToEditingControl
            Font = style.Font
        End Sub
        Public Function EditingControlWantsInputKey(keyData As Keys, dataGridViewWantsInputKey As Boolean) As Boolean Implements IDataGridViewEditingControl.EditingControlWantsInputKey
            If DroppedDown OrElse (keyData And Keys.Alt) = Keys.Alt Then Return True
            Return Not dataGridViewWantsInputKey
        End Function
        Public Function GetEditingControlFormattedValue(context As DataGridViewDataErrorContexts) As Object Implements IDataGridViewEditingControl.GetEditingControlFormattedValue
            Return Text
        End Function
        Public Sub PrepareEditingControlForEdit(selectAll As Boolean) Implements IDataGridViewEditingControl.PrepareEditingControlForEdit
            Focus()
        End Sub
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            EditingControlValueChanged = True
            If EditingControlDataGridView IsNot Nothing Then EditingControlDataGridView.NotifyCurrentCellDirty(True)
        End Sub
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
            ' Enter and Tab move on as the spread's input maps say, once the list is closed
            Dim g = TryCast(EditingControlDataGridView, SpreadGrid)
            If Not DroppedDown AndAlso g IsNot Nothing AndAlso g.Owner IsNot Nothing AndAlso ((keyData And Keys.KeyCode) = Keys.Enter OrElse (keyData And Keys.KeyCode) = Keys.Tab) AndAlso g.Owner.HandleKey(keyData) Then Return True
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function
        Protected Overrides Sub OnDropDown(e As EventArgs)
            MyBase.OnDropDown(e)
            Dim g = TryCast(EditingControlDataGridView, SpreadGrid)
            If g IsNot Nothing AndAlso g.Owner IsNot Nothing Then g.Owner.ComboDroppedDown()
        End Sub
    End Class
End Namespace

