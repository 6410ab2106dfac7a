' Handles the document form's grid, form, speech and child-toolbar events, keeping the sheet,
' status bar, property pane, session tree and change flag in step with what the user does. Several
' handlers share form fields as hand-offs: DragOver computes m_toColumnIndex and the drop effect
' that DragDrop then uses, and LeaveCell records the old and new cell indices that KeyPress reads.
' EditChange raises m_EditChange for EditModeOff to consume. EnterCell sets m_Exit while it works
' so that SelectionChanged ignores the selection changes it causes. Closing publishes its cancel
' decision to the main form, and Closed then detaches the document from the status bar, list view
' and data tree.
Imports GaldaNex.RichText
Imports System.ComponentModel
Imports System.IO
Imports System.Windows.Forms
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class frmBook
    Inherits Win.Document

    'Page Setup properties

    'Text voice properties

    'Column Removeing Updating

    Private Sub vspBook_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles vspBook.DragDrop

        Dim fname() As String, i As Integer
        Dim VarSrc As Variable, VarDest As Variable

        ' A file drop opens each dropped path as its own document in the main form and skips the
        ' column move/copy logic below.
        If e.Data.GetDataPresent("FileDrop") Then
            fname = CType(e.Data.GetData("FileDrop", True), String())
            For i = 0 To (fname.Length - 1)
                fMainForm.OpenDocument(fname.GetValue(i).ToString)
            Next
            Exit Sub
        End If

        Try
            ' m_toColumnIndex comes from the last DragOver and is negative when the pointer is not
            ' over a column; the Finally block still runs on this early exit.
            If m_toColumnIndex < 0 Then Exit Sub
            If e.Data.GetDataPresent(GetType(Variable)) Then
                VarSrc = CType(e.Data.GetData(GetType(Variable)), Variable)
                ' The destination is the column under the pointer on the active sheet, wrapped
                ' together with that sheet so STAT can move or copy the dragged variable into it.
                VarDest = New Variable(vspBook.ActiveSheet.Columns(m_toColumnIndex), New Sheet(vspBook.ActiveSheet, Me))
                ' e.Effect is the Move or Copy that DragOver chose from the Ctrl key, so the same
                ' key state decides the operation.
                STAT.ColumnMoveCopy(VarSrc, VarDest, e.Effect, True)
            End If
        Catch ex As System.Exception
            SetMessage(ex)
        Finally
            ' Clears the column highlight and status text that DragOver set, whether the drop
            ' succeeded, failed or exited early.
            vspBook.ResumeLayout()
            vspBook.ActiveSheet.ClearSelection()
            fMainForm.stbMain.Panels.Item("cbtStatusMsg").Text = ""
        End Try

    End Sub

    Private Sub vspBook_DragDropBlock(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.DragDropBlockEventArgs) Handles vspBook.DragDropBlock
        Dim iCol As Integer, iShift As Integer
        Dim strSuffix As String
        Dim node As UltraTreeNode
        Dim cv As SheetView

        ' A destination row of -1 means whole columns were dragged by their headers; cell-block
        ' drags only mark the sheet as changed.
        If e.DestinationRowBegin = -1 Then
            If e.Action = DragDropEffects.Copy Then

                ' Cancelling stops the grid's own copy so the copy and relabelling below happen
                ' instead; a move is left to the grid.
                e.Cancel = True
                ' One free suffix is taken for the whole block, so every renamed copy in this drop
                ' gets the same suffix.
                strSuffix = ColumnGetFreeSuffixe(vspBook.ActiveSheet)
                cv = vspBook.ActiveSheet

                ' Copies whole columns (row -1, row count -1) from ColumnBegin to
                ' DestinationColumnBegin; the count is the destination width, e.g. destination
                ' columns 4 to 6 give 6 - 4 + 1 = 3 columns.
                cv.CopyRange(-1, e.ColumnBegin, -1, _
                    e.DestinationColumnBegin, -1, e.DestinationColumnEnd - e.DestinationColumnBegin + 1, False)

                For iCol = e.DestinationColumnBegin To e.DestinationColumnEnd
                    iShift = iCol - e.DestinationColumnBegin
                    ' A column whose label still equals the grid's automatic header text has no
                    ' variable name and is left alone.
                    If cv.Columns(iCol).Label = cv.GetColumnAutoText(iCol) Then
                        ' Do Nothing no name yet
                    Else
                        ' Reset variable name
                        cv.Columns(iCol).Label = cv.Columns(e.DestinationColumnBegin + iShift).Label & strSuffix
                    End If
                Next iCol

                cv = Nothing
            End If
            ' After a column copy or move, the right pane is rebuilt only when this sheet's tree
            ' node is the selected one.
            node = GetSheetViewNodeFrom(Me, vspBook.ActiveSheet)
            If node.Selected Then UpdateRightPane(node)
        End If

        SetChange(True, vspBook.ActiveSheet)
    End Sub

    Private Sub vspBook_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles vspBook.DragLeave
        Win.fMainForm.stbMain.Panels.Item("cbtStatusMsg").Text = ""
        vspBook.ActiveSheet.ClearSelection()
    End Sub

    Private Sub vspBook_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles vspBook.DragOver
        ' ptBook supplies a fixed 200-pixel vertical offset; the horizontal offset depends on the
        ' Session pane's width and pin state.
        Dim ptFileTree As Size = Win.fMainForm.pnlSession.Size, ptBook As New Point(200, 200)
        Dim offsetX As Integer

        If e.Data.GetDataPresent(GetType(Variable)) Then
            ' The drop point is shifted left by the Session pane width plus 100 pixels, or by 100
            ' alone when that pane is unpinned; e.g. a pinned pane 250 wide and e.X = 500, e.Y =
            ' 300 look up the cell at pixel (150, 100).
            offsetX = ptFileTree.Width + 100

            If Not Win.fMainForm.dockManager.ControlPanes("Session").Pinned Then offsetX = 100
            ' The column found here is stored for DragDrop, which uses it as the target column of
            ' the variable move or copy.
            m_toColumnIndex = vspBook.GetCellFromPixel(0, 0, e.X - offsetX, e.Y - ptBook.Y).Column

            If m_toColumnIndex < 0 Then
                e.Effect = DragDropEffects.None
                Win.fMainForm.stbMain.Panels.Item("cbtStatusMsg").Text = ""
                vspBook.ActiveSheet.ClearSelection()
            Else
                ' Holding Ctrl while dragging a variable copies it; otherwise it is moved, and the
                ' status bar says which.
                If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
                    e.Effect = DragDropEffects.Copy
                    Win.fMainForm.stbMain.Panels.Item("cbtStatusMsg").Text = mainres.GetString("drag.copy")
                Else
                    e.Effect = DragDropEffects.Move
                    Win.fMainForm.stbMain.Panels.Item("cbtStatusMsg").Text = mainres.GetString("drag.move")
                End If
                ' Highlights the whole target column (row -1, row count -1) as drag feedback;
                ' DragDrop and DragLeave clear it.
                vspBook.ActiveSheet.AddSelection(-1, m_toColumnIndex, -1, 1)
            End If
        ElseIf e.Data.GetDataPresent("FileDrop") Then
            ' File drops are accepted anywhere over the grid and always as Copy.
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub vspBook_EditChange(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles vspBook.EditChange
        ' Marks that the editor text changed, so EditModeOff knows whether a combo-box cell needs
        ' resolving.
        m_EditChange = True
    End Sub

    Private Sub vspBook_EditError(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.EditErrorEventArgs) Handles vspBook.EditError
        Select Case e.EditError
            Case FarPoint.Win.Spread.EditError.CellLocked
                MsgBox(mainres.GetString("cell.lock"), MsgBoxStyle.Information)
        End Select
    End Sub

    Private Sub vspBook_EditModeOff(ByVal sender As Object, ByVal e As System.EventArgs) Handles vspBook.EditModeOff
        With vspBook.ActiveSheet
            ' Only combo-box columns need resolving, and only when text was typed during this edit
            ' session.
            If TypeOf (.ActiveColumn.CellType) Is FarPoint.Win.Spread.CellType.ComboBoxCellType Then
                If m_EditChange Then ResolveComboBox(.ActiveColumnIndex, .ActiveRowIndex, m_ExitCheckLevel)
            End If
        End With

        ' Both flags are reset at the end of every edit so the next edit starts clean.
        m_EditChange = False
        m_ExitCheckLevel = False
    End Sub

    Private Sub vspBook_EnterCell(ByVal sender As System.Object, _
                ByVal e As FarPoint.Win.Spread.EnterCellEventArgs) Handles vspBook.EnterCell

        'This is necessary in order to avoid ressources conflix
        If m_Exit Then Exit Sub
        ' Set before any work so selection changes made below are ignored by SelectionChanged and
        ' a nested EnterCell returns at once.
        m_Exit = True

        UpdateTextFormula(vspBook.ActiveSheet, False)
        With vspBook.ActiveSheet
            ' The current bundle of code plug, generic for all cases
            If .GetSelection(0) Is Nothing Then .AddSelection(e.Row, e.Column, 1, 1)
            Dim sel As CellRange = .GetSelection(0)
            ' A -1 row or column in the range stands for a whole axis: both -1 is the whole sheet,
            ' column -1 whole rows, row -1 whole columns, otherwise the range's top-left cell.
            If sel.Column = -1 And sel.Row = -1 Then                    'Sheet Level
                ResolveSelection(.DefaultStyle)
            ElseIf sel.Column = -1 Then                                 'Row Level
                ResolveSelection(.Rows(sel.Row, sel.Row + sel.RowCount - 1))
            ElseIf sel.Row = -1 Then                                    'ColumnLevel
                ResolveSelection(.Columns(sel.Column, sel.Column + sel.ColumnCount - 1))
            Else                                                        'Cell Level
                ResolveSelection(.Cells(sel.Row, sel.Column))
            End If
        End With

        'Sets Exit to false
        m_Exit = False

    End Sub

    Private Sub vspBook_LeaveCell(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.LeaveCellEventArgs) Handles vspBook.LeaveCell
        With e
            ' Saves the cell being left and its target so KeyPress can tell, after Enter, whether
            ' the cursor wrapped back to an earlier column.
            m_ColumnIndex = .Column
            m_NewColumnIndex = .NewColumn

            m_RowIndex = .Row
            m_NewRowIndex = .NewRow
        End With
    End Sub

    Private Sub vspBook_KeyPress(ByVal sender As Object, _
                ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles vspBook.KeyPress

        If e.KeyChar = ControlChars.Cr Then
            With vspBook.ActiveSheet
                ' If the new column is not to the right of the old one, Enter started a new line,
                ' and the new-line sound plays when that option is on.
                If m_NewColumnIndex <= m_ColumnIndex Then
                    If optNotificationNewLine Then PlaySound(gsNotificationNewLine, 1, 3)
                End If

                If optNotificationNewPage Then
                    ' The page sound plays when the column being left carries a page break.
                    If .Columns(m_ColumnIndex).PageBreak Then PlaySound(gsNotificationNewPage, 1, 3)
                End If
            End With

        End If
    End Sub

    Private Sub vspBook_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles vspBook.KeyUp
        ' m_Advance asks for one extra row to be appended; it is cleared first so the work happens
        ' once per request.
        If m_Advance Then

            m_Advance = False
            ' Layout is suspended while the row count and active cell change and resumed after the
            ' grid scrolls to the new cell.
            vspBook.SuspendLayout()

            With vspBook.ActiveSheet
                ' The grid grows by one row. Down, and Enter set to move to the next row, move to
                ' the new last row in the same column. Other keys move only from the last column,
                ' wrapping to column 0 of the new row.
                .RowCount = .RowCount + 1
                ' Only Down, or Enter when the Enter action is set to move to the next row, jumps
                ' straight to the new last row; e.g. with RowCount 10 the new row is index 10.
                If e.KeyCode = Keys.Down OrElse (e.KeyCode = Keys.Enter AndAlso Summary.GetEnterAction() = EditEnterAction.MoveToNextRow) Then
                    .SetActiveCell(.RowCount - 1, .ActiveColumnIndex)
                Else
                    If .ActiveColumnIndex = .ColumnCount - 1 Then .SetActiveCell(.RowCount - 1, 0)
                End If
            End With

            ' The main form's cell-position and row-count displays are refreshed before the view
            ' is centred on the active cell.
            fMainForm.UpdateSheetCellPosition(Me)
            fMainForm.UpdateSheetRowCount(Me)
            vspBook.ShowActiveCell(VerticalPosition.Center, HorizontalPosition.Nearest)

            SetChange(True, vspBook.ActiveSheet)
            vspBook.ResumeLayout()
        End If
    End Sub


    Private Sub vspBook_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles vspBook.MouseWheel
        ' Only Ctrl+wheel counts, as a zoom gesture; the zoom text is refreshed later by tmrBook
        ' rather than inside this event.
        If (Control.ModifierKeys And Keys.Control) = Keys.Control Then
            SetChange(True, vspBook.ActiveSheet)
            tmrBook.Enabled = True
        End If
    End Sub

    Private Sub vspBook_SelectionChanged(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.SelectionChangedEventArgs) Handles vspBook.SelectionChanged
        ' Ignored while EnterCell is running, since EnterCell resolves the selection itself.
        If m_Exit Then Exit Sub

        ' The current bundle of code plug, generic for all cases
        'Sets Text Formula
        With e.Range
            ' Xor is true only for a whole-row or whole-column selection, so only those refresh
            ' the formula text here; single cells and the whole sheet do not.
            If (.Column = -1) Xor (.Row = -1) Then UpdateTextFormula(vspBook.ActiveSheet, False)
        End With

        ' Remove ComboBox from Toolbar so no change will be accepted in Selection state
        'Disable accordingly
        With tlbChildManager
            ' Turning off these two toolbar events keeps the combo boxes' values from being
            ' applied back to the sheet while the selection is being resolved.
            .EventManager.SetEnabled(ToolbarEventIds.BeforeToolDropdown, False)
            .EventManager.SetEnabled(ToolbarEventIds.AfterToolCloseup, False)
        End With

        'Change As Required 
        With e.Range
            If .Row = -1 And .Column = -1 Then
                'Sheet Selection
                ResolveSelection(vspBook.ActiveSheet.DefaultStyle)
                UpdatePropertyPane(PropertyBookPaneIndex.SheetFormat, Nothing)
            ElseIf .Row = -1 Then
                'Columns Selection
                ResolveSelection(vspBook.ActiveSheet.Columns(.Column))
                UpdatePropertyPane(PropertyBookPaneIndex.ColumnFormat, Nothing)
            ElseIf .Column = -1 Then
                'Rows Selection
                ResolveSelection(vspBook.ActiveSheet.Rows(.Row))
                UpdatePropertyPane(PropertyBookPaneIndex.RowFormat, Nothing)
            Else
                'Cells Selection
                UpdatePropertyPane(PropertyBookPaneIndex.None, Nothing)
            End If
        End With

        'enable accordingly
        With tlbChildManager
            ' Re-enabled once the pane and toolbar reflect the new selection.
            .EventManager.SetEnabled(ToolbarEventIds.BeforeToolDropdown, True)
            .EventManager.SetEnabled(ToolbarEventIds.AfterToolCloseup, True)
        End With

    End Sub

    Private Sub vspBook_SheetTabClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.SheetTabClickEventArgs) Handles vspBook.SheetTabClick
        If Control.MouseButtons = MouseButtons.Right Then
            ' Right-clicking a tab does not make it active, so it is set first, making the context
            ' menu act on the clicked sheet.
            vspBook.ActiveSheetIndex = e.SheetTabIndex ' This line necessary, otherwise active sheet stays at old index
            tlbChildManager.SetContextMenuUltra(vspBook, "mnuContextSheetTab")
        End If
    End Sub

    Private Sub vspBook_SheetTabDoubleClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.SheetTabDoubleClickEventArgs) Handles vspBook.SheetTabDoubleClick
        Dim pName As frmSheetName

        ' In-place tab editing is turned off so renaming goes through the frmSheetName dialog
        ' instead.
        vspBook.TabStrip.Editable = False

        Cursor.Current = Cursors.WaitCursor
        pName = New frmSheetName
        ' The document is flagged as changed only when the dialog closes with OK.
        If pName.ShowDialog() = Windows.Forms.DialogResult.OK Then SetChange(True)
        pName.Dispose()
    End Sub

    Private Sub vspBook_RowHeightChanged(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.RowHeightChangedEventArgs) Handles vspBook.RowHeightChanged
        SetChange(True, vspBook.ActiveSheet)
    End Sub

