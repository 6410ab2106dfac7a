' Saves, exports, imports, prints and previews a workbook window's spreadsheet grid, and reacts to
' the grid's sheet, click, edit and sizing events. SaveDocument and SaveAsDocument, through it,
' and ExportDocument all end in the private Save function, which checks license limits, writes by
' extension (.vst, .xls, .txt) and, when update is on, renames the book in the main form's tree,
' tab and recent-file list; callers turn its VSTResult into messages. ImportDocument loads an
' Excel sheet or text file into a new SheetView tagged with a Summary, adds it to a book and
' inserts it into the session tree. The grid handlers keep the property pane, context menu, status
' counts and change flag in step with the active sheet and selection, and set the m_Advance,
' m_Exit and m_ExitCheckLevel flags.
Imports FarPoint.CalcEngine
Imports FarPoint.Win.Spread
Imports Infragistics.Win.UltraWinTree
Imports GaldaNex.VST.STAT

Partial Public Class frmBook
    Inherits Document

#Region "Member"

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses in this class can receive the voice object's
    ''' events.
    ''' </summary>
    Private WithEvents mVoice As SpeechLib.SpVoice

#End Region

#Region "Open, Save, Print etc"

    ''' <summary>
    ''' With a file name, saves in place with update on, so the tree node, caption and recent list
    ''' follow; without one, it hands over to the Save As dialog. Returns True only for
    ''' VSTResult.OK; BadExtension gets its own message, and every other result, Cancel and Abort
    ''' included, shows the general save error.
    ''' </summary>
    Public Function SaveDocument() As Boolean
        If Me.HasFileName Then
            Select Case Save(Me.FileName, True)
                Case VSTResult.OK
                    Return True
                Case VSTResult.BadExtension
                    MsgBox(mainres.GetString("save.error.ext"), MsgBoxStyle.Critical)
                Case Else
                    MsgBox(mainres.GetString("save.error"), MsgBoxStyle.Critical)
            End Select
            Return False
        Else
            Return SaveAsDocument()
        End If
    End Function

    ''' <summary>
    ''' The book to save is sender when that is a frmBook, otherwise this form. The chosen name is
    ''' stored on that book only when Save returns OK; any other result leaves the dialog and
    ''' returns False.
    ''' </summary>
    Public Function SaveAsDocument(Optional ByVal sender As Object = Nothing) As Boolean
        Dim lBook As frmBook = Me
        If TypeOf sender Is frmBook Then lBook = sender
        With Me.SaveFileDlg
            .OverwritePrompt = True
            ' The three resource strings are joined with "|" into one Filter value, so each must
            ' itself be a description|pattern pair; .vst comes first and is therefore the default
            ' filter.
            .Filter = mainres.GetString("filter.vst", System.Threading.Thread.CurrentThread.CurrentUICulture) & "|" & _
                      mainres.GetString("filter.xls", System.Threading.Thread.CurrentThread.CurrentUICulture) & "|" & _
                      mainres.GetString("filter.txt", System.Threading.Thread.CurrentThread.CurrentUICulture)
            ' When this form's file exists, the dialog starts in its folder with its base name and
            ' no extension, so the selected filter supplies the extension.
            If System.IO.File.Exists(Me.FileName) Then
                .FileName = System.IO.Path.GetDirectoryName(Me.FileName) & "\" & System.IO.Path.GetFileNameWithoutExtension(Me.FileName)
            End If
            If .ShowDialog() = DialogResult.OK Then
                ' update keeps its default True and DuplicatePrompt is True, so a .vst path that
                ' FileIsOpen reports is refused with DuplicatedName before anything is written.
                Select Case Save(.FileName, , lBook, True)
                    Case VSTResult.OK
                        lBook.FileName = .FileName
                        Return True
                    Case VSTResult.BadExtension
                        MsgBox(mainres.GetString("save.error.ext"), MsgBoxStyle.Critical)
                    Case VSTResult.DuplicatedName
                        MsgBox(mainres.GetString("save.error.duplicate"), MsgBoxStyle.Critical)
                    Case Else
                        MsgBox(mainres.GetString("save.error"), MsgBoxStyle.Critical)
                End Select
            End If
        End With
        Return False
    End Function

    ''' <summary>
    ''' Writes Book, or this form when Book is Nothing, to FileName according to its extension and
    ''' reports a VSTResult. Any extension other than .vst first asks whether to export, and No
    ''' returns Cancel. With update True the book is marked unchanged and renamed everywhere;
    ''' ExportDocument passes False so the book keeps its name and change flag.
    ''' </summary>
    Private Function Save(ByVal FileName As String, Optional ByVal update As Boolean = True, Optional ByVal Book As frmBook = Nothing, Optional ByVal DuplicatePrompt As Boolean = False) As VSTResult

        ' Asterisks are stripped before anything else, so "Book1.vst*" is written as "Book1.vst".
        FileName = FileName.Replace("*", "")

        Dim lFile As New System.IO.FileInfo(FileName)

        ' The extension is lower-cased, so "Report.VST" counts as native and gets no export
        ' prompt.
        If lFile.Extension.ToLower <> ".vst" Then
            ' "\n" in the resource text becomes a real line break, and the file name is put in
            ' front of the message.
            If MsgBox(lFile.Name & mainres.GetString("save.export").Replace("\n", vbCrLf), MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then Return VSTResult.Cancel
        End If
        ' Created before Try so the restore loop in Finally can always run; it stays empty on
        ' every path but .vst.
        Dim lNames As New ArrayList

        'get self if book nothing
        If Book Is Nothing Then Book = Me

        Try
            Cursor.Current = Cursors.WaitCursor
            SetStatusBarMsg(mainres.GetString("save.proceeding") & lFile.Name & " ....")

            'evaluate all rows in all sheets
            For Each s As SheetView In Book.vspBook.Sheets
                ' Every sheet is checked, whatever the format, and either limit alone aborts
                ' before any file is written; with MaxRowCount 1000, a sheet with 1001 non-empty
                ' rows aborts even when its columns fit.
                If s.NonEmptyRowCount > CurrentLicense.MaxRowCount Or s.NonEmptyColumnCount > CurrentLicense.MaxColumnCount Then
                    MsgBox(CurrentLicense.Limitations, MsgBoxStyle.Critical)
                    Return VSTResult.Abort
                End If
            Next

            'save based on file tape
            Select Case lFile.Extension.ToLower
                Case ".vst"
                    ' Only SaveAsDocument asks for this check; a plain save to the current name
                    ' skips it.
                    If DuplicatePrompt AndAlso FileIsOpen(FileName) Then Return VSTResult.DuplicatedName

                    'keep tag
                    ' Each Tag holds a Summary object and is swapped for its string form while the
                    ' grid writes the file. The originals are kept in lNames in sheet order. The
                    ' restore loop in Finally matches them to sheets by index, so sheets must not be
                    ' added, removed or reordered meanwhile.
                    For Each s As FarPoint.Win.Spread.SheetView In Book.vspBook.Sheets
                        lNames.Add(s.Tag)
                        ' A Tag that is not a Summary throws here, and a Nothing Tag throws on
                        ' ToString; either ends in Catch as Abort, and Finally restores the tags
                        ' already collected, this one included, since it was added first.
                        s.Tag = CType(s.Tag, Summary).ToString
                    Next

                    'doing merge
                    If Not Book.vspBook.Save(FileName, False) Then Return VSTResult.Abort

                    'call append sub for summary
                    If update Then Book.Summary.Modified = System.DateTime.Now
                    ' Runs after the grid has written the file, on the same path; a False result
                    ' turns into Abort although the grid's part is already on disk.
                    If Not Book.Summary.SaveFile(FileName) Then Return VSTResult.Abort
                ' Only the header option of the dialog is read for Excel output, so the delimiter
                ' and end-of-line groups are disabled before it is shown.
                Case ".xls"
                    Cursor.Current = Cursors.WaitCursor
                    Dim fn As New frmCustomFileOption
                    With fn
                        For Each ctr As Control In .grpColumnDelimiter.Controls
                            ctr.Enabled = False
                        Next
                        For Each ctr As Control In .grpEndOfLine.Controls
                            ctr.Enabled = False
                        Next

                        If .ShowDialog() = DialogResult.Cancel Then Return VSTResult.Cancel
                        If Not Book.vspBook.SaveExcel(FileName, .mIncludeHeaders) Then Return VSTResult.Abort
                        .Dispose()
                    End With
                Case ".txt"
                    Cursor.Current = Cursors.WaitCursor
                    Dim fn As New frmCustomFileOption
                    With fn
                        If .ShowDialog() = DialogResult.Cancel Then Return VSTResult.Cancel
                        'if vntRange was checked
                        If .mSaveRange Then
                            ' Without a selection the active cell becomes a 1x1 selection, so a
                            ' range export always has a range to write.
                            If Book.vspBook.ActiveSheet.GetSelection(0) Is Nothing Then Book.vspBook.ActiveSheet.AddSelection(Book.vspBook.ActiveSheet.ActiveRowIndex, Book.vspBook.ActiveSheet.ActiveColumnIndex, 1, 1)
                            If Not Book.vspBook.ActiveSheet.SaveTextFileRange(Book.vspBook.ActiveSheet.GetSelection(0).Row, Book.vspBook.ActiveSheet.GetSelection(0).Column, Book.vspBook.ActiveSheet.GetSelection(0).RowCount, _
                                            Book.vspBook.ActiveSheet.GetSelection(0).ColumnCount, FileName, .mUnformatted, .mIncludeHeaders, .mRowDelimiter, .mColumnDelimiter, .mCellDelimiter) Then Return VSTResult.Abort
                        Else
                            ' Text output covers only the book's active sheet; the other sheets
                            ' are not written to the file.
                            If Not Book.vspBook.ActiveSheet.SaveTextFile(FileName, .mUnformatted, .mIncludeHeaders, .mRowDelimiter, .mColumnDelimiter, .mCellDelimiter) Then Return VSTResult.Abort
                        End If
                        .Dispose()
                    End With

                Case Else
                    ' Unknown extensions reach this point only after the user has agreed to the
                    ' export prompt.
                    Return VSTResult.BadExtension
            End Select

            'updat pane with main
            If update Then
                ' Nodes in the tree are keyed by file name, and the lookups below use the book's
                ' old name, so they must run before Book.FileName is overwritten further down;
                ' moving that assignment up would make the lookup fail.
                Me.SetChange(False, Book)
                fMainForm.treData.Nodes.Item(Book.FileName).Text = lFile.Name
                fMainForm.treData.Nodes.Item(Book.FileName).Key = FileName
                ' The right pane is refreshed only while the tree is selected.
                If fMainForm.treData.Selected Then STAT.UpdateRightPane(fMainForm.treData)
                Book.Text = lFile.Name
                Book.HasFileName = True
                Book.FileName = FileName
                ' Stamped here for every format when update is on, so for .vst it replaces the
                ' value already written with the file.
                Book.Summary.Modified = System.DateTime.Now
                fMainForm.UpdateMRUList(FileName)
                ' The tooltip goes to whichever MDI tab is active; the tab is not looked up from
                ' the book.
                fMainForm.tabMDIManager.ActiveTab.ToolTip = FileName
            End If
            Return VSTResult.OK
        Catch ex As Exception
            ' Errors are reported through SetMessage and become Abort, so callers always get a
            ' result instead of an exception.
            SetMessage(ex)
            Return VSTResult.Abort
        Finally
            ' Finally also runs after every early Return inside Try, so the tags, the cursor and
            ' the status bar are restored on cancel, abort, limit failures and errors too.
            For i As Integer = 0 To lNames.Count - 1
                ' Tags go back by position, matching the order in which they were collected.
                Book.vspBook.Sheets(i).Tag = lNames(i)
            Next
            Cursor.Current = Cursors.Default
            SetStatusBarMsg("")
        End Try
    End Function

    'open excel - cancel, else no error
    Private Function ImportDocument(Optional ByVal sender As Object = Nothing) As DialogResult

        ' Adds one imported sheet to the sender book, or to this form, and returns OK, Cancel when
        ' a dialog is cancelled or the license limit is exceeded, or Abort on an exception. The
        ' Finally block resets the cursor on every path.
        Dim lBook As frmBook = Me
        If TypeOf sender Is frmBook Then lBook = sender

        Try
            With Me.OpenFileDlg
                .ShowHelp = True
                .Title = mainres.GetString("file.import")
                .ShowReadOnly = True
                .CheckFileExists = True
                .CheckPathExists = True
                .Filter = mainres.GetString("filter.xls", System.Threading.Thread.CurrentThread.CurrentUICulture) & "|" & _
                          mainres.GetString("filter.txt", System.Threading.Thread.CurrentThread.CurrentUICulture)
                ' Any result other than OK, not just Cancel, ends the import as Cancel.
                If .ShowDialog() <> DialogResult.OK Then Return Windows.Forms.DialogResult.Cancel

                Dim lFileName As String = .FileName

                'create a new sheet, you still need one summary information to count the row count
                Dim lSheetView As New SheetView
                ' Save casts every sheet's Tag to Summary, so the new sheet carries one from the
                ' start.
                lSheetView.Tag = New Summary(True)

                Cursor.Current = Cursors.WaitCursor

                'create frmCustomfileoption for page info
                Dim fn As New frmCustomFileOption

                Select Case System.IO.Path.GetExtension(lFileName).ToLower
                    Case ".xls"
                        'if excel file, the custom file option should show page tab
                        fn.mShowSheetTab = True
                        'fill sheetpage
                        Dim SheetNames As String() = FarPoint.Win.Spread.FpSpread.GetExcelSheetNames(lFileName)
                        For i As Integer = 0 To SheetNames.Length - 1
                            fn.lstSheet.Items.Add(SheetNames(i))
                        Next
                        ' The first sheet name is preselected; a workbook that yields no names
                        ' makes this assignment throw, which ends in Abort.
                        fn.lstSheet.SelectedIndex = 0
                        If fn.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Return Windows.Forms.DialogResult.Cancel
                        lSheetView.OpenExcel(lFileName, fn.mSheetName)

                        ' The Excel sheet is checked before it is added, so an oversized sheet
                        ' never enters the book.
                        If lSheetView.NonEmptyRowCount > CurrentLicense.MaxRowCount Or lSheetView.NonEmptyColumnCount > CurrentLicense.MaxColumnCount Then
                            MsgBox(CurrentLicense.Limitations, MsgBoxStyle.Critical)
                            Return DialogResult.Cancel
                        End If
                        lBook.vspBook.Sheets.Add(lSheetView)
                        lBook.vspBook.ActiveSheet = lSheetView
                    Case ".txt"
                        If fn.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Return Windows.Forms.DialogResult.Cancel
                        lBook.vspBook.Sheets.Add(lSheetView)
                        lBook.vspBook.ActiveSheet = lSheetView
                        ' The options are copied to locals so the dialog can be disposed before
                        ' the file is loaded.
                        Dim lUnForm As Boolean = fn.mUnformatted
                        Dim lDelim As FarPoint.Win.Spread.Model.IncludeHeaders = fn.mIncludeHeaders
                        Dim lRow, lColumn, lCell As String
                        lRow = fn.mRowDelimiter
                        lColumn = fn.mColumnDelimiter
                        lCell = fn.mCellDelimiter
                        fn.Dispose()


                        lSheetView.LoadTextFile(lFileName, lUnForm, lDelim, lRow, lColumn, lCell)
                        If lSheetView.NonEmptyRowCount > CurrentLicense.MaxRowCount Or lSheetView.NonEmptyColumnCount > CurrentLicense.MaxColumnCount Then
                            MsgBox(CurrentLicense.Limitations, MsgBoxStyle.Critical)
                            Return DialogResult.Cancel
                        End If
                        'reset header column width
                        If lDelim = FarPoint.Win.Spread.Model.IncludeHeaders.ColumnHeadersCustomOnly Or lDelim = FarPoint.Win.Spread.Model.IncludeHeaders.BothCustomOnly Then
                            ' With custom headers the row header column is fitted to the labels
                            ' just loaded.
                            lSheetView.RowHeader.Columns(0).Width = lSheetView.RowHeader.Columns(0).GetPreferredWidth
                        End If

                        With lSheetView
                            ' Counts are trimmed to the data: if the last data column has index 7,
                            ' ColumnCount becomes 8; a count below 2, as for a sheet with one data
                            ' column or none, is widened to 20 columns and 50 rows.
                            .ColumnCount = .GetLastNonEmptyColumn(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                            .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

                            If .ColumnCount < 2 Then .ColumnCount = 20
                            If .RowCount < 2 Then .RowCount = 50
                            ' The active cell is clamped into the trimmed area; an active column
                            ' 30 on an 8-column sheet becomes 7.
                            .ActiveColumnIndex = Math.Min(.ActiveColumnIndex, .ColumnCount - 1)
                            .ActiveRowIndex = Math.Min(.ActiveRowIndex, .RowCount - 1)
                            ' Text imports are named after the file's base name; Excel imports
                            ' keep the name given by OpenExcel. Both then pass the duplicate-name
                            ' check below.
                            .SheetName = System.IO.Path.GetFileNameWithoutExtension(lFileName)
                        End With
                End Select

                'resolve duplicate names
                If STAT.SheetNameDuplicated(New Sheet(lSheetView, lBook), lSheetView.SheetName) Then lSheetView.SheetName = lSheetView.SheetName & SheetGetFreeSuffixe(lBook.vspBook)

                ' The right pane is refreshed only when the Session pane is pinned and this book's
                ' node is selected.
                Dim ParentNode As UltraTreeNode = STAT.GetBookNodeFrom(lBook)
                'insert tree node
                STAT.InsertSheetTreeNode(lSheetView, lBook, lBook.vspBook.ActiveSheetIndex, False)
                If fMainForm.dockManager.ControlPanes("Session").Pinned Then
                    If ParentNode.Selected Then STAT.UpdateRightPane(ParentNode)
                End If
                ' The book is marked changed with the new sheet, and the status bar gets its new
                ' row count.
                lBook.SetChange(True, lBook, lSheetView)
                fMainForm.UpdateSheetRowCount(lBook)
                Return Windows.Forms.DialogResult.OK
            End With
        Catch ex As Exception
            SetMessage(ex)
            Return DialogResult.Abort
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Writes a book to Excel or text through Save with update False, so the book's name, caption,
    ''' tree node and change flag stay as they were. When sender is a Sheet, its parent book is used
    ''' and the sheet name is proposed as the file name. A Cancel from Save's own prompts returns
    ''' Cancel silently; other failures show a message and return Abort.
    ''' </summary>
    Private Function ExportDocument(Optional ByVal sender As Object = Nothing) As DialogResult

        Dim lBook As frmBook = Me
        If TypeOf sender Is Sheet Then
            lBook = DirectCast(sender, Sheet).Parent
        End If
        Try
            With Me.SaveFileDlg
                .OverwritePrompt = True
                .Filter = mainres.GetString("filter.xls", System.Threading.Thread.CurrentThread.CurrentUICulture) & "|" & _
                          mainres.GetString("filter.txt", System.Threading.Thread.CurrentThread.CurrentUICulture)
                If TypeOf sender Is Sheet Then
                    ' For text, Save writes the parent book's active sheet, which may differ from
                    ' the sheet passed as sender.
                    .FileName = DirectCast(sender, Sheet).owner.SheetName
                End If
                .Title = mainres.GetString("file.export")
                If .ShowDialog = DialogResult.OK Then
                    Select Case Save(.FileName, False, lBook)
                        Case VSTResult.OK
                            Return DialogResult.OK
                        Case VSTResult.Cancel
                            Return DialogResult.Cancel
                        Case VSTResult.BadExtension
                            MsgBox(mainres.GetString("save.error.ext"), MsgBoxStyle.Critical)
                        Case Else
                            MsgBox(mainres.GetString("save.error"), MsgBoxStyle.Critical)
                    End Select
                    Return DialogResult.Abort
                Else
                    Return DialogResult.Cancel
                End If
            End With
        Catch ex As Exception
            SetMessage(ex)
            Return DialogResult.Abort
        Finally
            ' SaveFileDlg is shared with Save As, so the export title is cleared on every path,
            ' the dialog's own default caption coming back next time.
            Me.SaveFileDlg.Title = ""
        End Try
    End Function

    ''' <summary>
    ''' The sheet and active-sheet branches set Preview to False explicitly because PreviewDocument
    ''' leaves it True on the same PrintInfo; the book branch sets neither Preview nor
    ''' ShowPrintDialog and prints with whatever each sheet's PrintInfo already holds.
    ''' </summary>
    Private Function PrintDocument(Optional ByVal sender As Object = Nothing) As Boolean
        Dim lBook As frmBook = Me
        If TypeOf sender Is Sheet Then
            With DirectCast(sender, Sheet)
                .owner.PrintInfo.Preview = False
                .owner.PrintInfo.ShowPrintDialog = True
                .Parent.vspBook.PrintSheet(.SheetIndex)
            End With
        ElseIf TypeOf sender Is frmBook Then
            DirectCast(sender, frmBook).vspBook.PrintSheet(-1)
        Else
            With Me.vspBook
                .ActiveSheet.PrintInfo.Preview = False
                .ActiveSheet.PrintInfo.ShowPrintDialog = True
                .PrintSheet(.ActiveSheetIndex)
            End With
        End If
    End Function

    ''' <summary>
    ''' Preview is switched on and left on; the printing branches of PrintDocument reset it before
    ''' printing.
    ''' </summary>
    Private Function PreviewDocument(Optional ByVal sender As Object = Nothing) As Boolean
        Dim lBook As frmBook = Me
        If TypeOf sender Is Sheet Then
            With DirectCast(sender, Sheet)
                .owner.PrintInfo.Preview = True
                .Parent.vspBook.PrintSheet(.SheetIndex)
            End With
        Else
            With vspBook
                .ActiveSheet.PrintInfo.Preview = True
                .PrintSheet(.ActiveSheetIndex)
            End With
        End If
    End Function

