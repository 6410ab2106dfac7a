Option Strict Off
Option Explicit On
' Data book command dispatcher: tlbChildManager_ToolClick (menus, toolbars, context menus, and the
' "…Session" keys and Go To forwarded by frmMain), written after frmReport.vb's handler, with the
' helpers it needs (the dialogs' caller protocol, selection bounds, quick statistics) and
' storedPageSettings read by frmPageSetup.

Imports Infragistics.Win.UltraWinToolbars
Imports FP = FarPoint.Win.Spread

Partial Public Class frmBook
    Inherits Document

    ''' <summary>
    ''' Page settings of the book as frmPageSetup reads and edits them: the ones the page setup
    ''' command and printing use.
    ''' </summary>
    Public ReadOnly Property storedPageSettings() As PageSettings
        Get
            Return m_PageSettings
        End Get
    End Property

    ''' <summary>
    ''' The key is matched without "Session", so the commands forwarded from the session explorer
    ''' fall into the ordinary cases; sender is then the frmBook, Sheet or Variable they are meant
    ''' for (Nothing from the status bar's Go To, the toolbar manager for a menu click).
    ''' </summary>
    Public Sub tlbChildManager_ToolClick(ByVal sender As Object, ByVal e As ToolClickEventArgs) Handles tlbChildManager.ToolClick
        ' Book starts as this form and Var as Nothing. Every branch of the If below assigns Sv
        ' before the Select Case uses it.
        Dim Book As frmBook = Me, Sv As FP.SheetView, Var As Variable = Nothing
        ' String.Replace removes every occurrence of "Session" and is case-sensitive, so
        ' "mnuEditCopySession" becomes "mnuEditCopy" while "mnuEditCopysession" stays unmatched.
        Dim Key As String = e.Tool.Key.Replace("Session", "")
        Try
            ' A session target is activated first, so the dialogs that read the active book,
            ' sheet and column see it.
            If TypeOf sender Is Sheet Then
                ' A Sheet's Parent is the book that holds it and its owner is the SheetView in
                ' that book's grid.
                Book = DirectCast(sender, Sheet).Parent : Sv = DirectCast(sender, Sheet).owner
            ElseIf TypeOf sender Is Variable Then
                ' A Variable's Parent is its Sheet, so the sheet's Parent gives the book and the
                ' sheet's owner gives the SheetView.
                Var = DirectCast(sender, Variable) : Book = Var.Parent.Parent : Sv = Var.Parent.owner
            Else
                ' A frmBook sender replaces Me as the target. For the toolbar manager or Nothing,
                ' the command acts on this form.
                If TypeOf sender Is frmBook Then Book = DirectCast(sender, frmBook)
                ' The active sheet of the target book is used, so menu commands work on whatever
                ' sheet the user is viewing.
                Sv = Book.vspBook.ActiveSheet
            End If
            ' Only the three session target types cause activation, so a plain menu or toolbar
            ' click leaves focus and the active sheet as they are.
            If TypeOf sender Is Sheet OrElse TypeOf sender Is Variable OrElse TypeOf sender Is frmBook Then
                Book.Activate()
                Book.vspBook.ActiveSheet = Sv
                If Var IsNot Nothing Then
                    Sv.ActiveColumnIndex = Var.ColumnIndex
                    Sv.ClearSelection()
                    ' Row -1 with row count -1 selects the variable's whole column. The Delete
                    ' case and SelectionTarget read that shape (Row = -1, Column <> -1) as a
                    ' column selection.
                    Sv.AddSelection(-1, Var.ColumnIndex, -1, 1)
                End If
            End If

            ' A key not listed below matches no case and does nothing, apart from the activation
            ' above.
            Select Case Key
                ' ---- File
                Case "mnuFileSave"
                    SaveDocument()
                Case "mnuFileSaveAs"
                    SaveAsDocument(Book)
                Case "mnuFileImport"
                    ImportDocument(Book)
                Case "mnuFileExport"
                    ' Export, Print and Preview receive sender itself rather than Book, so they
                    ' get the session target object as it was passed in.
                    ExportDocument(sender)
                Case "mnuFilePrint"
                    PrintDocument(sender)
                Case "mnuFilePreview"
                    PreviewDocument(sender)
                Case "mnuFilePageSetup"
                    ' The dialog starts from the stored settings. On Cancel, neither
                    ' m_PageSettings nor the sheet is touched.
                    PageSetupDlg.PageSettings = m_PageSettings
                    If PageSetupDlg.ShowDialog() = DialogResult.OK Then
                        m_PageSettings = PageSetupDlg.PageSettings
                        ' The orientation chosen goes to the sheet, then Spread2Microsoft copies the
                        ' margins.
                        Sv.PrintInfo.Orientation = If(m_PageSettings.Landscape, FP.PrintOrientation.Landscape, FP.PrintOrientation.Portrait)
                        Spread2Microsoft()
                        SetChange(True, Sv)
                    End If
                Case "mnuFileProperties"
                    Cursor.Current = Cursors.WaitCursor
                    ' Properties are edited on the target book's own FileName and Summary. The
                    ' book is marked changed only when the dialog returns OK.
                    Dim fProperty As New frmFileProperty With {.FileName = Book.FileName, .Summary = Book.Summary, .Part = VST.DocumentPart.DataBook}
                    If fProperty.ShowDialog() = DialogResult.OK Then Book.SetChange(True, Book)
                    fProperty.Dispose()
                Case "mnuFileSendRecipient", "mnuFileSendAttachment"
                    Cursor.Current = Cursors.WaitCursor
                    Dim objMessage As New GaldaNex.Library.Email.Message
                    With objMessage
                        ' Every asterisk is removed from the window title, so a title such as
                        ' "Data1*" gives the subject "Data1". The temporary attachment name below
                        ' reuses this subject.
                        .Subject = Book.Text.Replace("*", "")
                        If Key = "mnuFileSendRecipient" Then
                            ' The body is the used part of the active sheet as tab-separated text.
                            .Text = Sv.GetClipValue(0, 0, Sv.GetLastNonEmptyRow(FP.NonEmptyItemFlag.Data) + 1, Sv.GetLastNonEmptyColumn(FP.NonEmptyItemFlag.Data) + 1)
                        Else
                            ' The attachment message gets a one-space body instead of the sheet's
                            ' text.
                            .Text = " "
                            If IO.File.Exists(Book.FileName) Then
                                .Attachments.Add(Book.FileName)
                            Else
                                ' An unsaved book is written as .vst to a temp file, the window keeping
                                ' its title and file name (update False).
                                Dim strFileName As String = IO.Path.Combine(IO.Path.GetTempPath, .Subject & ".vst")
                                ' A failed save raises error 32011. The outer Catch shows it in a
                                ' message box and records it, because only 32001 is kept silent.
                                If Save(strFileName, False, Book) <> VST.VSTResult.OK Then Throw New GaldaNex.Library.Email.EmailException(32011, New Exception(GaldaNex.Library.Email.VST.GetDescription(32011)))
                                .Attachments.Add(strFileName)
                            End If
                        End If
                        ' Send may raise an EmailException. It ends up in the first Catch below,
                        ' and the cursor is reset in Finally.
                        .Send()
                    End With
                Case "mnuFileClose"
                    ' Close acts on the target book, which differs from this form when a session
                    ' command names another book.
                    Book.Close()

                ' ---- Edit
                Case "mnuEditUndo"
                    Book.vspBook.UndoManager.Undo()
                    ' Undo may change cells or rows, so the same refresh as an edit follows:
                    ' change flag, row count, formula bar and right pane.
                    DataChanged(Book, Sv)
                Case "mnuEditCut", "mnuEditCopy"
                    ' A session sheet is taken whole, so it can be pasted as a new sheet.
                    If TypeOf sender Is Sheet Then Sv.ClearSelection() : Sv.AddSelection(-1, -1, -1, -1)
                    If Key = "mnuEditCut" Then
                        Sv.ClipboardCut()
                        ' Only Cut refreshes through DataChanged. Copy leaves the sheet unchanged,
                        ' so the book is not marked modified.
                        DataChanged(Book, Sv)
                    Else
                        Sv.ClipboardCopy()
                    End If
                Case "mnuEditPaste"
                    Sv.ClipboardPaste()
                    DataChanged(Book, Sv)
                Case "mnuEditPasteSpecial"
                    Dim fPaste As New frmPasteSpecial
                    If fPaste.ShowDialog() = DialogResult.OK Then
                        ' Unless a header is requested, the clipboard data object is pasted as it
                        ' is, in all its formats.
                        Dim data As IDataObject = Clipboard.GetDataObject()
                        If fPaste.IncludeHeader AndAlso Clipboard.ContainsText() Then
                            ' The first line of the copied text gives the labels of the columns from
                            ' the active one; the rest is pasted.
                            Dim lines() As String = Clipboard.GetText().Split(New String() {vbCrLf}, 2, StringSplitOptions.None)
                            Dim labels() As String = lines(0).Split(ControlChars.Tab)
                            ' Labels beyond the last column are dropped. With 10 columns, the
                            ' active column at index 8 and 5 labels, min(5, 2) = 2 labels are set.
                            For i As Integer = 0 To Math.Min(labels.Length, Sv.ColumnCount - Sv.ActiveColumnIndex) - 1
                                Sv.Columns(Sv.ActiveColumnIndex + i).Label = labels(i)
                            Next
                            ' The replacement object carries only plain text. If the clipboard
                            ' held just a header line, an empty string is pasted.
                            data = New DataObject(DataFormats.Text, If(lines.Length > 1, lines(1), ""))
                        End If
                        Sv.ClipboardPaste(fPaste.PasteOptions, data)
                        DataChanged(Book, Sv)
                    End If
                    fPaste.Dispose()
                Case "mnuEditPasteSheet"
                    Dim fSheet As New frmSheetPaste With {.Book = Book}
                    If fSheet.ShowDialog() = DialogResult.OK Then
                        ' Passing the current sheet count makes InsertSheet append the new sheet
                        ' at the end. An empty SheetName from the dialog gets the generated
                        ' default name.
                        Dim NewSheet As FP.SheetView = InsertSheet(Book, Book.vspBook.Sheets.Count, fSheet.SheetName)
                        ' The paste lands at the new sheet's first cell because ClipboardPaste
                        ' starts at the active cell.
                        NewSheet.SetActiveCell(0, 0)
                        NewSheet.ClipboardPaste(fSheet.PasteOption, Clipboard.GetDataObject())
                        DataChanged(Book, NewSheet)
                    End If
                    fSheet.Dispose()
                Case "mnuEditDelete"
                    ' Delete is resolved in this order: a session variable deletes its column, a
                    ' session sheet deletes the sheet, and a session book only beeps. After that,
                    ' the selection's shape decides.
                    If Var IsNot Nothing Then
                        DeleteColumn(Book, Sv, Var.Column)
                    ElseIf TypeOf sender Is Sheet Then
                        DeleteSheet(Book, Sv)
                    ElseIf TypeOf sender Is frmBook Then
                        Beep()
                    ElseIf Sv.GetSelection(0) IsNot Nothing AndAlso Sv.GetSelection(0).Row = -1 AndAlso Sv.GetSelection(0).Column <> -1 Then
                        ' A whole-column selection (Row = -1) deletes columns, and a whole-row
                        ' selection deletes rows. Any other selection, including the whole sheet,
                        ' falls through to erasing its contents.
                        DeleteColumn(Book, Sv)
                    ElseIf Sv.GetSelection(0) IsNot Nothing AndAlso Sv.GetSelection(0).Column = -1 AndAlso Sv.GetSelection(0).Row <> -1 Then
                        DeleteRow(Book, Sv)
                    Else
                        EraseSelection(Book, Sv)
                    End If
                Case "mnuEditDeleteSheet"
                    DeleteSheet(Book, Sv)
                Case "mnuEditErase"
                    EraseSelection(Book, Sv)
                Case "mnuEditSelAll"
                    ' For a session variable, Select All does nothing. That variable's column was
                    ' already selected at the top of the handler.
                    If Var Is Nothing Then
                        Sv.ClearSelection()
                        Sv.AddSelection(-1, -1, -1, -1)
                        ResolveSelection(Sv.DefaultStyle)
                    End If
                Case "mnuEditFind", "mnuEditFindReplace", "mnuEditFindNext"
                    Cursor.Current = Cursors.WaitCursor
                    ' The Find form is shared through VST.fFindForm and is rebuilt only when
                    ' missing or disposed, so its fields persist between searches and across
                    ' books.
                    If VST.fFindForm Is Nothing OrElse VST.fFindForm.IsDisposed Then VST.fFindForm = New frmFind
                    With VST.fFindForm
                        .mAction = If(Key = "mnuEditFindReplace", STAT.ActionFind.vstReplace, STAT.ActionFind.vstFind)
                        .InitializeFind()
                        ' Find Next repeats the last search without the dialog when there is one.
                        If Key = "mnuEditFindNext" AndAlso VST.FindOption.alMRUFind IsNot Nothing AndAlso VST.FindOption.alMRUFind.Count > 0 Then
                            ' The Next button's handler is called directly with no sender or
                            ' arguments, which runs the most recent search from the MRU list.
                            .cmdNext_Click(Nothing, Nothing)
                        Else
                            .ShowDialog()
                        End If
                    End With
                Case "mnuEditFindGoto"
                    Cursor.Current = Cursors.WaitCursor
                    Dim fGoto As New frmGoto
                    If fGoto.ShowDialog() = DialogResult.OK Then
                        ' The cell gone to becomes the selection the grid highlights.
                        vspBook.ActiveSheet.ClearSelection()
                        vspBook.ActiveSheet.AddSelection(vspBook.ActiveSheet.ActiveRowIndex, vspBook.ActiveSheet.ActiveColumnIndex, 1, 1)
                        ' The grid scrolls so the new active cell sits in the middle of the view.
                        vspBook.ShowActiveCell(FP.VerticalPosition.Center, FP.HorizontalPosition.Center)
                        UpdateTextFormula(vspBook.ActiveSheet, False)
                        ' The main form's cell position display is refreshed for this form after
                        ' the move.
                        VST.fMainForm.UpdateSheetCellPosition(Me)
                    End If
                    fGoto.Dispose()
                Case "mnuEditPinBlockToColumnHeader", "mnuEditPinBlockToRowHeader"
                    ' The block's texts move into the column (row) header labels.
                    Dim sel As FP.Model.CellRange = Sv.GetSelection(0)
                    ' Pinning needs an ordinary cell block. Whole rows, whole columns or no
                    ' selection end the command with nothing changed.
                    If sel Is Nothing OrElse sel.Row = -1 OrElse sel.Column = -1 Then Exit Select
                    If Key = "mnuEditPinBlockToColumnHeader" Then
                        ' Labels come from the block's first row only. For a block at rows 3 to 5
                        ' and columns 2 to 4, columns 2, 3 and 4 take the texts of row 3.
                        For i As Integer = sel.Column To sel.Column + sel.ColumnCount - 1
                            Sv.Columns(i).Label = Sv.GetText(sel.Row, i)
                        Next
                    Else
                        For i As Integer = sel.Row To sel.Row + sel.RowCount - 1
                            Sv.Rows(i).Label = Sv.GetText(i, sel.Column)
                        Next
                    End If
                    ' The whole block is cleared, including rows or columns not used for labels.
                    ' The final True clears data only and keeps formatting.
                    Sv.ClearRange(sel.Row, sel.Column, sel.RowCount, sel.ColumnCount, True)
                    DataChanged(Book, Sv)

                ' ---- Insert
                Case "mnuInsertColumn"
                    Dim sel As FP.Model.CellRange = Sv.GetSelection(0)
                    ' With whole columns selected, one column is added per selected column at the
                    ' selection. For example, columns 2 to 4 selected add three. Otherwise a
                    ' single column is added at the active column.
                    If sel IsNot Nothing AndAlso sel.Row = -1 AndAlso sel.Column <> -1 Then
                        Sv.Columns(sel.Column, sel.Column + sel.ColumnCount - 1).Add()
                    Else
                        Sv.Columns(Sv.ActiveColumnIndex).Add()
                    End If
                    DataChanged(Book, Sv)
                Case "mnuInsertRow"
                    Dim sel As FP.Model.CellRange = Sv.GetSelection(0)
                    ' The same rule as for columns: a whole-row selection adds as many rows as it
                    ' spans, otherwise one row is added at the active row.
                    If sel IsNot Nothing AndAlso sel.Column = -1 AndAlso sel.Row <> -1 Then
                        Sv.Rows(sel.Row, sel.Row + sel.RowCount - 1).Add()
                    Else
                        Sv.Rows(Sv.ActiveRowIndex).Add()
                    End If
                    DataChanged(Book, Sv)
                Case "mnuInsertSheet"
                    ' The active sheet index is inside the range, so the new sheet is inserted at
                    ' that position and the current sheet moves one place right.
                    InsertSheet(Book, Book.vspBook.ActiveSheetIndex)
                Case "mnuInsertPageBreak"
                    ' Toggles the break of the active column for a column selection, else of the
                    ' active row (the caption says which, see BeforeToolDropdown).
                    Dim sel As FP.Model.CellRange = Sv.GetSelection(0)
                    ' A row count of -1 means whole columns, and that also covers a whole-sheet
                    ' selection. Any other selection toggles the active row's break.
                    If sel IsNot Nothing AndAlso sel.RowCount = -1 Then
                        Sv.ActiveColumn.PageBreak = Not Sv.ActiveColumn.PageBreak
                    Else
                        Sv.ActiveRow.PageBreak = Not Sv.ActiveRow.PageBreak
                    End If
                    SetChange(True, Sv)
                Case "mnuInsertComment"
                    Dim fComment As New frmComment
                    fComment.ShowDialog()
                    fComment.Dispose()

                ' ---- Format
                Case "mnuFormatFont"
                    ' The dialog starts from the active cell's font, then the sheet default
                    ' style's font, then this form's font, whichever is first not Nothing.
                    FontDlg.Font = If(Sv.ActiveCell.Font, If(Sv.DefaultStyle.Font, Me.Font))
                    If FontDlg.ShowDialog() = DialogResult.OK Then
                        ' The chosen font goes to the object SelectionTarget returns: the default
                        ' style, rows, columns or a cell block. The format toolbar is then synced
                        ' to it.
                        SelectionTarget(Sv).Font = FontDlg.Font
                        UpdateFormatToolBar(FontDlg.Font)
                        SetChange(True, Sv)
                    End If
                Case "cbtFormatBold", "cbtFormatItalic", "cbtFormatUnderline"
                    Dim bit As FontStyle = If(Key = "cbtFormatBold", FontStyle.Bold, If(Key = "cbtFormatItalic", FontStyle.Italic, FontStyle.Underline))
                    ' When neither the cell nor the default style has a font, Arial 10 regular is
                    ' the base.
                    Dim oldFont As Font = If(Sv.ActiveCell.Font, If(Sv.DefaultStyle.Font, New Font("Arial", 10, FontStyle.Regular)))
                    ' The button's Checked state after the click decides the change: checked ORs
                    ' the bit in, unchecked masks it out. The whole selection gets the active
                    ' cell's font with that one change, so Bold on a Bold Italic cell leaves
                    ' Italic.
                    SelectionTarget(Sv).Font = New Font(oldFont, If(DirectCast(e.Tool, StateButtonTool).Checked, oldFont.Style Or bit, oldFont.Style And Not bit))
                    SetChange(True, Sv)
                Case "cbtFormatLeft", "cbtFormatCenter", "cbtFormatRight"
                    Dim align As FP.CellHorizontalAlignment = FP.CellHorizontalAlignment.General
                    ' Unchecking any alignment button sends the selection back to General
                    ' alignment, not to the previous alignment.
                    If DirectCast(e.Tool, StateButtonTool).Checked Then
                        align = If(Key = "cbtFormatLeft", FP.CellHorizontalAlignment.Left, If(Key = "cbtFormatCenter", FP.CellHorizontalAlignment.Center, FP.CellHorizontalAlignment.Right))
                    End If
                    SelectionTarget(Sv).HorizontalAlignment = align
                    SetChange(True, Sv)
                Case "mnuFormatLock"
                    ' Locked follows the menu item's check state after the click, for the whole
                    ' selection target.
                    SelectionTarget(Sv).Locked = DirectCast(e.Tool, StateButtonTool).Checked
                    SetChange(True, Sv)
                Case "mnuFormatColumnLock", "mnuFormatRowLock"
                    Dim sel As FP.Model.CellRange = Sv.GetSelection(0)
                    Dim bLock As Boolean = DirectCast(e.Tool, StateButtonTool).Checked
                    If Key = "mnuFormatColumnLock" Then
                        ' Whole selected columns are all locked or unlocked. Any other selection
                        ' changes only the active column, and the row item works the same way for
                        ' rows.
                        If sel IsNot Nothing AndAlso sel.Row = -1 AndAlso sel.Column <> -1 Then Sv.Columns(sel.Column, sel.Column + sel.ColumnCount - 1).Locked = bLock Else Sv.ActiveColumn.Locked = bLock
                    Else
                        If sel IsNot Nothing AndAlso sel.Column = -1 AndAlso sel.Row <> -1 Then Sv.Rows(sel.Row, sel.Row + sel.RowCount - 1).Locked = bLock Else Sv.ActiveRow.Locked = bLock
                    End If
                    SetChange(True, Sv)
                Case "mnuFormatColumnProperty"
                    Cursor.Current = Cursors.WaitCursor
                    Dim fColumn As New frmColumnProperty
                    fColumn.ShowDialog()
                    fColumn.Dispose()
                Case "mnuFormatRowProperty"
                    Cursor.Current = Cursors.WaitCursor
                    Dim fRow As New frmRowProperty
                    fRow.ShowDialog()
                    fRow.Dispose()
                Case "mnuFormatSheetProperty"
                    ' Sheet properties are edited in the property pane.
                    Book.UpdatePropertyPane(STAT.PropertyBookPaneIndex.SheetFormat, New Sheet(Sv, Book))
                    With VST.fMainForm.dockManager
                        ' The Property pane is reopened if the user had closed it, then activated
                        ' so the sheet format page is visible.
                        CType(.ControlPanes("Property"), Infragistics.Win.UltraWinDock.DockableControlPane).Closed = False
                        .ControlPanes("Property").Activate()
                    End With
                Case "mnuFormatSheetRename"
                    Cursor.Current = Cursors.WaitCursor
                    Dim fName As New frmSheetName With {.Book = Book, .SheetView = Sv}
                    fName.ShowDialog()
                    fName.Dispose()
                Case "mnuFormatSheetInformation"
                    Information(Book, Sv)
                Case "mnuFormatDocument"
                    Cursor.Current = Cursors.WaitCursor
                    Dim fBook As New frmBookProperty With {.Book = Book}
                    fBook.ShowDialog()
                    fBook.Dispose()

                ' ---- View
                Case "mnuViewZoom"
                    Cursor.Current = Cursors.WaitCursor
                    Dim fZoom As New frmZoom
                    ' The zoom dialog's OK marks the sheet changed. Cancel leaves the change flag
                    ' alone.
                    If fZoom.ShowDialog() = DialogResult.OK Then SetChange(True, Sv)
                    fZoom.Dispose()
                Case "mnuViewZoomIn", "mnuViewZoomOut"
                    ' The zoom list runs from 200% down to 25%: Zoom Out moves the index up.
                    Dim cboZoom As ComboBoxTool = CType(tlbChildManager.Tools("mnuViewZoomFactor"), ComboBoxTool)
                    With cboZoom
                        ' An index of -1 means the combo text is not a list item, so a position is
                        ' looked up from the sheet's zoom in percent. For example, a factor of
                        ' 0.75 is looked up as 75.
                        If .SelectedIndex = -1 Then .SelectedIndex = STAT.GetZoomIndex(Sv.ZoomFactor * 100, cboZoom)
                        If Key = "mnuViewZoomOut" Then
                            ' The index is clamped at both ends: Zoom Out on the last item and
                            ' Zoom In on the first item leave the selection where it is.
                            If .SelectedIndex + 1 < .ValueList.ValueListItems.Count Then .SelectedIndex = .SelectedIndex + 1
                        ElseIf .SelectedIndex > 0 Then
                            .SelectedIndex = .SelectedIndex - 1
                        End If
                        ' Val reads the leading number of the item's display text, so text such as
                        ' "150%" gives 150 and a factor of 1.5.
                        UpdateZoomText(CSng(Val(.ValueList.ValueListItems.Item(.SelectedIndex).DisplayText)) / 100)
                    End With

                ' ---- Tools: speech
                Case "mnuToolsVoiceRead"
                    SpeakSelection(Sv)
                Case "mnuToolsVoicePause"
                    If mVoice IsNot Nothing Then
                        ' The item's Checked state after the click chooses Pause or Resume. With
                        ' no voice object, nothing happens.
                        If DirectCast(e.Tool, StateButtonTool).Checked Then mVoice.Pause() Else mVoice.Resume()
                    End If
                Case "mnuToolsVoiceProgressBar"
                    ' Only unchecking changes the status bar: the progress panel is hidden and the
                    ' message panel shown again. Checking the item changes nothing here.
                    If Not DirectCast(e.Tool, StateButtonTool).Checked Then
                        VST.fMainForm.stbMain.Panels.Item("cbtStatusProgressBar").Visible = False
                        VST.fMainForm.stbMain.Panels.Item("cbtStatusMsg").Visible = True
                    End If

                ' ---- Quick statistics of the selected columns or rows ("mnuStatColumn" and
                ' "mnuStatRow" are followed by a RangeStat name)
                Case "mnuStatColumnSum", "mnuStatColumnMean", "mnuStatColumnMax", "mnuStatColumnMin", "mnuStatColumnStdDev"
                    ' "mnuStatColumn" is 13 characters long, so "mnuStatColumnStdDev" parses as
                    ' RangeStat.StdDev. Enum.Parse is case-sensitive, and an unknown name throws
                    ' into the general Catch.
                    If DialogBoxCheck() = DialogResult.Cancel Then Exit Select
                    ColumnStat(CType([Enum].Parse(GetType(RangeStat), Key.Substring(13)), RangeStat))
                Case "mnuStatRowSum", "mnuStatRowMean", "mnuStatRowMax", "mnuStatRowMin", "mnuStatRowStdDev"
                    If DialogBoxCheck() = DialogResult.Cancel Then Exit Select
                    ' "mnuStatRow" is 10 characters long, so "mnuStatRowMean" parses as
                    ' RangeStat.Mean.
                    RowStat(CType([Enum].Parse(GetType(RangeStat), Key.Substring(10)), RangeStat))

                ' ---- Data (the key after "mnuDataColumn"/"mnuDataRow" is a DataEffects name)
                Case "mnuDataSort"
                    ' True makes ShowCommandDialog run DialogBoxCheck before the form is built. A
                    ' Cancel there means the dialog is never created.
                    ShowCommandDialog(True, Function() New frmSort)
                Case "mnuDataColumnMove", "mnuDataColumnCopy", "mnuDataColumnClear", "mnuDataColumnDelete", "mnuDataColumnTranspose", "mnuDataColumnStack", "mnuDataColumnUnstack"
                    ' The effect is parsed before the lambda, from "mnuDataColumn" (13
                    ' characters), so "mnuDataColumnStack" yields DataEffects.Stack. The closure
                    ' then captures a fixed value.
                    Dim effect As DataEffects = CType([Enum].Parse(GetType(DataEffects), Key.Substring(13)), DataEffects)
                    ShowCommandDialog(True, Function() New frmColumnMoveCopy With {.fromBook = Book, .fromSheetView = Sv, .Effect = effect})
                Case "mnuDataRowMove", "mnuDataRowCopy", "mnuDataRowClear", "mnuDataRowDelete", "mnuDataRowTranspose"
                    ' The row variant strips the 10-character prefix "mnuDataRow", so
                    ' "mnuDataRowTranspose" yields DataEffects.Transpose.
                    Dim effect As DataEffects = CType([Enum].Parse(GetType(DataEffects), Key.Substring(10)), DataEffects)
                    ShowCommandDialog(True, Function() New frmRowMoveCopy With {.fromBook = Book, .fromSheetView = Sv, .Effect = effect})
                Case "mnuDataSheetMove"
                    ShowCommandDialog(False, Function() New frmSheetMove)
                Case "mnuDataSheetMerge"
                    ShowCommandDialog(False, Function() New frmSheetMerge With {.ActiveBook = Book})
                Case "mnuDataSheetSplit"
                    ' The initializer runs inside the lambda, so Sv.ActiveColumn is read only
                    ' after DialogBoxCheck has passed.
                    ShowCommandDialog(True, Function() New frmSheetSplit With {.fromBook = Book, .fromSheetView = Sv, .fromColumn = Sv.ActiveColumn})
                Case "mnuDataSheetSubset"
                    ShowCommandDialog(True, Function() New frmSheetSubset With {.fromBook = Book, .fromSheetView = Sv})
                Case "mnuDataSheetTranspose"
                    ShowCommandDialog(True, Function() New frmSheetTranspose With {.fromBook = Book, .fromSheetView = Sv})
                Case "mnuDataRank"
                    ShowCommandDialog(True, Function() New frmSheetRank With {.fromBook = Book})
                Case "mnuDataRecode"
                    ShowCommandDialog(True, Function() New frmRecode)
                Case "mnuDataChangeDataType"
                    ShowCommandDialog(False, Function() New frmDataType With {.CurrentBook = Book, .CurrentSheetView = Sv})
                Case "mnuDataFormula"
                    ShowCommandDialog(False, Function() New frmFormula With {.Book = Book, .SheetView = Sv})

                ' ---- Statistics
                Case "mnuStatSummaryDesc" : ShowCommandDialog(True, Function() New frmSummaryDesc)
                Case "mnuStatSummaryFreq" : ShowCommandDialog(True, Function() New frmSummaryFreq)
                Case "mnuStatSummaryMean" : ShowCommandDialog(True, Function() New frmSummaryMean)
                Case "mnuStatSummaryCrossTabulation" : ShowCommandDialog(True, Function() New frmSummaryCrossTabulation)
                Case "mnuStatTTestOne" : ShowCommandDialog(True, Function() New frmParamTTestOne)
                Case "mnuStatTTestTwo" : ShowCommandDialog(True, Function() New frmParamTTestTwo)
                Case "mnuStatTTestPaired" : ShowCommandDialog(True, Function() New frmParamTTestPaired)
                Case "mnuStatANOVAOneWay" : ShowCommandDialog(True, Function() New frmANOVAOneWay)
                Case "mnuStatNonParamChi2GOF" : ShowCommandDialog(True, Function() New frmNonParamChi2GOF)
                Case "mnuStatNonParamSign" : ShowCommandDialog(True, Function() New frmNonParamSign)
                Case "mnuStatNonParamWOne" : ShowCommandDialog(True, Function() New frmNonParamWOne)
                Case "mnuStatNonParamWPair" : ShowCommandDialog(True, Function() New frmNonParamWPair)
                Case "mnuStatNonParamMW" : ShowCommandDialog(True, Function() New frmNonParamMW)
                Case "mnuStatNonParamKW" : ShowCommandDialog(True, Function() New frmNonParamKW)
                Case "mnuStatNonParamKSOne" : ShowCommandDialog(True, Function() New frmNonParamKSOne)
                Case "mnuStatNonParamKSInd" : ShowCommandDialog(True, Function() New frmNonParamKSInd)
                Case "mnuStatNonParamRhoS" : ShowCommandDialog(True, Function() New frmNonParamRhoS)
                Case "mnuStatNonParamRhoK" : ShowCommandDialog(True, Function() New frmNonParamRhoK)
                Case "mnuStatContingencyPearson" : ShowCommandDialog(True, Function() New frmContingencyPearson)
                Case "mnuStatContingencyLikelihoodRatio" : ShowCommandDialog(True, Function() New frmContingencyLikelihoodRatio)
                Case "mnuStatContingencyMcNemar" : ShowCommandDialog(True, Function() New frmContingencyMcNemar)
                Case "mnuStatContingencyBowker" : ShowCommandDialog(True, Function() New frmContingencyBowker)
                Case "mnuStatRegressionCorrelation" : ShowCommandDialog(True, Function() New frmRegressionBivariateCoor)
                Case "mnuStatRegressionLinear" : ShowCommandDialog(True, Function() New frmRegressionLinear)
                Case "mnuStatRegressionCurve" : ShowCommandDialog(True, Function() New frmRegressionCurve)
                Case "mnuStatMultivariatePCA" : ShowCommandDialog(True, Function() New frmMultivariatePCA)
                Case "mnuStatMultivariateSCA" : ShowCommandDialog(True, Function() New frmMultivariateSCA)
                Case "mnuStatMultivariateMCA" : ShowCommandDialog(True, Function() New frmMultivariateMCA)
                Case "mnuStatMultivariateCR" : ShowCommandDialog(True, Function() New frmMultivariateCR)
                Case "mnuStatDistribution" : ShowCommandDialog(False, Function() New frmDistribution)

                ' ---- Chart: the wizard's preview becomes a new chart document
                Case "mnuChartWizard"
                    ' The wizard makes the same data check as ShowCommandDialog, but is handled
                    ' here because its result is a chart document, not a ChartList or Report
                    ' field.
                    If DialogBoxCheck() = DialogResult.Cancel Then Exit Select
                    Cursor.Current = Cursors.WaitCursor
                    Dim fWizard As New frmChartWizard
                    Try
                        ' The wizard's chart is serialized to a string and opened as a new chart
                        ' document. Finally disposes the wizard even if NewChart throws.
                        If fWizard.ShowDialog() = DialogResult.OK Then VST.fMainForm.NewChart(fWizard.chtChart.SaveChartToString, True)
                    Finally
                        fWizard.Dispose()
                    End Try
            End Select
        Catch ex As GaldaNex.Library.Email.EmailException
            ' As in frmReport: error 32001 is neither shown nor recorded.
            If ex.ErrorID <> 32001 Then
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                VST.SetMessage(ex)
            End If
        Catch ex As Exception
            ' Any other exception is only recorded through VST.SetMessage, without a message box.
            VST.SetMessage(ex)
        Finally
            ' The wait cursor set by many cases is reset on every path, including Exit Select and
            ' exceptions.
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Caller protocol of a sheet or statistics dialog: DialogBoxCheck when the
    ''' command needs data (Cancel stops it), the dialog made by Create (fields set there), modal;
    ''' on OK each form of its ChartList is shown and its Report shown and activated.
    ''' </summary>
    Private Function ShowCommandDialog(ByVal NeedData As Boolean, ByVal Create As Func(Of Form)) As DialogResult
        ' The data check comes before Create, so a dialog's constructor and initializers never run
        ' when the user cancels.
        If NeedData AndAlso DialogBoxCheck() = DialogResult.Cancel Then Return DialogResult.Cancel
        Cursor.Current = Cursors.WaitCursor
        ' Create runs now, so values captured in its With initializer, such as the active column,
        ' are read at this moment.
        Dim dlg As Form = Create()
        Dim result As DialogResult
        Try
            ' The dialog is modal. The code after it runs only once the dialog has closed, and
            ' only for OK.
            result = dlg.ShowDialog()
            If result = DialogResult.OK Then
                ' Type.GetField with only a name finds a public field. Dialogs with no ChartList
                ' field, or with one left as Nothing, show no charts.
                Dim field As Reflection.FieldInfo = dlg.GetType.GetField("ChartList")
                If field IsNot Nothing AndAlso field.GetValue(dlg) IsNot Nothing Then
                    ' The field's value is cast to a ListBox, and each item is shown as a modeless
                    ' form. The charts stay open after the dialog is disposed.
                    For Each chart As Form In CType(field.GetValue(dlg), ListBox).Items
                        chart.Show()
                    Next
                End If
                field = dlg.GetType.GetField("Report")
                ' TryCast yields Nothing when the Report field holds something other than a
                ' frmReport, so only a live report window is shown and brought to the front.
                Dim rpt As frmReport = If(field Is Nothing, Nothing, TryCast(field.GetValue(dlg), frmReport))
                If rpt IsNot Nothing AndAlso Not rpt.IsDisposed Then
                    rpt.Show()
                    rpt.Activate()
                End If
            End If
        Finally
            ' Finally disposes the dialog on every path. If ShowDialog throws, the exception still
            ' propagates to the caller after disposal.
            dlg.Dispose()
        End Try
        Return result
    End Function

    ''' <summary>
    ''' The style object the selection stands for (as UpdateFont reads it): the sheet's default
    ''' style, rows, columns or a cell block; with no selection the active cell is selected first.
    ''' </summary>
    Private Function SelectionTarget(ByVal Sv As FP.SheetView) As Object
        ' A side effect: with no selection, the active cell becomes a 1 by 1 selection that stays
        ' after the call returns.
        If Sv.GetSelection(0) Is Nothing Then Sv.AddSelection(Sv.ActiveRowIndex, Sv.ActiveColumnIndex, 1, 1)
        With Sv.GetSelection(0)
            ' Row and Column both -1 means the whole sheet, which is styled through its default
            ' style.
            If .Row = -1 And .Column = -1 Then Return Sv.DefaultStyle
            If .Column = -1 Then Return Sv.Rows(.Row, .Row + .RowCount - 1)
            ' Whole columns map to a column range with inclusive ends. For example, a selection at
            ' column 3 with two columns gives Columns(3, 4).
            If .Row = -1 Then Return Sv.Columns(.Column, .Column + .ColumnCount - 1)
            ' Cells takes inclusive corner indexes. A 3 by 2 block at row 2, column 1 gives
            ' Cells(2, 1, 4, 2).
            Return Sv.Cells(.Row, .Column, .Row + .RowCount - 1, .Column + .ColumnCount - 1)
        End With
    End Function

    ''' <summary>
    ''' First selection as explicit bounds (whole rows/columns become the sheet's extent); with no
    ''' selection, the active cell.
    ''' </summary>
    Private Sub SelectionBounds(ByVal Sv As FP.SheetView, ByRef Row As Integer, ByRef Column As Integer, ByRef RowCount As Integer, ByRef ColumnCount As Integer)
        Dim sel As FP.Model.CellRange = Sv.GetSelection(0)
        If sel Is Nothing Then
            ' Unlike SelectionTarget, no selection is added here. The active cell's bounds are
            ' simply returned.
            Row = Sv.ActiveRowIndex : Column = Sv.ActiveColumnIndex : RowCount = 1 : ColumnCount = 1
        Else
            ' A -1 row means whole columns, so they span the sheet from row 0. For example, column
            ' 4 of a 500-row sheet gives Row 0, RowCount 500, Column 4 and ColumnCount 1.
            Row = If(sel.Row = -1, 0, sel.Row) : RowCount = If(sel.RowCount = -1, Sv.RowCount, sel.RowCount)
            Column = If(sel.Column = -1, 0, sel.Column) : ColumnCount = If(sel.ColumnCount = -1, Sv.ColumnCount, sel.ColumnCount)
        End If
    End Sub

    ''' <summary>
    ''' A whole-sheet selection clears every cell's data. Formatting is kept by the True passed to
    ''' ClearRange.
    ''' </summary>
    Private Sub EraseSelection(ByVal Book As frmBook, ByVal Sv As FP.SheetView)
        Dim r, c, rc, cc As Integer
        SelectionBounds(Sv, r, c, rc, cc)
        Sv.ClearRange(r, c, rc, cc, True)
        DataChanged(Book, Sv)
    End Sub

    ''' <summary>
    ''' Marks the sheet changed and refreshes the row count, the formula bar and name box, and the
    ''' session's right pane.
    ''' </summary>
    Private Sub DataChanged(ByVal Book As frmBook, ByVal Sv As FP.SheetView)
        ' The change flag is set for the book and this sheet before the views that depend on it
        ' are refreshed.
        Book.SetChange(True, Book, Sv)
        VST.fMainForm.UpdateSheetRowCount(Book, Sv)
        Book.UpdateTextFormula(Sv, False)
        Book.UpdateRightPaneChange()
    End Sub

    ''' <summary>
    ''' Adds an empty sheet at Index (default name "sheet.name" + number, made unique), with the
    ''' margins of DefaultSetting, its session tree node, and makes it active.
    ''' </summary>
    Private Function InsertSheet(ByVal Book As frmBook, ByVal Index As Integer, Optional ByVal SheetName As String = "") As FP.SheetView
        Dim NewSheet As New FP.SheetView
        ' The new sheet's Tag carries a fresh Summary object.
        NewSheet.Tag = New Summary(True)
        If SheetName = "" Then
            ' The default name is the "sheet.name" resource text followed by the new sheet count.
            ' With 3 sheets, that is the resource text and "4". A name passed in by the caller is
            ' used unchecked.
            SheetName = VST.mainres.GetString("sheet.name") & (Book.vspBook.Sheets.Count + 1).ToString
            ' The suffix is added only when that default name is already taken in this book.
            If STAT.SheetNameDuplicated(Book, SheetName) Then SheetName &= STAT.SheetGetFreeSuffixe(Book.vspBook)
        End If
        NewSheet.SheetName = SheetName
        ' The sheet prints to the printer named in m_PrinterSettings.
        NewSheet.PrintInfo.Printer = m_PrinterSettings.PrinterName
        With NewSheet.PrintInfo.Margin
            ' The margins are fixed literal values set here, not taken from m_PageSettings.
            .Bottom = 100
            .Left = 125
            .Right = 125
            .Top = 100
        End With
        ' Any index outside the sheet list, including one equal to the count, appends the sheet.
        ' Index is then set to its real position for the tree node; with 3 sheets, an Index of 7
        ' becomes 3.
        If Index < 0 OrElse Index >= Book.vspBook.Sheets.Count Then
            Index = Book.vspBook.Sheets.Count
            Book.vspBook.Sheets.Add(NewSheet)
        Else
            Book.vspBook.Sheets.Insert(Index, NewSheet)
        End If
        Book.vspBook.ActiveSheet = NewSheet
        STAT.InsertSheetTreeNode(NewSheet, Book, Index, False)
        Dim BookNode As Infragistics.Win.UltraWinTree.UltraTreeNode = STAT.GetBookNodeFrom(Book)
        ' The session right pane is refreshed only while this book's node is the selected one.
        If BookNode IsNot Nothing AndAlso BookNode.Selected Then STAT.UpdateRightPane(BookNode)
        Book.SetChange(True, Book, NewSheet)
        Return NewSheet
    End Function

    ''' <summary>
    ''' Reads the selected cells aloud, one stream per row (formatted text, or values with
    ''' optSpeechUnformattedData); mVoice_Sentence/EndStream drive the progress bar.
    ''' </summary>
    Private Sub SpeakSelection(ByVal Sv As FP.SheetView)
        Dim r, c, rc, cc As Integer
        SelectionBounds(Sv, r, c, rc, cc)
        ' The count is cut back to the used area. A whole column over data ending at row 19 reads
        ' 20 rows. A selection that starts below the data gives zero or less, so nothing is
        ' spoken.
        rc = Math.Min(rc, Sv.GetLastNonEmptyRow(FP.NonEmptyItemFlag.Data) + 1 - r)
        cc = Math.Min(cc, Sv.GetLastNonEmptyColumn(FP.NonEmptyItemFlag.Data) + 1 - c)
        InitializeVoice(True)
        mVoice.Volume = VST.optVoiceVolume
        ' VoiceCount counts the streams queued below and starts again from zero for each read.
        VoiceCount = 0
        For i As Integer = r To r + rc - 1
            Dim line As New System.Text.StringBuilder
            For j As Integer = c To c + cc - 1
                Dim txt As String = If(VST.optSpeechUnformattedData, Convert.ToString(Sv.GetValue(i, j)), Sv.GetText(i, j))
                ' Empty cells are skipped and each text is followed by ", ". Cells "a", "" and "b"
                ' on one row are spoken as "a, b, ".
                If txt <> "" Then line.Append(txt).Append(", ")
            Next
            If line.Length > 0 Then
                VoiceCount += 1
                ' The asynchronous flag queues each row and returns at once, so the streams are
                ' spoken one after another after this method returns.
                mVoice.Speak(line.ToString, SpeechLib.SpeechVoiceSpeakFlags.SVSFlagsAsync)
            End If
        Next
        ' When no row had any text, the voice is set up again with False instead of being left
        ' waiting.
        If VoiceCount = 0 Then InitializeVoice(False)
    End Sub

    ''' <summary>
    ''' ColumnStat/RowStat: the statistic over the numeric cells of each selected column (row),
    ''' written to the Messages pane, one line each ("-" when there is no value).
    ''' </summary>
    Private Function RangeStatMessage(ByVal Stat As RangeStat, ByVal ByColumn As Boolean) As Boolean
        ' The statistic always works on this form's active sheet, not on a session target.
        Dim Sv As FP.SheetView = vspBook.ActiveSheet
        Dim r, c, rc, cc As Integer
        SelectionBounds(Sv, r, c, rc, cc)
        Dim lastRow As Integer = Sv.GetLastNonEmptyRow(FP.NonEmptyItemFlag.Data)
        Dim lastColumn As Integer = Sv.GetLastNonEmptyColumn(FP.NonEmptyItemFlag.Data)
        Dim first As Integer = If(ByColumn, c, r)
        ' The selection is cut back to the used columns or rows. If it starts past them, the loop
        ' is skipped, nothing is appended and the method beeps.
        Dim last As Integer = If(ByColumn, Math.Min(c + cc - 1, lastColumn), Math.Min(r + rc - 1, lastRow))
        Dim text As New System.Text.StringBuilder
        For i As Integer = first To last
            Dim values As New List(Of Double)
            ' Each selected column is scanned over every used row, from row 0 to the last used
            ' row, not only over the selected rows. Rows are treated the same way over the used
            ' columns.
            For j As Integer = 0 To If(ByColumn, lastRow, lastColumn)
                Dim v As Object = If(ByColumn, Sv.GetValue(j, i), Sv.GetValue(i, j))
                ' Booleans are excluded because VB's IsNumeric accepts them and CDbl would turn
                ' True into -1. Numeric strings pass and are converted.
                If v IsNot Nothing AndAlso Not TypeOf v Is Boolean AndAlso IsNumeric(v) Then values.Add(CDbl(v))
            Next
            Dim result As Double = Double.NaN
            If values.Count > 0 Then
                Select Case Stat
                    Case RangeStat.Sum : result = values.Sum()
                    Case RangeStat.Mean : result = values.Average()
                    Case RangeStat.Max : result = values.Max()
                    Case RangeStat.Min : result = values.Min()
                    Case RangeStat.StdDev
                        Dim mean As Double = values.Average()
                        ' This is the sample standard deviation with n - 1. For 2, 4 and 6, the
                        ' mean is 4, the squared deviations sum to 8, 8 / 2 = 4 and the root is 2.
                        ' A single value keeps NaN.
                        If values.Count > 1 Then result = Math.Sqrt(values.Sum(Function(x) (x - mean) ^ 2) / (values.Count - 1))
                End Select
            End If
            ' Each line reads label, colon, statistic name and value, for example "Height: Mean =
            ' 1.72", using the column or row label.
            text.Append(If(ByColumn, Sv.Columns(i).Label, Sv.Rows(i).Label)).Append(": ").Append(Stat.ToString).Append(" = ")
            ' NaN, from no numeric cells or a one-value standard deviation, prints as "-". Other
            ' results use Double.ToString in the current culture.
            text.Append(If(Double.IsNaN(result), "-", result.ToString)).Append(vbCrLf)
        Next
        If text.Length = 0 Then Beep() : Return False
        ' TrimEnd removes the last line break, and the lines go to the Messages pane through
        ' VST.SetMessage.
        VST.SetMessage(text.ToString.TrimEnd)
        Return True
    End Function

End Class
