' Handles the main window's session views: a tree of books and sheets (treSession) and a list of
' objects (lvwSession), covering clicks, context menus, renames, column sorting, drag and drop and
' help. Double clicks are dispatched to tlbManager_ToolClick with a tool chosen by the type of the
' session object held in m_SessionTag. Drags carry a Sheet, a Variable or the tree's
' SelectedNodesCollection. The DragOver handlers pick the copy or move effect and the target, and
' the DragDrop handlers then act through STAT.ColumnMoveCopy or STAT.SheetMoveCopy. After a sheet
' copy or move, the affected tree nodes get their tags, text and keys rebuilt from the book's
' sheets at their new index, so the tree keeps the book's sheet order. Renames in either view are
' refused when blank or duplicated; otherwise the sheet or column is renamed and its book is
' marked as changed.
#Region " Imports "
Option Strict On
Option Explicit On
Imports System.Runtime.InteropServices
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Shared
#End Region

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Variable Session Inner class "

    ''' <summary>
    ''' Sort kinds the list comparer can apply to one column; a clicked column's header is mapped to
    ''' one of these by GetTypeCompareFrom.
    ''' </summary>
    Private Enum TypeCompare
        StringSort = 0
        IntegerSort = 1
        DateSort = 2
    End Enum

    ' Implements the manual sorting of items by columns.
    Private Class ListViewItemComparer
        Implements IComparer
        ''' <summary>
        ''' Index of the sub-item compared; 0 is the item's own text.
        ''' </summary>
        Private col As Integer
        ''' <summary>
        ''' Left at its default, StringSort, when the parameterless constructor is used.
        ''' </summary>
        Private m_type As TypeCompare

        ''' <summary>
        ''' Sorts by the first column as strings, because m_type keeps its zero default.
        ''' </summary>
        Public Sub New()
            col = 0
        End Sub

        Public Sub New(ByVal column As Integer, ByVal type As TypeCompare)
            col = column
            m_type = type
            ' Tells the main form whether the sort is on a sub-item column: false for column 0 and
            ' true for any later column.
            VST.fMainForm.SubItemSorting = (col > 0)
        End Sub

        ''' <summary>
        ''' Compares the two items' texts in the chosen column and returns a negative, zero or
        ''' positive value, so the list sorts ascending; each column click builds a new comparer, so
        ''' a repeated click sorts the same way again.
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim returnVal As Integer

            ' Specify case-specific comparison.
            Select Case m_type
                Case TypeCompare.IntegerSort
                    ' Val reads the leading number of each text and the sign of the difference
                    ' gives -1, 0 or 1. For example, "10" against "9" gives Sign(1) = 1, so 9
                    ' sorts first, where a string compare would put "10" first.
                    returnVal = CInt(Math.Sign(Val(CType(x, ListViewItem).SubItems(col).Text) - Val(CType(y, ListViewItem).SubItems(col).Text)))
                Case TypeCompare.DateSort
                    Try
                        ' CDate throws when either text is not a date, and the catch then orders
                        ' that pair as plain strings instead.
                        returnVal = [Date].Compare(CDate(CType(x, ListViewItem).SubItems(col).Text), CDate(CType(y, ListViewItem).SubItems(col).Text))
                    Catch ex As Exception
                        returnVal = [String].Compare(CType(x, ListViewItem).SubItems(col).Text, CType(y, ListViewItem).SubItems(col).Text)
                    End Try
                Case Else
                    returnVal = [String].Compare(CType(x, ListViewItem).SubItems(col).Text, CType(y, ListViewItem).SubItems(col).Text)
            End Select
            Return returnVal
        End Function

    End Class
#End Region

#Region " Form field "
#End Region

#Region " Member variables "

    ' A click on the selected item of the session list renames it once no second click has made a
    ' double click (Mono's list renames at the first press, and the second press reached the box).
    Private WithEvents m_ListEditWait As New System.Windows.Forms.Timer With {.Interval = SystemInformation.DoubleClickTime}
    ''' <summary>
    ''' Item pressed by a single left click while already selected, kept as a rename candidate until
    ''' the wait timer fires; Nothing when the press should not lead to a rename.
    ''' </summary>
    Private m_ListEditItem As ListViewItem

    ' UltraControls

    ' UltraExplorer TreeView Bar

#End Region

#Region " SESSION Object Event Handlers "
    ' On Session CONTEXT MENU 
    Private Sub lvwSession_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvwSession.MouseMove
        ' A left-button move starts a drag of the current session object; DoDragDrop returns only
        ' once the drag has ended, and the list's mouse state is reset after that.
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            If Not m_SessionTag Is Nothing Then
                lvwSession.DoDragDrop(m_SessionTag, DragDropEffects.All)
                STAT.ResetListMouse(lvwSession)
            End If
        End If
    End Sub

    Private Sub lvwSession_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvwSession.MouseDown
        ' Under Mono a press on the list doesn't always give it the focus back from a document (the
        ' focus gives the list its tools), and the list starts an edit on any press of a selected
        ' item: a right press opens its menu, a left press waits out a double click (m_ListEditWait),
        ' and the release gives the edit back.
        lvwSession.Focus()
        ' Turning LabelEdit off before the right press reaches the list stops an edit from
        ' starting; MouseUp turns it back on.
        If e.Button = MouseButtons.Right Then lvwSession.LabelEdit = False
        ' A second press within the double-click time stops the pending rename, so a double click
        ' opens the object instead of editing its name.
        m_ListEditWait.Stop()
        m_ListEditItem = lvwSession.GetItemAt(e.X, e.Y)
        ' Only a single left press on an item that is already selected keeps m_ListEditItem; every
        ' other press clears it, so MouseUp starts no timer.
        If e.Button = MouseButtons.Left AndAlso e.Clicks = 1 AndAlso m_ListEditItem IsNot Nothing AndAlso m_ListEditItem.Selected Then lvwSession.LabelEdit = False Else m_ListEditItem = Nothing
        ' The double click is routed by the type of m_SessionTag. Form is tested first, so any
        ' form-typed object opens its document format tool even if a later test would also match.
        ' A sheet is activated, a variable opens its column properties, and any other object only
        ' beeps.
        If e.Clicks = 2 Then
            Dim arg As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs
            If TypeOf m_SessionTag Is Form Then
                arg = New Infragistics.Win.UltraWinToolbars.ToolClickEventArgs(tlbManager.Tools("mnuFormatDocumentSession"), Nothing)
            ElseIf TypeOf m_SessionTag Is Sheet Then
                arg = New Infragistics.Win.UltraWinToolbars.ToolClickEventArgs(tlbManager.Tools("mnuWindowsActivateSession"), Nothing)
            ElseIf TypeOf m_SessionTag Is Variable Then
                arg = New Infragistics.Win.UltraWinToolbars.ToolClickEventArgs(tlbManager.Tools("mnuFormatColumnPropertySession"), Nothing)
            Else
                Beep()
                Exit Sub
            End If

            ' The handler is called directly with a null sender, as if the chosen menu tool had
            ' been clicked.
            tlbManager_ToolClick(Nothing, arg)
            ' When a dialog opened here took the button's release, the list's mouse state is reset
            ' once the list has taken this press (Mono's list takes it after this handler).
            If MouseButtons = MouseButtons.None Then BeginInvoke(New MethodInvoker(Sub() STAT.ResetListMouse(lvwSession)))
        End If
    End Sub

    ''' <summary>
    ''' Release after any press: label editing is turned back on, and the rename wait starts only
    ''' when MouseDown kept a candidate item.
    ''' </summary>
    Private Sub lvwSession_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvwSession.MouseUp
        lvwSession.LabelEdit = True
        If m_ListEditItem IsNot Nothing Then m_ListEditWait.Start()
        ' A right release picks the context menu. With no selection the list's pane menu is used;
        ' otherwise m_SessionTag is updated from the first selected item and the menu follows its
        ' type. Both chart form types share the graph menu, and any other type leaves the menu as
        ' it was.
        If e.Button = MouseButtons.Right Then
            If lvwSession.SelectedItems.Count = 0 Then
                tlbManager.SetContextMenuUltra(lvwSession, "mnuContextSessionRightPane")
            Else
                m_SessionTag = lvwSession.SelectedItems(0).Tag
                If TypeOf m_SessionTag Is Variable Then
                    tlbManager.SetContextMenuUltra(lvwSession, "mnuContextSessionVariable")
                ElseIf TypeOf m_SessionTag Is Sheet Then
                    tlbManager.SetContextMenuUltra(lvwSession, "mnuContextSessionSheet")
                ElseIf TypeOf m_SessionTag Is frmBook Then
                    tlbManager.SetContextMenuUltra(lvwSession, "mnuContextSessionBook")
                ElseIf TypeOf m_SessionTag Is frmChart Then
                    tlbManager.SetContextMenuUltra(lvwSession, "mnuContextSessionGraph")
                ElseIf TypeOf m_SessionTag Is frmChart3D Then
                    tlbManager.SetContextMenuUltra(lvwSession, "mnuContextSessionGraph")
                ElseIf TypeOf m_SessionTag Is frmReport Then
                    tlbManager.SetContextMenuUltra(lvwSession, "mnuContextSessionReport")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fires one double-click interval after the release. It is stopped at once so it runs only
    ''' once, and it begins editing only if the item is still in this list and still selected.
    ''' </summary>
    Private Sub m_ListEditWait_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_ListEditWait.Tick
        m_ListEditWait.Stop()
        If m_ListEditItem.ListView Is lvwSession AndAlso m_ListEditItem.Selected Then m_ListEditItem.BeginEdit()
    End Sub

    Private Sub treSession_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles treSession.DoubleClick
        ' Double clicks are ignored while m_Loading is set.
        If m_Loading Then Exit Sub

        Dim node As Infragistics.Win.UltraWinTree.UltraTreeNode

        node = treSession.ActiveNode
        ' Only leaf nodes are opened; a node with children keeps its default double-click
        ' behaviour.
        If node Is Nothing OrElse node.HasNodes Then Exit Sub

        ' Only sheet nodes do anything: they are activated through the same tool the list's double
        ' click uses.
        If Not CType(node, SubObjectBase).Tag Is Nothing AndAlso TypeOf CType(node, SubObjectBase).Tag Is Sheet Then
            ' If Sheet
            Dim var As New Infragistics.Win.UltraWinToolbars.ToolClickEventArgs(tlbManager.Tools("mnuWindowsActivateSession"), Nothing)
            tlbManager_ToolClick(Nothing, var)
        End If
    End Sub

    ' ON GOT FOCUS
    Private Sub lvwSession_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwSession.GotFocus
        ' The list's view and arrange tools are shown, and session delete is enabled, only while
        ' the list has focus; LostFocus reverses each of these settings, so the two handlers must
        ' name the same tools.
        With tlbManager
            .Tools("mnuViewObjectLargeIcon").SharedProps.Visible = True
            .Tools("mnuViewObjectsSmallIcon").SharedProps.Visible = True
            .Tools("mnuViewObjectListIcon").SharedProps.Visible = True
            .Tools("mnuViewObjectListDetail").SharedProps.Visible = True
            .Tools("mnuViewArrangeIcon").SharedProps.Visible = True
            .Tools("mnuEditDeleteSession").SharedProps.Enabled = True
        End With
    End Sub

    ' ON LOST FOCUS
    Private Sub lvwSession_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwSession.LostFocus
        With tlbManager

            .Tools("mnuViewObjectLargeIcon").SharedProps.Visible = False
            .Tools("mnuViewObjectsSmallIcon").SharedProps.Visible = False
            .Tools("mnuViewObjectListIcon").SharedProps.Visible = False
            .Tools("mnuViewObjectListDetail").SharedProps.Visible = False
            .Tools("mnuViewArrangeIcon").SharedProps.Visible = False
            .Tools("mnuEditDeleteSession").SharedProps.Enabled = False

        End With
    End Sub

    ''' <summary>
    ''' Each click replaces the sorter with one for the clicked column and its header's sort kind,
    ''' then re-sorts the items.
    ''' </summary>
    Private Sub lvwSession_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lvwSession.ColumnClick

        ' Get the header of the clicked column.
        Dim headerType As System.Windows.Forms.ColumnHeader
        headerType = Me.lvwSession.Columns(e.Column)

        ' Use the ListViewItemComparer object, specifying column and type of sorting.
        lvwSession.ListViewItemSorter = New ListViewItemComparer(e.Column, GetTypeCompareFrom(headerType))

        ' Perform the sort with these new sort options.
        lvwSession.Sort()

    End Sub

#End Region

#Region " Session TREE DRAG AND DROP"
    ''' <summary>
    ''' The whole selection collection is dragged, so DragOver and DragDrop see it as
    ''' SelectedNodesCollection data and read its first node.
    ''' </summary>
    Private Sub treSession_SelectionDragStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles treSession.SelectionDragStart
        ' Added to fix DragStart incorrectly initiated 
        treSession.DoDragDrop(treSession.SelectedNodes, DragDropEffects.All)
    End Sub


    ''' <summary>
    ''' Handles drops on the tree. A dropped Variable is appended as a new column of the selected
    ''' sheet node. Anything else is treated as a sheet dropped relative to the highlighted node,
    ''' after which the tree nodes are fixed up to match the book.
    ''' </summary>
    Private Sub treSession_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles treSession.DragDrop
        Try
            Dim newNode, OldNode As UltraTreeNode
            If e.Data.GetDataPresent(GetType(Variable)) Then ' Variable DragAndDrop
                ' Variable drops use the tree's first selected node as the target; DragOver
                ' selects the hovered node while a variable is dragged, so this is the node under
                ' the pointer.
                If treSession.SelectedNodes.Count = 0 Then Beep() : Exit Sub
                newNode = treSession.SelectedNodes(0)
                If Not TypeOf (CType(newNode, SubObjectBase).Tag) Is Sheet Then Beep() : Exit Sub
                Dim sht As Sheet = CType(CType(newNode, SubObjectBase).Tag, Sheet)

                Dim oldVar As Variable = CType(e.Data.GetData(GetType(Variable)), Variable)
                ' The new column goes just after the last non-empty one. For example, a last
                ' non-empty column 4 gives newCol 5; if the sheet's column count is 5, the owner's
                ' count is raised to 6 so that column 5 exists before it is wrapped in a Variable.
                Dim newCol As Integer = sht.owner.GetLastNonEmptyColumn + 1
                If newCol = sht.ColumnCount Then sht.owner.ColumnCount = newCol + 1
                Dim newVar As Variable = New Variable(sht.owner.Columns(newCol), sht)

                ' e.Effect is the copy or move chosen in DragOver from the Ctrl key.
                STAT.ColumnMoveCopy(oldVar, newVar, e.Effect, True) ' Do the copy/move now
                STAT.UpdateRightPane(treSession.SelectedNodes(0)) ' Update the right Pane

            Else ' Sheet Drag and Drop
                ' The target node is the one the drop highlight filter marked during DragOver, not
                ' the node under the drop point.
                Dim NewParentNode As UltraTreeNode = treSession_DropHightLight_DrawFilter.DropHightLightNode
                If e.Data.GetDataPresent(GetType(SelectedNodesCollection)) Then
                    ' For a drag out of the tree the source is its first selected node. In that
                    ' case the source sheet below is whatever m_SessionTag already holds; a Sheet
                    ' dragged from the list sets m_SessionTag here.
                    OldNode = CType(e.Data.GetData(GetType(SelectedNodesCollection)), SelectedNodesCollection)(0)
                Else
                    OldNode = GetNodeFromSheet(CType(e.Data.GetData(GetType(Sheet)), Sheet))
                    m_SessionTag = CType(CType(OldNode, SubObjectBase).Tag, Sheet)
                End If
                Dim shtOld As Sheet = CType(m_SessionTag, Sheet)
                Dim sht As Sheet = CType(CType(NewParentNode, SubObjectBase).Tag, Sheet)
                Dim fbk As frmBook = CType(sht, Sheet).Parent
                ' If the book-level copy or move is refused, the tree is left untouched; Finally
                ' still clears the highlight and status text.
                If Not STAT.SheetMoveCopy(shtOld, CType(CType(NewParentNode, SubObjectBase).Tag, Sheet), e.Effect, treSession_DropHightLight_DrawFilter.DropLinePosition, False) Then Exit Sub

                ' The tree change follows where the drop line was. Copies insert a clone and moves
                ' reposition the dragged node. In each case the node's tag is rebuilt from the
                ' book's sheet at the node's new index, so node index must equal sheet index.
                Select Case treSession_DropHightLight_DrawFilter.DropLinePosition
                    Case DropLinePositionEnum.OnNode
                        If e.Effect = DragDropEffects.Copy Then
                            newNode = CType(OldNode.Clone, UltraTreeNode)
                            ' The clone's key is cleared before it is inserted and rebuilt
                            ' afterwards from the parent key and sheet name.
                            newNode.Key = ""
                            ' For example, with the target at index 2, the clone goes in at 2 and
                            ' the target shifts to 3; the target is then removed, so the clone
                            ' stays at index 2 and matches sheet 2.
                            NewParentNode.Parent.Nodes.Insert(NewParentNode.Index, newNode)
                            CType(newNode, SubObjectBase).Tag = New Sheet(fbk.vspBook.Sheets(newNode.Index), fbk)
                            newNode.Text = fbk.vspBook.Sheets(newNode.Index).SheetName
                            newNode.Key = NewParentNode.Parent.Key & newNode.Text
                            ' The target sheet was replaced, so its node goes too.
                            NewParentNode.Remove()
                        Else
                            newNode = OldNode
                            newNode.Reposition(NewParentNode, NodePosition.Next)
                            ' On a move onto a node, the moved node goes after the target and the
                            ' target node is taken out of the tree before the moved node's index is
                            ' matched to the book's sheets.
                            NewParentNode.Remove()
                            CType(newNode, SubObjectBase).Tag = New Sheet(fbk.vspBook.Sheets(newNode.Index), fbk)
                            newNode.Text = CType(CType(newNode, SubObjectBase).Tag, Sheet).owner.SheetName
                            newNode.Key = newNode.Parent.Key & newNode.Text
                        End If

                    Case DropLinePositionEnum.BelowNode
                        If e.Effect = DragDropEffects.Copy Then
                            newNode = CType(OldNode.Clone, UltraTreeNode)
                            newNode.Key = ""
                            ' Below the target means index + 1, so the target keeps its own index
                            ' and sheet.
                            NewParentNode.Parent.Nodes.Insert(NewParentNode.Index + 1, newNode)
                            CType(newNode, SubObjectBase).Tag = New Sheet(fbk.vspBook.Sheets(newNode.Index), fbk)
                            newNode.Text = fbk.vspBook.Sheets(newNode.Index).SheetName
                            newNode.Key = NewParentNode.Parent.Key & newNode.Text
                        Else
                            newNode = OldNode
                            newNode.Reposition(NewParentNode, NodePosition.Next)
                            CType(newNode, SubObjectBase).Tag = New Sheet(fbk.vspBook.Sheets(newNode.Index), fbk)
                            ' NewParentNode is pointed at the moved node only so the next line
                            ' builds the key from that node's parent.
                            NewParentNode = newNode : newNode.Text = CType(CType(newNode, SubObjectBase).Tag, Sheet).owner.SheetName
                            newNode.Key = NewParentNode.Parent.Key & newNode.Text
                        End If

                    Case DropLinePositionEnum.AboveNode
                        If e.Effect = DragDropEffects.Copy Then
                            newNode = CType(OldNode.Clone, UltraTreeNode)
                            newNode.Key = ""
                            NewParentNode.Parent.Nodes.Insert(NewParentNode.Index, newNode)
                            CType(newNode, SubObjectBase).Tag = New Sheet(fbk.vspBook.Sheets(newNode.Index), fbk)
                            newNode.Text = fbk.vspBook.Sheets(newNode.Index).SheetName
                            newNode.Key = NewParentNode.Parent.Key & newNode.Text
                        Else
                            newNode = OldNode
                            ' Above the target means Previous, the mirror of the BelowNode move.
                            newNode.Reposition(NewParentNode, NodePosition.Previous)
                            CType(newNode, SubObjectBase).Tag = New Sheet(fbk.vspBook.Sheets(newNode.Index), fbk)
                            newNode.Text = CType(CType(newNode, SubObjectBase).Tag, Sheet).owner.SheetName
                            newNode.Key = NewParentNode.Parent.Key & newNode.Text
                        End If

                End Select

                ' Selecting the new or moved node makes it the tree's current node.
                newNode.Selected = True
            End If

        Catch ex As Exception
            SetMessage(ex)
        Finally
            ' Runs on success, refusal and error alike, so neither the drop line nor the copy/move
            ' hint outlives the drop.
            treSession_DropHightLight_DrawFilter.ClearDropHighlight()
            stbMain.Panels("cbtStatusMsg").Text = ""
        End Try
    End Sub

    ''' <summary>
    ''' Sets the effect for each pointer position over the tree. Only Sheet, Variable or
    ''' tree-selection data over a node whose tag is a Sheet is accepted, with Ctrl choosing copy
    ''' and otherwise move; the status bar names the chosen effect.
    ''' </summary>
    Private Sub treSession_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles treSession.DragOver
        With treSession
            Dim p As Point = .PointToClient(New Point(e.X, e.Y))
            Dim i As UltraTreeNode = .GetNodeFromPoint(p) ' Returns the node at the current mouse position.

            ' Over empty space nothing can be dropped, and any earlier highlight and hint are
            ' cleared.
            If i Is Nothing Then
                e.Effect = DragDropEffects.None
                stbMain.Panels("cbtStatusMsg").Text = ""
                treSession_DropHightLight_DrawFilter.ClearDropHighlight()
                Exit Sub
            End If

            If e.Data.GetDataPresent(GetType(Sheet)) OrElse e.Data.GetDataPresent(GetType(Variable)) OrElse e.Data.GetDataPresent(GetType(SelectedNodesCollection)) Then
                If TypeOf CType(i, SubObjectBase).Tag Is Sheet Then
                    If e.Data.GetDataPresent(GetType(SelectedNodesCollection)) Then
                        ' A drag of tree nodes is accepted only when the first dragged node is
                        ' itself a sheet.
                        If TypeOf CType(CType(e.Data.GetData(GetType(SelectedNodesCollection)), SelectedNodesCollection)(0), SubObjectBase).Tag Is Sheet Then
                            If (ModifierKeys And Keys.Control) = Keys.Control Then
                                e.Effect = DragDropEffects.Copy
                                stbMain.Panels("cbtStatusMsg").Text = mainres.GetString("drag.copy")
                            Else
                                e.Effect = DragDropEffects.Move
                                stbMain.Panels("cbtStatusMsg").Text = mainres.GetString("drag.move")
                            End If
                        Else
                            e.Effect = DragDropEffects.None
                            stbMain.Panels("cbtStatusMsg").Text = ""
                        End If
                    Else
                        If (ModifierKeys And Keys.Control) = Keys.Control Then
                            e.Effect = DragDropEffects.Copy
                            stbMain.Panels("cbtStatusMsg").Text = mainres.GetString("drag.copy")
                        Else
                            e.Effect = DragDropEffects.Move
                            stbMain.Panels("cbtStatusMsg").Text = mainres.GetString("drag.move")
                        End If
                    End If
                Else
                    e.Effect = DragDropEffects.None
                    stbMain.Panels("cbtStatusMsg").Text = ""
                End If

                ' Sheet and node drags get the drop line that DragDrop later reads. Variable drags
                ' instead select the hovered node, which is what DragDrop uses as the target
                ' sheet.
                If e.Data.GetDataPresent(GetType(Sheet)) OrElse e.Data.GetDataPresent(GetType(SelectedNodesCollection)) Then 'Perform visual feedback; Drop line and/or auto expansion/scrolling
                    treSession_DropHightLight_DrawFilter.SetDropHighlightNode(i, p)
                Else
                    i.Selected = True ' Show the other objects are selected
                End If
            Else
                e.Effect = DragDropEffects.None
                treSession_DropHightLight_DrawFilter.ClearDropHighlight()
                stbMain.Panels("cbtStatusMsg").Text = ""
            End If
        End With
    End Sub

    ''' <summary>
    ''' Sets the effect over the list; layout is suspended while the hovered item is selected and
    ''' resumed in Finally even when an exception occurs.
    ''' </summary>
    Private Sub lvwSession_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvwSession.DragOver

        Try
            lvwSession.SuspendLayout()
            With lvwSession
                Dim p As Point = .PointToClient(New Point(e.X, e.Y))
                Dim i As ListViewItem = .GetItemAt(p.X, p.Y) ' Returns the node at the current mouse position.

                If i Is Nothing Then
                    e.Effect = DragDropEffects.None
                    Exit Sub
                End If

                ' And binds tighter than Or, so this reads as (sheet over a variable) or (variable
                ' over a sheet): drops between different kinds are refused.
                If e.Data.GetDataPresent(GetType(Sheet)) And TypeOf (i.Tag) Is Variable Or _
                    e.Data.GetDataPresent(GetType(Variable)) And TypeOf (i.Tag) Is Sheet Then
                    e.Effect = DragDropEffects.None
                ElseIf e.Data.GetDataPresent(GetType(Variable)) Or e.Data.GetDataPresent(GetType(Sheet)) Then
                    ' The hovered item is selected as visual feedback; Ctrl chooses copy,
                    ' otherwise move.
                    i.Selected = True
                    If (ModifierKeys And Keys.Control) = Keys.Control Then
                        e.Effect = DragDropEffects.Copy
                        stbMain.Panels("cbtStatusMsg").Text = mainres.GetString("drag.copy")
                    Else
                        e.Effect = DragDropEffects.Move
                        stbMain.Panels("cbtStatusMsg").Text = mainres.GetString("drag.move")
                    End If
                Else
                    e.Effect = DragDropEffects.None
                End If

            End With
        Catch ex As Exception
            SetMessage(ex)
        Finally
            lvwSession.ResumeLayout()
        End Try

    End Sub

    ''' <summary>
    ''' Drops on the list act on the item under the drop point: a variable onto a variable, or a
    ''' sheet onto a sheet, replaced as an on-node drop.
    ''' </summary>
    Private Sub lvwSession_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvwSession.DragDrop
        ' Starts False, so the right pane is refreshed in Finally only after a successful copy or
        ' move.
        Dim success As Boolean
        Try
            With lvwSession
                Dim p As Point = .PointToClient(New Point(e.X, e.Y))
                Dim i As ListViewItem = .GetItemAt(p.X, p.Y) ' Returns the node at the current mouse position.
                If e.Data.GetDataPresent(GetType(Variable)) Then
                    Dim oldVar As Variable = CType(e.Data.GetData(GetType(Variable)), Variable)
                    Dim newVar As Variable = CType(i.Tag, Variable)
                    success = STAT.ColumnMoveCopy(oldVar, newVar, e.Effect, True) ' Do the copy/move now

                ElseIf e.Data.GetDataPresent(GetType(Sheet)) Then
                    Dim oldSht As Sheet = CType(e.Data.GetData(GetType(Sheet)), Sheet)
                    Dim newSht As Sheet = CType(i.Tag, Sheet)
                    success = STAT.SheetMoveCopy(oldSht, newSht, e.Effect, DropLinePositionEnum.OnNode, False) ' Do the copy/move now
                    ' The replaced sheet leaves the tree too.
                    If success Then VST.AddSheetTreeNodes(STAT.GetBookNodeFrom(newSht.Parent))
                End If
            End With
        Catch ex As Exception
            SetMessage(ex)
        Finally
            ' The right pane is rebuilt from the tree's first selected node, not from the list
            ' item.
            If success Then STAT.UpdateRightPane(treSession.SelectedNodes(0)) ' Update the right Pane
            stbMain.Panels("cbtStatusMsg").Text = ""
        End Try
    End Sub


    ''' <summary>
    ''' Escape cancels the drag. No DragDrop follows a cancel, so the tree's highlight is cleared
    ''' here.
    ''' </summary>
    Private Sub treSession_QueryContinueDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.QueryContinueDragEventArgs) Handles treSession.QueryContinueDrag
        If e.EscapePressed Then
            e.Action = DragAction.Cancel
            treSession_DropHightLight_DrawFilter.ClearDropHighlight()
        End If
    End Sub

    Private Sub lvwSession_QueryContinueDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.QueryContinueDragEventArgs) Handles lvwSession.QueryContinueDrag
        If e.EscapePressed Then e.Action = DragAction.Cancel
    End Sub

    ''' <summary>
    ''' Tells the draw filter which drop positions a node offers as the pointer passes over it.
    ''' </summary>
    Private Sub treSession_DropHightLight_DrawFilter_QueryStateAllowedForNode(ByVal sender As Object, ByVal e As UltraTree_DropHightLight_DrawFilter_Class.QueryStateAllowedForNodeEventArgs) Handles treSession_DropHightLight_DrawFilter.QueryStateAllowedForNode
        ' Determine the drop position settings for the node and the sensitivity of the drop indicator
        If e.Node.Selected Then
            ' The selected node is the one being dragged out of the tree, so it offers only above
            ' and below, never a drop onto itself.
            e.StatesAllowed = DropLinePositionEnum.AboveNode Or DropLinePositionEnum.BelowNode '...Indicate that the node being dragged can be dropped only above or below this node...
            ' CInt rounds the fraction of the node's height; an 18-pixel node gives 9 here, and in
            ' the other branch a 20-pixel node gives 20 / 3 = 6.67, rounded to 7.
            treSession_DropHightLight_DrawFilter.EdgeSensitivity = CInt(e.Node.Bounds.Height / 2) '...Just set the hot area of the node to be only a fraction of the node for drop indication...
        Else
            ' Otherwise...
            treSession_DropHightLight_DrawFilter.EdgeSensitivity = CInt(e.Node.Bounds.Height / 3)
        End If
    End Sub

    ''' <summary>
    ''' Leaving the tree during a drag removes the drop line; re-entering sets it again on the next
    ''' DragOver.
    ''' </summary>
    Private Sub treSession_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles treSession.DragLeave
        treSession_DropHightLight_DrawFilter.ClearDropHighlight()
    End Sub

