' Helpers on the book form that act on the FarPoint Spread control vspBook: sheet defaults and
' print setup, deleting columns, rows and sheets, keeping the child toolbar in step with fonts and
' alignment, and writing an information report. Deletions check the first selection, suspend
' layout, remove, resume layout, then update the main form's session tree and list view, refresh
' the right pane and mark the book changed through SetChange. Font and selection code read
' GetSelection(0), where a Row or Column of -1 (or a count of -1) means a whole-column, whole-row
' or whole-sheet range. Information builds styled text in a hidden RichTextBox and appends it to a
' report window picked or created on the main form.
Imports FarPoint.Win.Spread.CellType
Imports Microsoft.VisualBasic.ControlChars
Imports System.Text
Imports Infragistics.Win.UltraWinTree

Partial Public Class frmBook
    Inherits Document

#Region " Variable Declaration "

#End Region  'Variable Declaration 

    ''' <summary>
    ''' Runs RemoveCustomFunction before CustomFunction, then InitializeEnterAction, in that fixed
    ''' order.
    ''' </summary>
    Public Function PersonalSetting() As Object
        RemoveCustomFunction()
        CustomFunction()
        InitializeEnterAction()
    End Function

    Private Function CustomFunction()
        With vspBook
        End With
    End Function

    ''' <summary>
    ''' Names every sheet from the "sheet.name" resource plus a 1-based counter, so the third sheet
    ''' gets that text followed by 3. It also gives every sheet the printer from m_PrinterSettings
    ''' and the same margins.
    ''' </summary>
    Public Function DefaultSetting(Optional ByRef bImport As Boolean = False) As Boolean
        Dim ccNonVisualComponent As FarPoint.Win.Spread.SheetView
        Dim iSheetCount As Integer

        'Quick Setup for Sheet
        For Each ccNonVisualComponent In vspBook.Sheets
            ' The counter goes up before it is used, so numbering starts at 1, not 0.
            iSheetCount += 1
            With ccNonVisualComponent
                .SheetName = VST.mainres.GetString("sheet.name") & iSheetCount.ToString
                .PrintInfo.Printer = m_PrinterSettings.PrinterName
                With .PrintInfo.Margin
                    .Bottom = 100
                    .Left = 125
                    .Right = 125
                    .Top = 100
                End With
            End With
        Next
        ' Runs once, after every sheet has been set up.
        InitializeEnterAction()
    End Function

    Private Sub RemoveCustomFunction()
    End Sub

    ''' <summary>
    ''' Walks the main form's MDI children. Only Document children that have a file name are
    ''' compared, and a match means StrComp returns 0. If nothing matches, the implicit Boolean
    ''' return stays False.
    ''' </summary>
    Private Function FileIsOpen(ByVal sFile As String) As Boolean
        Dim ChildForm As Form, Child As Document, i As Integer

        For i = 0 To VST.fMainForm.MdiChildren.Length - 1
            ChildForm = VST.fMainForm.MdiChildren(i)
            If TypeOf ChildForm Is Document Then
                Child = CType(ChildForm, Document)
                If Child.HasFileName Then
                    If StrComp(Child.FileName, sFile) = 0 Then
                        FileIsOpen = True
                        Exit For
                    End If
                End If
                ' Clears the reference before moving on to the next child.
                Child = Nothing
            End If
        Next i
    End Function

    ''' <summary>
    ''' Values flow in two directions here: margins are copied from m_PageSettings into the active
    ''' sheet's print info, while orientation is copied from the sheet into
    ''' m_PageSettings.Landscape. Any orientation other than Landscape or Portrait leaves Landscape
    ''' unchanged.
    ''' </summary>
    Private Function Spread2Microsoft() As Boolean
        With vspBook.ActiveSheet.PrintInfo
            With .Margin
                .Bottom = m_PageSettings.Margins.Bottom
                .Left = m_PageSettings.Margins.Left
                .Right = m_PageSettings.Margins.Right
                .Top = m_PageSettings.Margins.Top
            End With

            Select Case .Orientation
                Case FarPoint.Win.Spread.PrintOrientation.Landscape
                    m_PageSettings.Landscape = True
                Case FarPoint.Win.Spread.PrintOrientation.Portrait
                    m_PageSettings.Landscape = False
            End Select

            ' The printer name comes from m_PrinterSettings, the same source DefaultSetting uses.
            .Printer = m_PrinterSettings.PrinterName
        End With
    End Function

    ''' <summary>
    ''' Deletes the columns covered by the first selection. It refuses when only one column is left,
    ''' and beeps when there is no selection or the selection has Column -1 (a whole-row or
    ''' whole-sheet selection).
    ''' </summary>
    Private Function DeleteColumn(ByVal Book As frmBook, ByVal SheetView As FarPoint.Win.Spread.SheetView) As Boolean
        With SheetView
            If .ColumnCount = 1 Then
                MsgBox(VST.mainres.GetString("variable.count>0"), MsgBoxStyle.Exclamation)
                Return False
            ElseIf .GetSelection(0) Is Nothing Then
                Beep()
                Return False
            ElseIf .GetSelection(0).Column = -1 Then
                Beep()
                Return False
            Else
                ' Layout is suspended only after every early return, so a refusal never leaves it
                ' suspended; the matching ResumeLayout is below the With block.
                Book.vspBook.SuspendLayout()
                'Remove Column
                .Columns(.GetSelection(0).Column, .GetSelection(0).Column + .GetSelection(0).ColumnCount - 1).Remove()
                ' When the active column ends up on the last column, that column is selected as a
                ' full column (rows -1, width 1) and UpdateTextFormula is run for the sheet.
                If .ActiveColumnIndex = .ColumnCount - 1 Then
                    .AddSelection(-1, .ActiveColumnIndex, -1, 1)
                    Me.UpdateTextFormula(SheetView, False)
                End If
            End If
        End With
        Book.vspBook.ResumeLayout()
        ' Refreshes the right pane from this sheet's tree node, then marks the book as changed for
        ' this sheet.
        UpdateRightPane(GetSheetViewNodeFrom(Book, SheetView))
        Book.SetChange(True, SheetView)
        Return True
    End Function

    ''' <summary>
    ''' Deletes a given column object. Before the column itself, it removes the main form's focused
    ''' list-view item, so that list must have a focused item here. If another item then has focus,
    ''' that item is selected.
    ''' </summary>
    Private Function DeleteColumn(ByVal Book As frmBook, ByVal SheetView As FarPoint.Win.Spread.SheetView, ByVal Column As FarPoint.Win.Spread.Column) As Boolean
        If SheetView.ColumnCount = 1 Then
            MsgBox(VST.mainres.GetString("variable.count>0"), MsgBoxStyle.Exclamation)
            Return False
        Else
            Book.vspBook.SuspendLayout()
            VST.fMainForm.lvwSession.FocusedItem.Remove()
            If VST.fMainForm.lvwSession.FocusedItem Is Nothing = False Then VST.fMainForm.lvwSession.FocusedItem.Selected = True
            Column.Remove()
            ' Passes Nothing to UpdateRightPane, whereas the selection-based overload passes the
            ' sheet's node.
            UpdateRightPane(Nothing)
            Book.SetChange(True, SheetView)
            Book.vspBook.ResumeLayout()
            Return True
        End If
    End Function

    ''' <summary>
    ''' Works like the selection-based DeleteColumn, but on rows. It refuses on the last row and
    ''' beeps on no selection or Row -1. It removes Row to Row+RowCount-1; for example, Row 5 with
    ''' RowCount 2 removes rows 5 and 6.
    ''' </summary>
    Private Function DeleteRow(ByVal Book As frmBook, ByVal SheetView As FarPoint.Win.Spread.SheetView) As Boolean
        With SheetView
            If .RowCount = 1 Then
                MsgBox(VST.mainres.GetString("row.count>0"), MsgBoxStyle.Exclamation)
                Return False
            ElseIf .GetSelection(0) Is Nothing Then
                Beep()
                Return False
            ElseIf .GetSelection(0).Row = -1 Then
                Beep()
                Return False
            Else
                Book.vspBook.SuspendLayout()
                'Remove Row
                .Rows(.GetSelection(0).Row, .GetSelection(0).Row + .GetSelection(0).RowCount - 1).Remove()
                If .ActiveRowIndex = .RowCount - 1 Then
                    ' AddSelection with column -1 and column count -1 selects the whole last row.
                    .AddSelection(.ActiveRowIndex, -1, 1, -1)
                    Me.UpdateTextFormula(SheetView, False)
                End If
            End If
        End With
        ' After layout resumes, it marks the change, has the main form update its row count for
        ' this sheet, and refreshes the right pane through UpdateRightPaneChange.
        Book.vspBook.ResumeLayout()
        Me.SetChange(True, SheetView)
        VST.fMainForm.UpdateSheetRowCount(Book, SheetView)
        Me.UpdateRightPaneChange()
        Return True
    End Function

    ''' <summary>
    ''' Removes a sheet from the book. It refuses if this is the only sheet, and asks for
    ''' confirmation if the sheet holds any data. It then removes the matching entry from whichever
    ''' session control has focus, matching entries by the owner of their Sheet tag.
    ''' </summary>
    Private Function DeleteSheet(ByVal Book As frmBook, ByVal SheetView As FarPoint.Win.Spread.SheetView) As Boolean
        Dim CurrentListView As System.Windows.Forms.ListViewItem, Node As Infragistics.Win.UltraWinTree.UltraTreeNode, BookNode As Infragistics.Win.UltraWinTree.UltraTreeNode, nodeEnumerator As Infragistics.Win.UltraWinTree.NodeEnumerator

        With Book.vspBook
            If .Sheets.Count = 1 Then
                MsgBox(VST.mainres.GetString("sheet.count>0"), MsgBoxStyle.Critical)
                Return False
            ElseIf CBool(SheetView.GetLastNonEmptyColumn(FarPoint.Win.Spread.NonEmptyItemFlag.Data) <> -1) Or CBool(SheetView.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) <> -1) Then
                If MsgBox(VST.mainres.GetString("sheet.data<>0"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then Return False
            End If

            ' The sheet is removed from the Spread control before the tree or list entries are
            ' removed.
            .Sheets.Remove(SheetView)
            If VST.fMainForm.treSession.ContainsFocus Then
                ' The parent is read before Remove so that, once the active node is gone, the
                ' parent node can be selected.
                Node = VST.fMainForm.treSession.ActiveNode.Parent
                VST.fMainForm.treSession.ActiveNode.Remove()
                Node.Selected = True
            ElseIf VST.fMainForm.lvwSession.ContainsFocus Then
                CurrentListView = VST.fMainForm.lvwSession.SelectedItems(0)
                ' SheetView is reassigned from the selected list item's tag. The tree child that
                ' gets removed is the one matching that item.
                SheetView = CType(CurrentListView.Tag, Sheet).owner
                ' Searches only the children of the first selected tree node and stops at the
                ' first match.
                nodeEnumerator = VST.fMainForm.treSession.SelectedNodes(0).Nodes.GetEnumerator
                While nodeEnumerator.MoveNext
                    Node = nodeEnumerator.Current
                    If CType(Node.Tag, Sheet).owner Is SheetView Then
                        Node.Remove()
                        Exit While
                    End If
                End While
                CurrentListView.Remove()
            Else
                ' When neither session control has focus, the sheet's node is found under the book
                ' node; list-view items are searched only when the book node is selected.
                BookNode = GetBookNodeFrom(Book)
                nodeEnumerator = BookNode.Nodes.GetEnumerator
                While nodeEnumerator.MoveNext
                    Node = nodeEnumerator.Current()
                    If CType(Node.Tag, Sheet).owner Is SheetView Then
                        Node.Remove()
                        Exit While
                    End If
                End While
                If BookNode.Selected Then
                    For Each CurrentListView In VST.fMainForm.lvwSession.Items
                        If CType(CurrentListView.Tag, Sheet).owner Is SheetView Then
                            CurrentListView.Remove()
                            Exit For
                        End If
                    Next
                End If
            End If
        End With

        ' SetChange receives the SheetView that has already been removed, or the one taken from
        ' the list item in the list-view branch.
        Book.SetChange(True, SheetView)
        Return True
    End Function

    ''' <summary>
    ''' Sets the child toolbar's font and alignment tools from the given font and the active cell. A
    ''' Nothing font leaves the font tools alone, but alignment is still updated.
    ''' </summary>
    Private Function UpdateFormatToolBar(ByVal Font As Font) As Boolean
        ' Toolbar events with ids 17 and 22 are switched off while Checked and Text are set here,
        ' and switched back on at the end of the method.
        tlbChildManager.EventManager.SetEnabled(CType(17, Infragistics.Win.UltraWinToolbars.ToolbarEventIds), False)
        tlbChildManager.EventManager.SetEnabled(CType(22, Infragistics.Win.UltraWinToolbars.ToolbarEventIds), False)

        If Font Is Nothing = False Then
            With CType(tlbChildManager.Tools("cbtFormatBold"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
                .Checked = Font.Bold
            End With
            With CType(tlbChildManager.Tools("cbtFormatItalic"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
                .Checked = Font.Italic
            End With
            With CType(tlbChildManager.Tools("cbtFormatUnderline"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
                .Checked = Font.Underline
            End With
            With CType(tlbChildManager.Tools("mnuFormatFontName"), Infragistics.Win.UltraWinToolbars.FontListTool)
                .Text = Font.Name
            End With
            With CType(tlbChildManager.Tools("mnuFormatFontSize"), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
                .Text = Font.Size.ToString
            End With
        End If

        Select Case vspBook.ActiveSheet.ActiveCell.HorizontalAlignment
            Case FarPoint.Win.Spread.CellHorizontalAlignment.Left
                CType(tlbChildManager.Tools("cbtFormatLeft"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = True
            Case FarPoint.Win.Spread.CellHorizontalAlignment.Center
                CType(tlbChildManager.Tools("cbtFormatCenter"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = True
            Case FarPoint.Win.Spread.CellHorizontalAlignment.Right
                CType(tlbChildManager.Tools("cbtFormatRight"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = True
            ' General unchecks all three alignment buttons. Any other alignment not listed leaves
            ' them as they are.
            Case FarPoint.Win.Spread.CellHorizontalAlignment.General
                CType(tlbChildManager.Tools("cbtFormatLeft"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = False
                CType(tlbChildManager.Tools("cbtFormatCenter"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = False
                CType(tlbChildManager.Tools("cbtFormatRight"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = False
        End Select

        tlbChildManager.EventManager.SetEnabled(CType(17, Infragistics.Win.UltraWinToolbars.ToolbarEventIds), True)
        tlbChildManager.EventManager.SetEnabled(CType(22, Infragistics.Win.UltraWinToolbars.ToolbarEventIds), True)
    End Function

    ''' <summary>
    ''' Writes an information report: the book file name, the active sheet name, and the last row
    ''' and column holding data (zero-based, -1 when empty). It then adds one block per column up to
    ''' the last data column, giving the index, label, header note and type name.
    ''' </summary>
    Private Function Information(ByVal Book As frmBook, ByVal SheetView As FarPoint.Win.Spread.SheetView) As Boolean
        Cursor.Current = Cursors.WaitCursor
        Dim Column As FarPoint.Win.Spread.Column, iCount As Integer, aLabel() As String, sNote As String, frmReport As frmReport
        Dim rtfInformation As New RichTextBox, m_sText As String

        With rtfInformation
            ' Each SelectedText assignment inserts at the caret and moves the caret past it.
            ' Setting SelectionFont before a span is what makes the labels bold and the values
            ' regular.
            .SelectedText = "¤" & CR & LF
            .SelectedText = SetLogHeader() & CR & LF
            .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
            .SelectedText = ">>>>>>>>>>>>>>>>  INFORMATION  <<<<<<<<<<<<<<<<"
            .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
            .SelectedText = CR & LF & CR & LF
            .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
            .SelectedText = VST.mainres.GetString("dialog.databook")
            .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
            .SelectedText = Book.FileName & CR & LF
            .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
            .SelectedText = VST.mainres.GetString("dialog.activesheet")
            .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
            .SelectedText = SheetView.SheetName & CR & LF
            .SelectedText = VST.mainres.GetString("dialog.info.row")
            .SelectedText = SheetView.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data).ToString & CR & LF
            .SelectedText = VST.mainres.GetString("dialog.info.column")
            .SelectedText = SheetView.GetLastNonEmptyColumn(FarPoint.Win.Spread.NonEmptyItemFlag.Data).ToString & CR & LF & CR & LF
            .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
            .SelectedText = "Position" & Tab & VST.mainres.GetString("dialog.info.name") & Tab & "Format" & CR & LF
            .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
            m_sText = ""
        End With

        For Each Column In SheetView.Columns
            ' The loop stops after the last column with data; on an empty sheet this is -1, so no
            ' column lines are written.
            If Column.Index > SheetView.GetLastNonEmptyColumn(FarPoint.Win.Spread.NonEmptyItemFlag.Data) Then Exit For
            m_sText = m_sText & Column.Index.ToString.PadLeft(7) & Tab & Column.Label
            ' The note is read from header row 0 and shown in parentheses only when it is not
            ' empty.
            sNote = SheetView.ColumnHeader.Cells(0, Column.Index).Note
            If sNote <> "" Then m_sText = m_sText & " (" & sNote & ")"
            m_sText = m_sText & CR & LF
            m_sText = m_sText & Tab & Tab & GetColumnTypeName(Column.CellType) & CR & LF
            Select Case GetColumnType(Column.CellType)
                Case ColumnType.Currency
                Case ColumnType.DateTime
                ' For Factor columns the combo items are listed with their index as the value, so
                ' items "No" and "Yes" give rows 0 No and 1 Yes.
                Case ColumnType.Factor
                    m_sText = m_sText & Tab & Tab & Tab
                    m_sText = m_sText & VST.mainres.GetString("dialog.info.value") & Tab & VST.mainres.GetString("dialog.info.label") & CR & LF
                    aLabel = CType(Column.CellType, ComboBoxCellType).Items
                    For iCount = 0 To aLabel.Length - 1
                        m_sText = m_sText & Tab & Tab & Tab
                        m_sText = m_sText & iCount.ToString.PadLeft(5) & Tab & "  " & aLabel(iCount) & CR & LF
                    Next iCount
                Case ColumnType.General
                Case ColumnType.Number
                Case ColumnType.Percent
                Case ColumnType.Text
            End Select
            m_sText = m_sText & CR & LF
        Next Column
        ' The column text is gathered in m_sText and inserted in one go, in the regular font set
        ' last.
        rtfInformation.SelectedText = m_sText

        rtfInformation.SelectedText = CR & LF

        ' If a report window already exists, the user picks one in frmReportSelect; cancelling
        ' resets the cursor and returns False. Otherwise a new report is created with
        ' NewReport(False).
        If ReportWindowExist() Then
            With New frmReportSelect
                Cursor.Current = Cursors.WaitCursor
                If Not .ShowDialog = DialogResult.OK Then
                    .Dispose()
                    Cursor.Current = Cursors.Default
                    Return False
                Else
                    frmReport = .Report
                    .Dispose()
                End If
            End With
        Else
            frmReport = VST.fMainForm.NewReport(False)
        End If
        With frmReport
            If VST.optReportRTF = True Then
                ' In RTF mode everything is selected; the Rtf string is longer than the plain
                ' text, so the length covers the whole content. Both indents are taken from
                ' LeftMargin: with LeftMargin 20, 567*20/10 gives 1134.
                rtfInformation.SelectionStart = 0
                rtfInformation.SelectionLength = Len(rtfInformation.Rtf)
                rtfInformation.SelectionIndent = CType(567 * frmReport.LeftMargin / 10, Short)
                rtfInformation.SelectionRightIndent = CType(567 * frmReport.LeftMargin / 10, Short)

                ' The new text is appended after whatever the report already holds, in RTF or
                ' plain text depending on optReportRTF.
                .rtfReport.SelectionStart = .rtfReport.TextLength
                .rtfReport.SelectedRtf = rtfInformation.Rtf
            Else
                .rtfReport.SelectionStart = .rtfReport.TextLength
                .rtfReport.SelectedText = rtfInformation.Text
            End If
            .ChangeMade = True

            .Show()
            .Activate()
        End With
        If VST.optNotificationNewReport Then VST.PlaySound(VST.gsNotificationNewReport, 1, 3)
        Cursor.Current = Cursors.Default
    End Function

    ''' <summary>
    ''' Refreshes the right pane only when it is visible. If the book node is selected, it refreshes
    ''' unless neither the size nor the modified column is shown. Otherwise the active sheet's node
    ''' must be selected.
    ''' </summary>
    Private Function UpdateRightPaneChange() As Boolean
        Dim Node As Infragistics.Win.UltraWinTree.UltraTreeNode
        If VST.optRightPaneVisible = True Then
            Node = GetBookNodeFrom(Me)
            If Node.Selected Then

                With VST.fMainForm
                    If Not .lvwSession.Columns.Contains(.clhSize) Then
                        If Not .lvwSession.Columns.Contains(.clhModified) Then UpdateRightPaneChange = False : Exit Function
                    End If
                End With

                UpdateRightPane(Node)
                Exit Function
            Else
                Node = GetSheetViewNodeFrom(Me, Me.vspBook.ActiveSheet)
                If Node.Selected = False Then UpdateRightPaneChange = False : Exit Function

                With VST.fMainForm
                    If .lvwSession.Columns.Contains(.clhSize) = False AndAlso .lvwSession.Columns.Contains(.clhModified) = False Then
                        ' With neither column shown, the refresh is skipped when the item count
                        ' already equals the last data column + 1; for example, data in columns 0
                        ' to 4 and 5 items.
                        If .lvwSession.Items.Count = Me.vspBook.ActiveSheet.GetLastNonEmptyColumn(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1 Then UpdateRightPaneChange = False : Exit Function
                    End If
                End With

                UpdateRightPane(Node)
            End If
        End If
    End Function

    ''' <summary>
    ''' True when the node itself is selected or active, or when one of its direct children is
    ''' active. Grandchildren and selected-but-inactive children are not checked.
    ''' </summary>
    Private Function ContainsActiveNode(ByVal CurrentNode As Infragistics.Win.UltraWinTree.UltraTreeNode) As Boolean
        If CurrentNode.Selected OrElse CurrentNode.IsActive Then Return True
        If CurrentNode.HasNodes = False Then Return False

        Dim Node As Infragistics.Win.UltraWinTree.UltraTreeNode, NodeEnumerator As Infragistics.Win.UltraWinTree.NodeEnumerator
        NodeEnumerator = CurrentNode.Nodes.GetEnumerator
        While NodeEnumerator.MoveNext
            Node = NodeEnumerator.Current
            If Node.IsActive Then Return True
        End While

        'Not found active node in my sub-nodes.
        Return False
    End Function

    ''' <summary>
    ''' Changes the font name of the selection while keeping the size and style taken from the
    ''' active cell. The target scope follows the first selection: sheet default style, whole rows,
    ''' whole columns, or a cell block.
    ''' </summary>
    Private Function UpdateFont(ByVal Name As String) As Boolean
        Dim SelectedRange As FarPoint.Win.Spread.Model.CellRange, oldFont As Font

        With vspBook
            .SuspendLayout()
            With .ActiveSheet
                ' With no selection, the active cell becomes a 1x1 selection, so GetSelection(0)
                ' is never Nothing below.
                If .GetSelection(0) Is Nothing Then .AddSelection(.ActiveRowIndex, .ActiveColumnIndex, 1, 1)
                SelectedRange = .GetSelection(0)
                oldFont = .ActiveCell.Font
                ' Falls back to Arial 10 Regular when the active cell has no font of its own.
                If oldFont Is Nothing Then oldFont = New Font("Arial", 10, FontStyle.Regular)
                ' Exits when the active cell already has this name. Layout is resumed first,
                ' because SuspendLayout has already run.
                If oldFont.Name = Name Then vspBook.ResumeLayout() : Return False
                If SelectedRange.Column = -1 And SelectedRange.Row = -1 Then
                    .DefaultStyle.Font = New Font(Name, oldFont.Size, oldFont.Style)
                    ' After the change, the size box shows the size of the font at the scope that
                    ' was changed.
                    CType(tlbChildManager.Tools("mnuFormatFontSize"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).Text = .DefaultStyle.Font.Size.ToString
                ElseIf SelectedRange.Column = -1 Then
                    .Rows(SelectedRange.Row, SelectedRange.Row + SelectedRange.RowCount - 1).Font = New Font(Name, oldFont.Size, oldFont.Style)
                    CType(tlbChildManager.Tools("mnuFormatFontSize"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).Text = .ActiveRow.Font.Size.ToString
                ElseIf SelectedRange.Row = -1 Then
                    .Columns(SelectedRange.Column, SelectedRange.Column + SelectedRange.ColumnCount - 1).Font = New Font(Name, oldFont.Size, oldFont.Style)
                    CType(tlbChildManager.Tools("mnuFormatFontSize"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).Text = .ActiveColumn.Font.Size.ToString
                Else
                    .Cells(SelectedRange.Row, SelectedRange.Column, SelectedRange.Row + SelectedRange.RowCount - 1, SelectedRange.Column + SelectedRange.ColumnCount - 1).Font = New Font(Name, oldFont.Size, oldFont.Style)
                    CType(tlbChildManager.Tools("mnuFormatFontSize"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).Text = oldFont.Size.ToString
                End If
            End With
            .ResumeLayout()
            .Focus()
        End With

        Me.SetChange(True)
    End Function

    ''' <summary>
    ''' Same scope logic as the name overload, but for size, with the name and style kept from the
    ''' active cell. There is no early exit when the size is already equal, and the font-name tool
    ''' is updated afterwards.
    ''' </summary>
    Private Function UpdateFont(ByVal Size As Single) As Boolean
        Dim SelectedRange As FarPoint.Win.Spread.Model.CellRange, oldFont As Font

        With vspBook
            .SuspendLayout()
            With .ActiveSheet
                If .GetSelection(0) Is Nothing Then .AddSelection(.ActiveRowIndex, .ActiveColumnIndex, 1, 1)
                SelectedRange = .GetSelection(0)
                oldFont = .ActiveCell.Font
                If oldFont Is Nothing Then oldFont = New Font("Arial", 10, FontStyle.Regular)
                If SelectedRange.Column = -1 And SelectedRange.Row = -1 Then
                    .DefaultStyle.Font = New Font(oldFont.Name, Size, oldFont.Style)
                    CType(tlbChildManager.Tools("mnuFormatFontName"), Infragistics.Win.UltraWinToolbars.FontListTool).Text = .DefaultStyle.Font.Name
                ElseIf SelectedRange.Column = -1 Then
                    .Rows(SelectedRange.Row, SelectedRange.Row + SelectedRange.RowCount - 1).Font = New Font(oldFont.Name, Size, oldFont.Style)
                    CType(tlbChildManager.Tools("mnuFormatFontName"), Infragistics.Win.UltraWinToolbars.FontListTool).Text = .ActiveRow.Font.Name
                ElseIf SelectedRange.Row = -1 Then
                    .Columns(SelectedRange.Column, SelectedRange.Column + SelectedRange.ColumnCount - 1).Font = New Font(oldFont.Name, Size, oldFont.Style)
                    CType(tlbChildManager.Tools("mnuFormatFontName"), Infragistics.Win.UltraWinToolbars.FontListTool).Text = .ActiveColumn.Font.Name
                Else
                    .Cells(SelectedRange.Row, SelectedRange.Column, SelectedRange.Row + SelectedRange.RowCount - 1, SelectedRange.Column + SelectedRange.ColumnCount - 1).Font = New Font(oldFont.Name, Size, oldFont.Style)
                    CType(tlbChildManager.Tools("mnuFormatFontName"), Infragistics.Win.UltraWinToolbars.FontListTool).Text = oldFont.Name
                End If
            End With
            .ResumeLayout()
            .Focus()
        End With

        SetChange(True)
    End Function

    ''' <summary>
    ''' Passes True to RangeStatMessage for column statistics; RowStat passes False.
    ''' </summary>
    Private Function ColumnStat(ByVal Stat As RangeStat) As Boolean
        Return RangeStatMessage(Stat, True)
    End Function

    Private Function RowStat(ByVal Stat As RangeStat) As Boolean
        Return RangeStatMessage(Stat, False)
    End Function

    ''' <summary>
    ''' Classifies the first selection by its counts of -1 and fills only the ByRef argument that
    ''' matches, leaving the others untouched. For example, Row 3 with RowCount 2 and ColumnCount -1
    ''' sets Row to rows 3 to 4 and returns Row.
    ''' </summary>
    Private Function GetSelection(ByRef Cell As FarPoint.Win.Spread.Cell, ByRef Column As FarPoint.Win.Spread.Column, ByRef Row As FarPoint.Win.Spread.Row) As VST.Selection
        With vspBook.ActiveSheet
            If .GetSelection(0) Is Nothing Then
                Return VST.Selection.Null
            ElseIf .GetSelection(0).ColumnCount = -1 And .GetSelection(0).RowCount = -1 Then
                Return VST.Selection.Sheet
            ElseIf .GetSelection(0).ColumnCount = -1 Then
                Row = .Rows(.GetSelection(0).Row, .GetSelection(0).Row + .GetSelection(0).RowCount - 1)
                Return VST.Selection.Row
            ElseIf .GetSelection(0).RowCount = -1 Then
                Column = .Columns(.GetSelection(0).Column, .GetSelection(0).Column + .GetSelection(0).ColumnCount - 1)
                Return VST.Selection.Column
            Else
                Cell = .Cells(.GetSelection(0).Row, .GetSelection(0).Column, .GetSelection(0).Row + .GetSelection(0).RowCount - 1, .GetSelection(0).Column + .GetSelection(0).ColumnCount - 1)
                Return VST.Selection.Cell
            End If
        End With
    End Function
End Class
