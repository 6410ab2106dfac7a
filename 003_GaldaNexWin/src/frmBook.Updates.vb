' Handles the book window's reaction to edits and navigation: binding the Enter key from the
' stored setting, checking combo-box cell entries against their item list, and flagging the window
' as modified. It also mirrors the active cell into the main form's status bar and formula bar,
' applies zoom changes, and fills the main form's property grid. All routines share the main
' form's controls through fMainForm, plus this window's ChangeMade flag and Summary timestamps.
' The zoom setter ends by calling SetChange(True), and each SetChange overload may in turn call
' UpdatePropertyPane. That refresh happens only when the property pane is active, open and showing
' a Sheet.
Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices
Imports System.Resources
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.ControlChars
Imports Microsoft.Win32
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Printing
Imports FarPoint.Win
Imports FarPoint.Win.Spread.Model
Imports Infragistics.Win.UltraWinToolbars

Imports GaldaNex.Email

Partial Public Class frmBook
    Inherits Document

    ''' <summary>
    ''' Maps the stored EditEnterAction onto the SpreadActions member of the same name and binds it
    ''' to Enter in two input maps: WhenFocused and WhenAncestorOfFocused. Enter therefore behaves
    ''' the same whether the grid or its cell editor has focus. A stored value that matches no case
    ''' leaves both maps unchanged.
    ''' </summary>
    Private Function InitializeEnterAction() As Boolean
        Dim oInputMap As InputMap 'local input map
        Dim oKey As Keystroke
        Dim enteraction As EditEnterAction

        ' The WhenFocused map is filled first, then each case swaps oInputMap for the
        ' WhenAncestorOfFocused map and repeats the same binding.
        oInputMap = vspBook.GetInputMap(InputMapMode.WhenFocused)
        oKey = New Keystroke(Keys.Enter, Keys.None)
        enteraction = Summary.GetEnterAction 'obtain current enter action

        Select Case enteraction
            Case EditEnterAction.MoveToNextColumn
                oInputMap.Put(oKey, SpreadActions.MoveToNextColumn)
                oInputMap = vspBook.GetInputMap(InputMapMode.WhenAncestorOfFocused)
                oInputMap.Put(oKey, SpreadActions.MoveToNextColumn)
            Case EditEnterAction.MoveToNextColumnFirstRow
                oInputMap.Put(oKey, SpreadActions.MoveToNextColumnFirstRow)
                oInputMap = vspBook.GetInputMap(InputMapMode.WhenAncestorOfFocused)
                oInputMap.Put(oKey, SpreadActions.MoveToNextColumnFirstRow)
            Case EditEnterAction.MoveToNextColumnWrap
                oInputMap.Put(oKey, SpreadActions.MoveToNextColumnWrap)
                oInputMap = vspBook.GetInputMap(InputMapMode.WhenAncestorOfFocused)
                oInputMap.Put(oKey, SpreadActions.MoveToNextColumnWrap)
            Case EditEnterAction.MoveToNextRow
                oInputMap.Put(oKey, SpreadActions.MoveToNextRow)
                oInputMap = vspBook.GetInputMap(InputMapMode.WhenAncestorOfFocused)
                oInputMap.Put(oKey, SpreadActions.MoveToNextRow)
            Case EditEnterAction.MoveToNextRowFirstColumn
                oInputMap.Put(oKey, SpreadActions.MoveToNextRowFirstColumn)
                oInputMap = vspBook.GetInputMap(InputMapMode.WhenAncestorOfFocused)
                oInputMap.Put(oKey, SpreadActions.MoveToNextRowFirstColumn)
            Case EditEnterAction.MoveToNextRowWrap
                oInputMap.Put(oKey, SpreadActions.MoveToNextRowWrap)
                oInputMap = vspBook.GetInputMap(InputMapMode.WhenAncestorOfFocused)
                oInputMap.Put(oKey, SpreadActions.MoveToNextRowWrap)
            Case EditEnterAction.MoveToPreviousColumn
                oInputMap.Put(oKey, SpreadActions.MoveToPreviousColumn)
                oInputMap = vspBook.GetInputMap(InputMapMode.WhenAncestorOfFocused)
                oInputMap.Put(oKey, SpreadActions.MoveToPreviousColumn)
            Case EditEnterAction.MoveToPreviousColumnWrap
                oInputMap.Put(oKey, SpreadActions.MoveToPreviousColumnWrap)
                oInputMap = vspBook.GetInputMap(InputMapMode.WhenAncestorOfFocused)
                oInputMap.Put(oKey, SpreadActions.MoveToPreviousColumnWrap)
            Case EditEnterAction.MoveToPreviousRow
                oInputMap.Put(oKey, SpreadActions.MoveToPreviousRow)
                oInputMap = vspBook.GetInputMap(InputMapMode.WhenAncestorOfFocused)
                oInputMap.Put(oKey, SpreadActions.MoveToPreviousRow)
            Case EditEnterAction.MoveToPreviousRowWrap
                oInputMap.Put(oKey, SpreadActions.MoveToPreviousRowWrap)
                oInputMap = vspBook.GetInputMap(InputMapMode.WhenAncestorOfFocused)
                oInputMap.Put(oKey, SpreadActions.MoveToPreviousRowWrap)
            Case EditEnterAction.StartEditing
                oInputMap.Put(oKey, SpreadActions.StartEditing)
                oInputMap = vspBook.GetInputMap(InputMapMode.WhenAncestorOfFocused)
                oInputMap.Put(oKey, SpreadActions.StartEditing)
            Case EditEnterAction.StopEditing
                oInputMap.Put(oKey, SpreadActions.StopEditing)
                oInputMap = vspBook.GetInputMap(InputMapMode.WhenAncestorOfFocused)
                oInputMap.Put(oKey, SpreadActions.StopEditing)
        End Select

    End Function

    Private Enum DnDAction
        vstCopy = 1
        vstMove = 2
    End Enum

    Private Enum DnDMode
        vstInsertAfter = 1
        vstInsertBefore = 2
        vstReplaceAfter = 3
        wsReplaceBefore = 4
    End Enum

    Private Enum IdenMode
        wstColIden = 0
        wstRowIden = 1
    End Enum