#End Region

#Region "vspBook Base Event"

    ''' <summary>
    ''' Runs after the switch: the zoom text and row counts follow the new sheet, the sheet-format
    ''' pane stays when the property combo is at index 5 and the pane is reset otherwise, and the
    ''' context menu is re-resolved.
    ''' </summary>
    Private Sub vspBook_ActiveSheetChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles vspBook.ActiveSheetChanged
        Me.UpdateZoomText()

        'update row/column information
        fMainForm.UpdateSheetRowCount(Me)

        If fMainForm.cboProperty.SelectedIndex = 5 Then
            Me.UpdatePropertyPane(PropertyBookPaneIndex.SheetFormat, Nothing)
        Else
            Me.UpdatePropertyPane(PropertyBookPaneIndex.None, Nothing)
        End If

        'reset contextmenu
        Me.ResolveSelection()
    End Sub

    'update formula
    Private Sub vspBook_ActiveSheetChanging(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ActiveSheetChangingEventArgs) Handles vspBook.ActiveSheetChanging
        ' Runs before the switch and works on the incoming sheet, e.ActivatedSheetIndex, not the
        ' one being left. Errors are only reported; Cancel is never set, so the switch always goes
        ' ahead.
        Try
            Me.UpdateTextFormula(vspBook.Sheets.Item(e.ActivatedSheetIndex), False)

            With vspBook.Sheets.Item(e.ActivatedSheetIndex)
                If fMainForm.cboProperty.SelectedIndex <> 5 Then Me.UpdatePropertyPane(PropertyBookPaneIndex.None, New Sheet(vspBook.Sheets.Item(e.ActivatedSheetIndex), Me))
            End With
        Catch ex As Exception
            SetMessage(ex)
        End Try
    End Sub

    'control tab and exit(enter)
    Private Sub vspBook_Advance(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.AdvanceEventArgs) Handles vspBook.Advance
        ' Records whether the grid advanced forward or backward on Tab or Enter.
        m_Advance = e.AdvanceNext
    End Sub

    'cell click determine the property to show
    Private Sub vspBook_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles vspBook.CellClick
        ' Right-click inside the current selection keeps it and reads its shape to decide which
        ' header was in effect; RowCount -1 marks whole columns, ColumnCount -1 whole rows, and
        ' both -1 the whole sheet. The flags then choose the context menu and property pane, and
        ' the grid's own handling is cancelled. A left click on the corner selects the whole
        ' sheet.
        Dim lChangeSelection As Boolean

        Dim lColumnHeaderClicked As Boolean = e.ColumnHeader
        Dim lRowHeaderClicked As Boolean = e.RowHeader
        If e.Button = Windows.Forms.MouseButtons.Right Then
            With vspBook.ActiveSheet
                'if not ctrl cell select won't change, set active cell
                If .IsSelected(e.Row, e.Column) Then
                    'not click on row or column header, if ctrl select another, the active cell will change
                    If Not .GetSelection(0) Is Nothing Then
                        ' Both counts -1: a whole-sheet selection, treated as a click on the
                        ' corner.
                        If .GetSelection(0).RowCount = -1 And .GetSelection(0).ColumnCount = -1 Then
                            lColumnHeaderClicked = True
                            lRowHeaderClicked = True
                        ' Only RowCount -1 and a plain cell click: a column selection, treated as
                        ' a column header click.
                        ElseIf .GetSelection(0).RowCount = -1 And Not .GetSelection(0).ColumnCount = -1 And Not lColumnHeaderClicked And Not lRowHeaderClicked Then
                            lColumnHeaderClicked = True
                        ElseIf Not .GetSelection(0).RowCount = -1 And .GetSelection(0).ColumnCount = -1 And Not lColumnHeaderClicked And Not lRowHeaderClicked Then
                            lRowHeaderClicked = True
                        ElseIf Not .GetSelection(0).RowCount = -1 And .GetSelection(0).ColumnCount = -1 And lColumnHeaderClicked Then
                            lRowHeaderClicked = False
                            lChangeSelection = True
                            .SetActiveCell(e.Row, e.Column)
                        ElseIf .GetSelection(0).RowCount = -1 And Not .GetSelection(0).ColumnCount = -1 And lRowHeaderClicked Then
                            lColumnHeaderClicked = False
                            lChangeSelection = True
                            .SetActiveCell(e.Row, e.Column)
                        End If
                    End If
                Else
                    ' A click outside the selection drops it and rebuilds it at the clicked cell.
                    .ClearSelection()
                    lChangeSelection = True
                    .SetActiveCell(e.Row, e.Column)
                End If
                'set selection
                If lColumnHeaderClicked And lRowHeaderClicked Then
                    If lChangeSelection Then
                        .AddSelection(-1, -1, -1, -1)
                        ResolveSelection(vspBook.ActiveSheet.DefaultStyle)
                    End If
                    Me.tlbChildManager.SetContextMenuUltra(Me.vspBook, "mnuContextSheetAll")
                    Me.UpdatePropertyPane(PropertyBookPaneIndex.SheetFormat, Nothing)
                ElseIf lColumnHeaderClicked Then
                    If lChangeSelection Then .AddSelection(-1, e.Column, -1, 1)
                    Me.tlbChildManager.SetContextMenuUltra(Me.vspBook, "mnuContextSheetColumn")
                    Me.UpdatePropertyPane(PropertyBookPaneIndex.ColumnFormat, Nothing)
                ElseIf lRowHeaderClicked Then
                    If lChangeSelection Then .AddSelection(e.Row, -1, 1, -1)
                    Me.tlbChildManager.SetContextMenuUltra(Me.vspBook, "mnuContextSheetRow")
                    Me.UpdatePropertyPane(PropertyBookPaneIndex.RowFormat, Nothing)
                Else
                    Me.tlbChildManager.SetContextMenuUltra(Me.vspBook, "mnuContextSheetCell")
                    Me.UpdatePropertyPane(PropertyBookPaneIndex.None, Nothing)
                End If
                'update cell position
                fMainForm.UpdateSheetCellPosition(Me)
            End With
            ' Stops the grid from applying its own response to the click on top of the selection
            ' set above.
            e.Cancel = True
        Else
            If lColumnHeaderClicked And lRowHeaderClicked Then
                ' m_Exit is raised only while the select-all and ResolveSelection run, and lowered
                ' straight after.
                m_Exit = True
                vspBook.ActiveSheet.AddSelection(-1, -1, -1, -1)
                ResolveSelection(vspBook.ActiveSheet.DefaultStyle)
                m_Exit = False
            End If
        End If

    End Sub

    'doubleclick display column/ row/ sheet dialog box
    Private Sub vspBook_CellDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles vspBook.CellDoubleClick
        ' The corner opens the book properties, and only OK there marks the book changed; the
        ' column and row dialogs do not mark it changed here. Double-clicks on cells are not
        ' cancelled, so the grid handles them as usual.
        If e.ColumnHeader And e.RowHeader Then
            Cursor.Current = Cursors.WaitCursor
            Dim frm As New frmBookProperty
            If frm.ShowDialog = DialogResult.OK Then SetChange(True)
            frm.Dispose()
            e.Cancel = True
        ElseIf e.ColumnHeader And Not e.RowHeader Then
            Cursor.Current = Cursors.WaitCursor
            Dim frm As New frmColumnProperty
            frm.ShowDialog()
            frm.Dispose()
            e.Cancel = True
        ElseIf Not e.ColumnHeader And e.RowHeader Then
            Cursor.Current = Cursors.WaitCursor
            Dim frm As New frmRowProperty
            frm.ShowDialog()
            frm.Dispose()
            e.Cancel = True
        End If
    End Sub

    Private Sub vspBook_Change(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ChangeEventArgs) Handles vspBook.Change
        ' A cell typed, or the grid's paste, cut or delete keys: as after the Edit commands.
        DataChanged(Me, vspBook.ActiveSheet)
    End Sub

    Private Sub vspBook_ColumnWidthChanged(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.ColumnWidthChangedEventArgs) Handles vspBook.ColumnWidthChanged
        ' Any column resize marks the active sheet changed, so the new width is asked about before
        ' closing.
        SetChange(True, vspBook.ActiveSheet)
    End Sub

    Private Sub vspBook_ComboDropDown(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles vspBook.ComboDropDown
        'reset checking level
        m_ExitCheckLevel = True
    End Sub

#End Region

End Class