#Region " Form Event "
    Private Sub tmrBook_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrBook.Tick
        ' One-shot timer: it refreshes the zoom text once after a Ctrl+wheel and then stops until
        ' the next one.
        UpdateZoomText()
        tmrBook.Enabled = False
    End Sub

    Private Sub frmBook_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            vspBook.Dock = DockStyle.Fill

            ' The speech voice is only created when MySystem reports Windows XP; on other systems
            ' mVoice stays unset here.
            If MySystem.IsWindowsXP Then mVoice = New SpeechLib.SpVoice

            ' The page-setup dialog is given the form's own page settings object.
            PageSetupDlg.PageSettings = m_PageSettings
            Dim ps As System.Drawing.Printing.PageSettings = m_PageSettings
            ps = Nothing

        Catch ex As System.Exception
            SetMessage(ex)
        End Try

    End Sub

    Private Sub frmBook_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' Reset first so a stale cancel from an earlier close attempt is not reported to the
            ' main form.
            fMainForm.CancelMDIChildClosing = False

            If ChangeMade Then
                Select Case MsgBox(mainres.GetString("save.modified") + """" & Me.Text.Replace("*", "") & """ ?", _
                                MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNoCancel)
                    Case MsgBoxResult.Yes
                        ' Yes saves, and a failed save keeps the form open; No closes without
                        ' saving; Cancel keeps it open.
                        If Not SaveDocument() Then e.Cancel = True
                    Case MsgBoxResult.Cancel
                        e.Cancel = True
                End Select
            Else
                If File.Exists(FileName) Then
                    ' An existing file that is unmodified but not in .vst format prompts the user,
                    ' and answering No keeps the form open.
                    If Not Path.GetExtension(FileName).ToLower = ".vst" Then
                        'This is necessary, because the RTF may be open without being modified
                        If MsgBox(Path.GetFileName(FileName) + CStr(mainres.GetString("save.export")).Replace("\n", vbNewLine), MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then e.Cancel = True
                    End If
                End If
            End If

            m_Closing = True

        Catch ex As System.Exception
            ' Any exception keeps the form open and shows the error.
            e.Cancel = True
            SetMessage(ex)
        Finally
            ' The main form reads this to learn whether this child's close was cancelled.
            fMainForm.CancelMDIChildClosing = e.Cancel
        End Try
    End Sub


    Private Sub frmBook_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed

        'Removing caption
        fMainForm.tlbManager.Tools.Item("cbtFormulaCellRef").SharedProps.Caption = ""
        DirectCast(fMainForm.tlbManager.Tools.Item("cbtFormulaBar"), TextBoxTool).Text = ""
        ' Clears the formula-bar caption and text, then removes this document's list-view item
        ' before its tree node.
        RemoveListViewItem(Me)

        'Closing the document node by browsing until tag is reached
        Dim enum1 As Infragistics.Win.UltraWinTree.NodeEnumerator = fMainForm.treData.Nodes.GetEnumerator()
        While (enum1.MoveNext())
            Dim e1 As UltraTreeNode = enum1.Current
            ' The document's node is the one whose Tag is this form.
            If e1.Tag Is Me Then
                ' The session list view is emptied only if it is showing something under the node
                ' being removed.
                If ContainsActiveNode(e1) Then
                    'Clear the List View
                    fMainForm.lvwSession.Items.Clear()
                End If
                fMainForm.treData.Nodes.Remove(e1)
                ' The loop stops right after the removal, so the enumerator is never advanced over
                ' the changed collection.
                Exit While
            End If
        End While
    End Sub
#End Region

#Region " VOICE "

    Private Function InitializeVoice(ByVal bActivate As Boolean) As Boolean
        Dim m_StatusPanel As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim m_StatusBar As Infragistics.Win.UltraWinStatusBar.UltraStatusBar

        ' Each call discards the previous voice and starts with a new one, unchecking the Pause
        ' tool and resetting progress to 0.
        mVoice = Nothing
        mVoice = New SpeechLib.SpVoice
        DirectCast(tlbChildManager.Tools.Item("mnuToolsVoicePause"), StateButtonTool).Checked = False

        'CustomizerStatusBar
        m_StatusBar = fMainForm.stbMain
        m_StatusPanel = m_StatusBar.Panels.Item("cbtStatusProgressBar")
        m_StatusPanel.ProgressBarInfo.Value = 0
        ' The progress bar shows only when activating and the progress-bar option is checked; the
        ' message panel is shown exactly when the progress bar is hidden.
        m_StatusPanel.Visible = bActivate And DirectCast(tlbChildManager.Tools.Item("mnuToolsVoiceProgressBar"), StateButtonTool).Checked
        m_StatusBar.Panels.Item("cbtStatusMsg").Visible = Not m_StatusBar.Panels.Item("cbtStatusProgressBar").Visible

    End Function

    Private Sub mVoice_Sentence(ByVal StreamNumber As Integer, ByVal StreamPosition As Object, ByVal CharacterPosition As Integer, ByVal Length As Integer) Handles mVoice.Sentence
        Dim M_StatusPanel As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel

        Try
            M_StatusPanel = fMainForm.stbMain.Panels.Item("cbtStatusProgressBar")
            ' Progress is the stream number as a percentage of VoiceCount; e.g. stream 3 of 4
            ' gives CInt(75) = 75. Errors here are swallowed.
            M_StatusPanel.ProgressBarInfo.Value = CInt(100 * StreamNumber / VoiceCount)
        Catch ex As System.Exception
        End Try
    End Sub


    Private Sub mVoice_EndStream(ByVal StreamNumber As Integer, ByVal StreamPosition As Object) Handles mVoice.EndStream
        ' When the last stream (StreamNumber = VoiceCount) ends, the status bar returns to the
        ' message panel.
        If StreamNumber = VoiceCount Then InitializeVoice(False)
    End Sub

#End Region 'Speaking Events

#Region " Child ToolBar Events "

    Private Sub tlbChildManager_AfterToolActivate(ByVal sender As Object, ByVal e As ToolEventArgs) Handles tlbChildManager.AfterToolActivate
        ' Shows the activated tool's description in the status bar; deactivation clears it.
        fMainForm.stbMain.Panels.Item("cbtStatusMsg").Text = e.Tool.SharedProps.CustomizerDescription
    End Sub

    Private Sub tlbChildManager_AfterToolDeactivate(ByVal sender As Object, ByVal e As ToolEventArgs) Handles tlbChildManager.AfterToolDeactivate
        fMainForm.stbMain.Panels.Item("cbtStatusMsg").Text = ""
    End Sub

    Private Sub tlbChildManager_BeforeToolDropdown(ByVal sender As Object, ByVal e As BeforeToolDropdownEventArgs) Handles tlbChildManager.BeforeToolDropdown
        With e
            Dim icb As ComboBoxTool, ci As Integer
            Select Case .Tool.Key
                Case "mnuInsert"
                    'Correcting Page Break Insert menu
                    With vspBook.ActiveSheet
                        Dim sr As FarPoint.Win.Spread.Model.CellRange = .GetSelection(0)
                        If sr Is Nothing Then Exit Sub
                        ' The caption is reset to the insert wording first, so a stale remove
                        ' caption from an earlier dropdown does not stick.
                        tlbChildManager.Tools.Item("mnuInsertPageBreak").SharedProps.Caption = "Page &Break"

                        ' A whole-column selection (RowCount -1) on a column with a page break, or
                        ' a whole-row selection (ColumnCount -1) on a row with one, offers removal
                        ' instead of insertion.
                        If ((sr.RowCount = -1 AndAlso .ActiveColumn.PageBreak) Or _
                            (sr.ColumnCount = -1 AndAlso .ActiveRow.PageBreak)) Then _
                            tlbChildManager.Tools.Item("mnuInsertPageBreak").SharedProps.Caption = mainres.GetString("sheet.remove.pagebreak")

                    End With
                Case "mnuFormat", "mnuFormatColumn", "mnuFormatRow"
                    If (.Tool.Key = "mnuFormat") Then
                        'Update the lock Tool in Format Menu according to the ActiveCell's locked state 
                        DirectCast(tlbChildManager.Tools.Item("mnuFormatLock"), StateButtonTool).Checked = vspBook.ActiveSheet.ActiveCell.Locked Or vspBook.ActiveSheet.ActiveColumn.Locked Or vspBook.ActiveSheet.ActiveRow.Locked
                    ElseIf (.Tool.Key = "mnuFormatColumn") Then
                        DirectCast(tlbChildManager.Tools.Item("mnuFormatColumnLock"), StateButtonTool).Checked = vspBook.ActiveSheet.ActiveColumn.Locked
                    ElseIf (.Tool.Key = "mnuFormatRow") Then
                        DirectCast(tlbChildManager.Tools.Item("mnuFormatRowLock"), StateButtonTool).Checked = vspBook.ActiveSheet.ActiveRow.Locked
                    End If

                Case "mnuEdit", "mnuContextSheetColumn", "mnuContextSheetRow"
                    With vspBook.ActiveSheet
                        ' Without a selection the handler returns before any later menu logic
                        ' runs.
                        If (.GetSelection(0) Is Nothing) Then Exit Sub
                    End With

                Case "mnuContextSheetCell"
                    With vspBook.ActiveSheet
                        If (.GetSelections().Length = 0 OrElse .GetSelections()(0) Is Nothing) Then Exit Sub
                        With .GetSelections()(0)
                            ' Both pin items are hidden, then one is shown only for a single row
                            ' spanning several columns or a single column spanning several rows.
                            tlbChildManager.Tools.Item("mnuEditPinBlockToColumnHeader").SharedProps.Visible = False
                            tlbChildManager.Tools.Item("mnuEditPinBlockToRowHeader").SharedProps.Visible = False

                            If (Not .ColumnCount = -1) And (.ColumnCount > 1) And (.RowCount = 1) Then tlbChildManager.Tools.Item("mnuEditPinBlockToColumnHeader").SharedProps.Visible = True
                            If (.ColumnCount = 1) And (Not .RowCount = -1) And (.RowCount > 1) Then tlbChildManager.Tools.Item("mnuEditPinBlockToRowHeader").SharedProps.Visible = True
                        End With
                    End With

                Case "mnuViewZoomFactor"
                    'BUG Spread Propagates Address of InnerText
                    icb = CType(.Tool, ComboBoxTool)
                    ' With no selected item, the typed text is looked up in the value list and
                    ' selected if it matches an entry.
                    If icb.SelectedIndex = -1 Then
                        ci = icb.ValueList.FindString(icb.Text)
                        If Not ci = -1 Then icb.SelectedIndex = ci
                    End If
            End Select
        End With

    End Sub

    Private Sub tlbChildManager_AfterToolCloseup(ByVal sender As Object, ByVal e As ToolDropdownEventArgs) Handles tlbChildManager.AfterToolCloseup
        Try
            fMainForm.stbMain.Panels.Item("cbtStatusMsg").Text = ""
            With e
                Select Case .Tool.Key
                    Case "mnuContextSheetCell"
                        tlbChildManager.Tools.Item("mnuEditPinBlockToColumnHeader").SharedProps.Visible = False
                        tlbChildManager.Tools.Item("mnuEditPinBlockToRowHeader").SharedProps.Visible = False

                    Case "mnuFormatFontName"
                        ' An empty font name or size leaves the font untouched; Val reads the
                        ' leading number, e.g. "12.5" gives 12.5.
                        If Not DirectCast(CType(.Tool, FontListTool), TextBoxTool).Text = "" Then
                            UpdateFont(DirectCast(CType(.Tool, FontListTool), TextBoxTool).Text)
                            SetChange(True, vspBook.ActiveSheet)
                        End If

                    Case "mnuFormatFontSize"
                        If Not DirectCast(CType(.Tool, ComboBoxTool), TextBoxTool).Text = "" Then
                            UpdateFont(CSng(Val(DirectCast(CType(.Tool, ComboBoxTool), TextBoxTool).Text)))
                            SetChange(True, vspBook.ActiveSheet)
                        End If

                    Case "mnuViewZoomFactor"
                        ' The zoom text is a percentage, e.g. "150" gives 1.5; the document is
                        ' flagged as changed only when UpdateZoomText returns True.
                        If UpdateZoomText(CSng(Val(DirectCast(CType(.Tool, ComboBoxTool), TextBoxTool).Text)) / 100) Then SetChange(True, vspBook.ActiveSheet)

                End Select
            End With
            ' Returns keyboard focus to the grid after any dropdown closes.
            vspBook.Focus()
        Catch ex As System.Exception
            SetMessage(ex)
        End Try
    End Sub
#End Region 'Toobar Events

End Class 'FarPointBook