#End Region

#Region " Session Object DataChange event Handlers "
    ''' <summary>
    ''' Only variable and sheet items may be renamed; any other item beeps and its edit is cancelled
    ''' before it starts.
    ''' </summary>
    Private Sub lvwSession_BeforeLabelEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LabelEditEventArgs) Handles lvwSession.BeforeLabelEdit
        Dim i As ListViewItem = lvwSession.Items(e.Item)
        If Not TypeOf i.Tag Is Variable AndAlso Not TypeOf i.Tag Is Sheet Then
            Beep()
            e.CancelEdit = True
        Else
            i = Nothing
        End If
    End Sub

    Private Sub lvwSession_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.LabelEditEventArgs) Handles lvwSession.AfterLabelEdit
        ' A null label means the edit ended without a new text, so nothing is checked or changed.
        If e.Label Is Nothing Then Exit Sub


        Try

            Dim lvwItem As ListViewItem = lvwSession.Items(e.Item)
            ' Variables are renamed after a duplicate check of the trimmed text among their
            ' sheet's columns, and the book owning that sheet is marked as changed.
            If TypeOf lvwItem.Tag Is Variable Then
                Dim newLabel As Variable = CType(lvwItem.Tag, Variable)
                ' Check for duplication of variable name -- after that rename the variable
                If STAT.ColumnNameExist(newLabel.Parent, newLabel.ColumnIndex, e.Label.Trim) Then
                    SetMessage(mainres.GetString("variable.name.duplicate.2") & e.Label & vbCrLf & mainres.GetString("variable.name.duplicate"))
                    ' Cancelling puts back the item's old text in the list.
                    e.CancelEdit = True
                Else
                    newLabel.Column.Label = e.Label.Trim
                    newLabel.Parent.Parent.SetChange(True, newLabel.Parent)
                End If
            Else
                ' Every other item here is a sheet, since BeforeLabelEdit lets only variables and
                ' sheets be edited.
                Dim sSheet As Sheet = CType(lvwItem.Tag, Sheet)

                ' Attempting to change the sheet name
                If e.Label.Trim = "" Then
                    e.CancelEdit = True
                ElseIf STAT.SheetNameDuplicated(sSheet, e.Label.Trim) Then
                    SetMessage(mainres.GetString("sheet.name.duplicate"))
                    e.CancelEdit = True
                Else
                    ' Update the sheet name
                    sSheet.owner.SheetName = e.Label.Trim
                    sSheet.Parent.SetChange(True, sSheet)
                    ' Update treenode
                    GetNodeFromSheet(sSheet).Text = e.Label.Trim
                End If
            End If
            lvwItem = Nothing

        Catch ex As Exception
            ' Cancel Edit to prevent sheet deletion
            e.CancelEdit = True
            SetMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Saves the node's text before the edit so AfterLabelEdit can see when nothing changed; the
    ''' save comes before the sheet check, so it is made for every node.
    ''' </summary>
    Private Sub treSession_BeforeLabelEdit(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.CancelableNodeEventArgs) Handles treSession.BeforeLabelEdit
        m_NodeOldLabel = e.TreeNode.Text
        If Not TypeOf CType(e.TreeNode, SubObjectBase).Tag Is Sheet Then Beep() : e.Cancel = True : Exit Sub
    End Sub

    ''' <summary>
    ''' Checks a tree rename. A blank or duplicate name puts the sheet's current name back on the
    ''' node; text equal to the saved label changes nothing; anything else renames the sheet and
    ''' marks its book as changed.
    ''' </summary>
    Private Sub treSession_AfterLabelEdit(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.NodeEventArgs) Handles treSession.AfterLabelEdit
        With e.TreeNode

            ' Attempting to change the sheet name
            Dim sSheet As Sheet = CType(CType(e.TreeNode, SubObjectBase).Tag, Sheet)
            If .Text.Trim = "" Then
                Beep() : .Text = sSheet.owner.SheetName : Exit Sub
            ElseIf e.TreeNode.Text = m_NodeOldLabel Then
                Exit Sub
            Else
                If STAT.SheetNameDuplicated(sSheet, .Text.Trim) Then
                    SetMessage(mainres.GetString("sheet.name.duplicate"))
                    .Text = sSheet.owner.SheetName
                    Exit Sub
                Else
                    sSheet.owner.SheetName = .Text.Trim
                    sSheet.Parent.SetChange(True, sSheet)
                End If
            End If

        End With
    End Sub

#End Region

#Region " Form Event Handlers "

#Region " Draw Filter Routines "
    ''' <summary>
    ''' The draw filter raises this when its drop highlight changes, and the tree is repainted so
    ''' the line appears or disappears.
    ''' </summary>
    Private Sub treSession_DropHightLight_DrawFilter_Invalidate(ByVal sender As Object, ByVal e As System.EventArgs) Handles treSession_DropHightLight_DrawFilter.Invalidate
        treSession.Invalidate()
    End Sub
#End Region

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Marking the request handled stops it from passing up to parent controls; the main
        ' window's help topic is shown instead.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub

    ''' <summary>
    ''' The open-file dialog's help button shows the file-open topic instead of the main window's
    ''' topic.
    ''' </summary>
    Private Sub OpenFileDlg_HelpRequest(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenFileDlg.HelpRequest
        STAT.ShowHelpTopic(Me, m_HelpFileOpenTopic)
    End Sub

#End Region

End Class