#Region " Statistics "

    Private Enum RangeStat
        Sum = 1
        Mean = 2
        Max = 3
        Min = 4
        StdDev = 5
    End Enum

    Private Enum TextTipMultiLine
        MultiLineSingle = 0
        MultiLineLMulti = 1
        MultiLineAuto = 2
    End Enum

#End Region

    ''' <summary>
    ''' Checks the text in the cell at Row/Column against the item list of the active column's
    ''' combo-box cell type. While m_ExitCheckLevel is False, a numeric entry is treated as an item
    ''' number and replaced with that item's text, and any other text must match an item exactly.
    ''' With m_ExitCheckLevel True, only exact text matches count. An entry that is not found is
    ''' handled by optBadModalities: 0 leaves it, 1 clears the cell, 2 adds it to the list.
    ''' </summary>
    Public Function ResolveComboBox(ByVal Column As Integer, ByVal Row As Integer, ByVal CheckNumericLevel As Boolean) As Boolean
        Try
            Dim bFound As Boolean
            Dim i As Integer
            Dim iItem As Integer
            Dim sLevel As String
            Dim oCBCT As ComboBoxCellType
            oCBCT = New ComboBoxCellType
            ' The item list always comes from the sheet's active column, whatever Column is passed
            ' in, so the checked cell and the list agree only when Column is the active column.
            oCBCT = vspBook.ActiveSheet.ActiveColumn.CellType

            ' i stays 0 unless optOptionBase is set, so typed numbers are zero-based by default
            ' and one-based with the option. Example: with the option on and items {"Low","High"},
            ' typing "2" gives iItem 1 and the cell becomes "High".
            If optOptionBase Then i = 1 'decide index base

            With vspBook.ActiveSheet 'convenience
                sLevel = .GetText(Row, Column) 'get level

                If Not m_ExitCheckLevel Then
                    If IsNumeric(sLevel) Then
                        ' CType rounds a fractional entry, so "1.6" becomes 2. A number too large
                        ' for Integer throws, and the outer Catch reports it. With one-based
                        ' numbering and two items, "3" gives iItem 2, which fails the range test
                        ' and counts as not found.
                        iItem = CType(sLevel, Integer) - i
                        bFound = False
                        If iItem < oCBCT.Items.Length AndAlso iItem >= 0 Then
                            .SetText(Row, Column, oCBCT.Items(iItem))
                            bFound = True
                        End If
                    Else
                        ' Array.IndexOf uses exact, case-sensitive equality, so "low" does not
                        ' match "Low".
                        If Array.IndexOf(oCBCT.Items, sLevel) <> -1 Then
                            bFound = True
                        End If
                    End If
                Else 'no numeric
                    If Array.IndexOf(oCBCT.Items, sLevel) <> -1 Then
                        bFound = True
                    End If
                End If

                If Not bFound Then 'if not found
                    Select Case optBadModalities
                        Case 0 'do nothing
                        Case 1 'clear column
                            ' Mode 1 blanks the rejected entry and plays the bad-level sound only
                            ' when that notification option is on.
                            .SetText(Row, Column, "")
                            If optNotificationBadLevel Then PlaySound(gsNotificationBadLevel, 1, STAT.SoundMode.PlayFileThread)
                        Case 2 'auto add
                            With oCBCT 'convenience
                                ' ReDim Preserve with the old length as the new upper bound grows
                                ' the item array by one slot and assigns it back to Items. The
                                ' next line fills that last slot with the trimmed text, although
                                ' the search above used the untrimmed text.
                                ReDim Preserve .Items(oCBCT.Items.Length)
                                .Items.SetValue(sLevel.Trim, oCBCT.Items.Length - 1)
                            End With
                            If optNotificationAutoAddLevel Then PlaySound(gsNotificationAutoAddLevel, 1, STAT.SoundMode.PlayFileThread)
                    End Select
                End If
            End With

        Catch ex As Exception
            ' Any failure, including a conversion overflow or a non-combo cell type in the cast
            ' above, is reported through SetMessage rather than raised to the caller.
            SetMessage(ex)
        End Try

    End Function

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Setting Handled stops the default help processing, so only the book's own topic is
        ' shown.
        hlpevent.Handled = True
        ShowHelpTopic(Me, m_HelpTopic)
    End Sub

    ''' <summary>
    ''' The Help buttons of the open and save dialogs show their own file topics instead of the book
    ''' topic.
    ''' </summary>
    Private Sub OpenFileDlg_HelpRequest(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenFileDlg.HelpRequest
        ShowHelpTopic(Me, m_HelpTopicFileOpen)
    End Sub

    Private Sub SaveFileDlg_HelpRequest(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveFileDlg.HelpRequest
        ShowHelpTopic(Me, m_HelpTopicFileSave)
    End Sub


    'special version for a non-existent (closed) window, need to have not empty buffer
    Public Overloads Function SetChange(ByVal Change As Boolean, _
                              ByVal Sheet As Sheet) As Boolean
        ' All SetChange overloads share one pattern, and this one works on the book that owns
        ' Sheet. ChangeMade is set on this form, while the caption and timestamps belong to that
        ' book. On a change, every "*" is removed from the caption and one is appended, so
        ' repeated calls leave a single marker. Example: "Data*" becomes "Data" and then "Data*"
        ' again. Clearing the change removes the marker.
        ChangeMade = Change
        Dim Book As frmBook = Sheet.Parent

        If Change Then
            Book.Text = Book.Text.Replace("*", "") & "*"
            Book.Summary.Modified = Date.Now
            ' The sheet-level Summary is created on first change, so later code can always cast
            ' Tag to Summary and stamp its Modified time.
            If Sheet.owner().Tag Is Nothing Then
                Sheet.owner().Tag = New Summary(True)
            End If
            DirectCast(Sheet.owner().Tag, Summary).Modified = Date.Now
            Dim oPane As Infragistics.Win.UltraWinDock.DockableControlPane
            oPane = fMainForm.dockManager.ControlPanes(fMainForm.pnlProperty)
            ' And is not short-circuiting, so all three conditions are evaluated. The grid is
            ' refreshed only when the property pane is active, not closed, and has a Sheet
            ' selected in its combo.
            If oPane.IsActive And Not oPane.Closed And TypeOf fMainForm.cboProperty.SelectedItem Is Sheet Then
                ' This overload passes its own Sheet through. The others omit it, so
                ' UpdatePropertyPane wraps this form's active sheet instead.
                UpdatePropertyPane(PropertyBookPaneIndex.SheetFormat, Sheet)
            End If
        Else
            Book.Text = Book.Text.Replace("*", "")
        End If
    End Function

    ''' <summary>
    ''' Book-level variant: it stamps only the book's Summary and creates no per-sheet Summary.
    ''' </summary>
    Public Overloads Function SetChange(ByVal Change As Boolean, ByVal Book As frmBook) As Boolean
        ChangeMade = Change

        If Change Then
            Book.Text = Book.Text.Replace("*", "") & "*"
            Book.Summary.Modified = Date.Now
            Dim oPane As Infragistics.Win.UltraWinDock.DockableControlPane
            oPane = fMainForm.dockManager.ControlPanes(fMainForm.pnlProperty)
            If oPane.IsActive And Not oPane.Closed And TypeOf fMainForm.cboProperty.SelectedItem Is Sheet Then
                UpdatePropertyPane(PropertyBookPaneIndex.SheetFormat)
            End If
        Else
            Book.Text = Book.Text.Replace("*", "")
        End If
    End Function

    ''' <summary>
    ''' The caption and timestamps go to the given Book and SheetView. The property pane refresh
    ''' still describes this form's active sheet.
    ''' </summary>
    Public Overloads Function SetChange(ByVal Change As Boolean, ByVal Book As frmBook, ByVal SheetView As SheetView) As Boolean
        ChangeMade = Change

        If Change Then
            Book.Text = Book.Text.Replace("*", "") & "*"
            Book.Summary.Modified = Date.Now
            If SheetView.Tag Is Nothing Then
                SheetView.Tag = New Summary(True)
            End If
            DirectCast(SheetView.Tag, Summary).Modified = Date.Now
            Dim oPane As Infragistics.Win.UltraWinDock.DockableControlPane
            oPane = fMainForm.dockManager.ControlPanes(fMainForm.pnlProperty)
            If oPane.IsActive And Not oPane.Closed And TypeOf fMainForm.cboProperty.SelectedItem Is Sheet Then
                UpdatePropertyPane(PropertyBookPaneIndex.SheetFormat)
            End If
        Else
            Book.Text = Book.Text.Replace("*", "")
        End If
    End Function

    ''' <summary>
    ''' Same as the book-level pattern, but it applies to this form's own caption and to the given
    ''' SheetView's Summary.
    ''' </summary>
    Public Overloads Function SetChange(ByVal Change As Boolean, ByVal SheetView As SheetView) As Boolean
        ChangeMade = Change

        If Change Then
            Me.Text = Me.Text.Replace("*", "") & "*"
            Me.Summary.Modified = Date.Now
            If SheetView.Tag Is Nothing Then
                SheetView.Tag = New Summary(True)
            End If
            DirectCast(SheetView.Tag, Summary).Modified = Date.Now
            Dim oPane As Infragistics.Win.UltraWinDock.DockableControlPane
            oPane = fMainForm.dockManager.ControlPanes(fMainForm.pnlProperty)
            If oPane.IsActive And Not oPane.Closed And TypeOf fMainForm.cboProperty.SelectedItem Is Sheet Then
                UpdatePropertyPane(PropertyBookPaneIndex.SheetFormat)
            End If
        Else
            Me.Text = Me.Text.Replace("*", "")
        End If
    End Function

    ''' <summary>
    ''' Uses this form's active sheet, which must exist when Change is True. A missing active sheet
    ''' raises an error here, and nothing in this method catches it.
    ''' </summary>
    Public Overloads Function SetChange(ByVal Change As Boolean) As Boolean

        ChangeMade = Change

        If Change Then
            Me.Text = Me.Text.Replace("*", "") & "*"
            Me.Summary.Modified = Date.Now
            If vspBook.ActiveSheet.Tag Is Nothing Then
                vspBook.ActiveSheet.Tag = New Summary(True)
            End If
            DirectCast(vspBook.ActiveSheet.Tag, Summary).Modified = Date.Now
            Dim oPane As Infragistics.Win.UltraWinDock.DockableControlPane
            oPane = fMainForm.dockManager.ControlPanes(fMainForm.pnlProperty)
            If oPane.IsActive And Not oPane.Closed And TypeOf fMainForm.cboProperty.SelectedItem Is Sheet Then
                UpdatePropertyPane(PropertyBookPaneIndex.SheetFormat)
            End If
        Else
            Me.Text = Me.Text.Replace("*", "")
        End If

    End Function

    ''' <summary>
    ''' Shows the active cell of ActiveSheet in the main form's formula bar and gives its position
    ''' in the status bar and the cell-reference caption. With FormulaBuffer set, it also keeps the
    ''' shown text in fMainForm.msFormulaBuffer.
    ''' </summary>
    Public Function UpdateTextFormula(ByVal ActiveSheet As SheetView, Optional ByVal FormulaBuffer As Boolean = False) As Boolean
        Try
            Dim column As Integer, row As Integer
            Dim formula_Renamed As String

            With ActiveSheet
                ' An index of -1 (no active row or column) leaves row or column at 0, so the first
                ' cell is reported instead.
                If .ActiveRowIndex <> -1 Then row = .ActiveRowIndex
                If .ActiveColumnIndex <> -1 Then column = .ActiveColumnIndex

                If optFormattedData Then
                    formula_Renamed = .GetText(row, column)
                Else
                    Try
                        ' For combo-box columns the raw value shown is the zero-based position of
                        ' the cell text in the item list, or -1 when the text is not listed.
                        ' Unlike ResolveComboBox, optOptionBase is not applied here.
                        If TypeOf .ActiveColumn.CellType Is FarPoint.Win.Spread.CellType.ComboBoxCellType Then
                            Dim i As Integer = Array.IndexOf(CType(.ActiveColumn.CellType, FarPoint.Win.Spread.CellType.ComboBoxCellType).Items, .GetText(row, column))
                            formula_Renamed = i.ToString
                        Else
                            ' An empty cell yields no value, so ToString throws. The empty Catch
                            ' swallows it and leaves formula_Renamed as Nothing, which then
                            ' empties the formula bar.
                            formula_Renamed = .GetValue(row, column).ToString
                        End If
                    Catch
                    End Try
                End If

                ' When optFormulaOnCell is set, a cell formula replaces the value with the formula
                ' text prefixed by "=".
                If optFormulaOnCell AndAlso .ActiveCell.Formula <> "" Then
                    formula_Renamed = "=" & .ActiveCell.Formula
                End If

                ' Indexes are zero-based, so both numbers are shown plus one. Example: row index 4
                ' and column index 2 are displayed as row 5, column 3.
                fMainForm.stbMain.Panels("cbtStatusCellPosition").Text = mainres.GetString("cellpos.row") _
                        & (row + 1).ToString & mainres.GetString("cellpos.column") & (column + 1).ToString
                ' The reference caption is built from this form's active sheet, not the
                ' ActiveSheet argument. It joins the column header text for the column index with
                ' the one-based row number, giving "C5" for the example above when headers are
                ' lettered.
                If vspBook.ActiveSheet IsNot Nothing Then fMainForm.tlbManager.Tools("cbtFormulaCellRef").SharedProps.Caption = vspBook.ActiveSheet.GetColumnAutoText(column) & (row + 1).ToString 'may cause exception, even reading it as a nothing we need still to project it on (column)
            End With

            With fMainForm
                CType(fMainForm.tlbManager.Tools("cbtFormulaBar"), Infragistics.Win.UltraWinToolbars.TextBoxTool).Text = formula_Renamed

                If FormulaBuffer Then .msFormulaBuffer = formula_Renamed
            End With

        Catch ex As Exception
            SetMessage(ex)
        End Try

    End Function

    ''' <summary>
    ''' Applies a zoom factor of 0.1 to 9.0 (10% to 900%) to the active sheet and shows it as a
    ''' percentage in the child toolbar. It returns True only when the zoom actually changed. An
    ''' unchanged factor returns False silently, and an out-of-range factor returns False after an
    ''' error message.
    ''' </summary>
    Public Function UpdateZoomText(ByVal ZoomFactor As Single) As Boolean
        Dim mainMgr As UltraToolbarsManager

        If vspBook.ActiveSheet.ZoomFactor = ZoomFactor Then
            Return False 'if the same zoom factor then don't change
        ElseIf ZoomFactor < 0.1F Or ZoomFactor > 9.0F Then
            MsgBox(mainres.GetString("zoom.overflow"), MsgBoxStyle.Critical)
            Return False 'if less than 10% or bigger than 900% then exit function
        End If

        mainMgr = tlbChildManager
        ' Toolbar events are switched off while the zoom text box is rewritten, so setting its
        ' Text does not fire the tool's own change handling and re-enter this method. They are
        ' switched back on before the book is marked as changed.
        mainMgr.EventManager.SetEnabled(EventGroups.AllEvents, False)

        'change zoom factor in spreadsheet
        vspBook.ActiveSheet.ZoomFactor = ZoomFactor

        'change zoom factor in toolbar
        CType(mainMgr.Tools("mnuViewZoomFactor"), Infragistics.Win.UltraWinToolbars.TextBoxTool).Text = FormatPercent(CType(vspBook.ActiveSheet.ZoomFactor, Object), 0, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        mainMgr.EventManager.SetEnabled(EventGroups.AllEvents, True)

        'set change made
        SetChange(True)

        Return True

    End Function

    ''' <summary>
    ''' Refresh-only overload: it rewrites the zoom text from the active sheet without validating,
    ''' suppressing events or marking a change. For example, a factor of 1.5 is shown as "150%".
    ''' </summary>
    Public Function UpdateZoomText() As Boolean
        If vspBook.ActiveSheet Is Nothing Then Return False

        CType(tlbChildManager.Tools("mnuViewZoomFactor"), Infragistics.Win.UltraWinToolbars.TextBoxTool).Text = FormatPercent(CType(vspBook.ActiveSheet.ZoomFactor, Object), 0, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
    End Function

    ''' <summary>
    ''' Updates the property grid in the property pane of galdanex
    ''' </summary>
    ''' <param name="Sheet">Sheet whose properties are displayed. If omitted the active sheet is used</param>
    Public Function UpdatePropertyPane(ByVal Index As PropertyBookPaneIndex, Optional ByVal Sheet As Sheet = Nothing) As Boolean
        ' Book is the sheet's own parent form, which may differ from this form, and the TabStrip
        ' case reads that book's grid.
        Dim Book As frmBook
        Dim SheetView As SheetView
        Dim oGridEntry As System.Windows.Forms.GridItem

        If Sheet Is Nothing Then
            If vspBook.ActiveSheet Is Nothing Then Return False
            Sheet = New Sheet(vspBook.ActiveSheet, Me)
        End If
        Book = Sheet.Parent
        SheetView = Sheet.owner

        With fMainForm
            .UpdateCBOProperty(Sheet.Parent) 'update cbo list
            .CancelCBOPropertySelectedIndexChanged = True 'to ensure that property pane update doesn't loop
            ' Index is written straight into SelectedIndex, so the PropertyBookPaneIndex values
            ' must match the order of the combo's items.
            .cboProperty.SelectedIndex = Index
            .CancelCBOPropertySelectedIndexChanged = False
            ' The grid's Tag keeps the Sheet wrapper, so handlers working from the grid can tell
            ' which sheet and book are being edited.
            .PropertyGrid.Tag = Sheet
        End With

        Select Case Index
            Case PropertyBookPaneIndex.None
                fMainForm.PropertyGrid.SelectedObject = Nothing
            ' A property wrapper is chosen by the runtime type of the active column's cell type,
            ' and the first matching TypeOf test wins. Cell types not listed leave the grid empty.
            Case PropertyBookPaneIndex.CellType
                If (TypeOf SheetView.ActiveColumn.CellType Is FarPoint.Win.Spread.CellType.ComboBoxCellType) Then
                    fMainForm.PropertyGrid.SelectedObject = New CellTypeFactor(SheetView.ActiveColumn.CellType, False)
                ElseIf (TypeOf SheetView.ActiveColumn.CellType Is FarPoint.Win.Spread.CellType.CurrencyCellType) Then
                    fMainForm.PropertyGrid.SelectedObject = New CellTypeCurrency(SheetView.ActiveColumn.CellType, False)
                ElseIf (TypeOf SheetView.ActiveColumn.CellType Is FarPoint.Win.Spread.CellType.DateTimeCellType) Then
                    fMainForm.PropertyGrid.SelectedObject = New CellTypeDateTime(SheetView.ActiveColumn.CellType, False)
                ElseIf (TypeOf SheetView.ActiveColumn.CellType Is FarPoint.Win.Spread.CellType.GeneralCellType) Then
                    fMainForm.PropertyGrid.SelectedObject = New CellTypeGeneral(SheetView.ActiveColumn.CellType, False)
                ElseIf (TypeOf SheetView.ActiveColumn.CellType Is FarPoint.Win.Spread.CellType.NumberCellType) Then
                    fMainForm.PropertyGrid.SelectedObject = New CellTypeNumber(SheetView.ActiveColumn.CellType, False)
                ElseIf (TypeOf SheetView.ActiveColumn.CellType Is FarPoint.Win.Spread.CellType.PercentCellType) Then
                    fMainForm.PropertyGrid.SelectedObject = New CellTypePercent(SheetView.ActiveColumn.CellType, False)
                ElseIf (TypeOf SheetView.ActiveColumn.CellType Is FarPoint.Win.Spread.CellType.TextCellType) Then
                    fMainForm.PropertyGrid.SelectedObject = New CellTypeText(SheetView.ActiveColumn.CellType, False)
                Else
                    fMainForm.PropertyGrid.SelectedObject = Nothing
                End If
            Case PropertyBookPaneIndex.ColumnFormat
                fMainForm.PropertyGrid.SelectedObject = New Column(SheetView.ActiveColumn)
            Case PropertyBookPaneIndex.ColumnHeader
                fMainForm.PropertyGrid.SelectedObject = New ColumnHeaderMain(SheetView)
                ' After a header object is loaded, the "Header" entry under the current category
                ' is selected and expanded so its properties open immediately. The step is skipped
                ' if no such entry exists.
                oGridEntry = GetCategoryGridEntry(fMainForm.PropertyGrid.SelectedGridItem)
                If oGridEntry.GridItems("Header") IsNot Nothing Then
                    With CType(oGridEntry.GridItems("Header"), System.Windows.Forms.GridItem)
                        .Select()
                        .Expanded = True
                    End With
                End If
            Case PropertyBookPaneIndex.RowFormat
                fMainForm.PropertyGrid.SelectedObject = New Row(SheetView.ActiveRow)
            Case PropertyBookPaneIndex.RowHeader
                fMainForm.PropertyGrid.SelectedObject = New RowHeaderMain(SheetView)
                oGridEntry = GetCategoryGridEntry(fMainForm.PropertyGrid.SelectedGridItem)
                If oGridEntry.GridItems("Header") IsNot Nothing Then
                    With CType(oGridEntry.GridItems("Header"), System.Windows.Forms.GridItem)
                        .Select()
                        .Expanded = True
                    End With
                End If
            Case PropertyBookPaneIndex.SheetFormat
                fMainForm.PropertyGrid.SelectedObject = Sheet
            Case PropertyBookPaneIndex.PrintInfo
                fMainForm.PropertyGrid.SelectedObject = SheetView.PrintInfo
            Case PropertyBookPaneIndex.TabStrip
                fMainForm.PropertyGrid.SelectedObject = Book.vspBook.TabStrip
        End Select
    End Function

End Class
