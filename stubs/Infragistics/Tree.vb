' Stands in for Infragistics.Win.UltraWinTree (Infragistics NetAdvantage tree): UltraTree drawn by a
' Windows Forms TreeView, nodes by key with tags, label editing, selection, drag and drop.
Imports System.ComponentModel
Imports Infragistics.Win

Namespace Infragistics.Win.UltraWinTree

    Public Enum NodePosition
        Previous = 1
        [Next] = 2
    End Enum

    ''' <summary>Per-node (or tree-wide) settings.</summary>
    Public Class Override
        Public ReadOnly Property NodeAppearance As New Appearance
        Public ReadOnly Property ExpandedNodeAppearance As New Appearance
        Public Property LabelEdit As DefaultableBoolean
        Friend Sub CopyTo(o As Override)
            o.LabelEdit = LabelEdit
            o.NodeAppearance.Image = NodeAppearance.Image
            o.NodeAppearance.ForeColor = NodeAppearance.ForeColor
            o.NodeAppearance.BackColor = NodeAppearance.BackColor
            o.ExpandedNodeAppearance.Image = ExpandedNodeAppearance.Image
        End Sub
    End Class

    Public Class NodeEventArgs
        Inherits EventArgs
        Public ReadOnly Property TreeNode As UltraTreeNode
        Public Sub New(node As UltraTreeNode)
            TreeNode = node
        End Sub
    End Class
    Public Class CancelableNodeEventArgs
        Inherits CancelEventArgs
        Public ReadOnly Property TreeNode As UltraTreeNode
        Public Sub New(node As UltraTreeNode)
            TreeNode = node
        End Sub
    End Class
    Public Class SelectEventArgs
        Inherits EventArgs
        Public ReadOnly Property NewSelections As SelectedNodesCollection
        Public Sub New(sel As SelectedNodesCollection)
            NewSelections = sel
        End Sub
    End Class

    ''' <summary>Walks the nodes of one collection.</summary>
    Public Class NodeEnumerator
        Implements IEnumerator
        Private ReadOnly m_Nodes As List(Of UltraTreeNode)
        Private m_Index As Integer = -1
        Friend Sub New(nodes As List(Of UltraTreeNode))
            m_Nodes = nodes
        End Sub
        Public ReadOnly Property Current As UltraTreeNode
            Get
                Return m_Nodes(m_Index)
            End Get
        End Property
        Private ReadOnly Property Current1 As Object Implements IEnumerator.Current
            Get
                Return Current
            End Get
        End Property
        Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
            m_Index += 1
            Return m_Index < m_Nodes.Count
        End Function
        Public Sub Reset() Implements IEnumerator.Reset
            m_Index = -1
        End Sub
    End Class

    ''' <summary>The child nodes of a node or the root nodes of a tree.</summary>
    Public Class TreeNodesCollection
        Implements IEnumerable
        Private ReadOnly m_View As TreeNodeCollection
        Friend Sub New(view As TreeNodeCollection)
            m_View = view
        End Sub
        Private Function List() As List(Of UltraTreeNode)
            Return m_View.Cast(Of TreeNode)().Select(Function(t) CType(t.Tag, UltraTreeNode)).ToList()
        End Function
        Public ReadOnly Property Count As Integer
            Get
                Return m_View.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As UltraTreeNode
            Get
                Return CType(m_View(index).Tag, UltraTreeNode)
            End Get
        End Property
        Default Public ReadOnly Property Item(key As String) As UltraTreeNode
            Get
                For Each t As TreeNode In m_View
                    If CType(t.Tag, UltraTreeNode).Key = key Then Return CType(t.Tag, UltraTreeNode)
                Next
                Throw New ArgumentException("No node with key " & key)
            End Get
        End Property
        Public Function Add(node As UltraTreeNode) As UltraTreeNode
            node.Detach()
            m_View.Add(node.View)
            node.ApplyAppearance()
            Return node
        End Function
        Public Sub Insert(index As Integer, node As UltraTreeNode)
            node.Detach()
            m_View.Insert(Math.Max(0, Math.Min(index, m_View.Count)), node.View)
            node.ApplyAppearance()
        End Sub
        Public Sub Remove(node As UltraTreeNode)
            If node IsNot Nothing AndAlso m_View.Contains(node.View) Then node.Remove()
        End Sub
        Public Sub Clear()
            For Each n In List()
                n.Remove()
            Next
        End Sub
        Public Function GetEnumerator() As NodeEnumerator
            Return New NodeEnumerator(List())
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    ''' <summary>A node: key, text, tag, child nodes; shown by a TreeNode.</summary>
    Public Class UltraTreeNode
        Inherits Infragistics.Shared.SubObjectBase
        Friend ReadOnly View As New TreeNode
        Private ReadOnly m_Nodes As TreeNodesCollection
        Public Property Key As String
        Public Property DataKey As Object
        Public ReadOnly Property Override As New Override
        Public Sub New()
            View.Tag = Me
            m_Nodes = New TreeNodesCollection(View.Nodes)
        End Sub
        Public Sub New(key As String, text As String)
            Me.New()
            Me.Key = key
            Me.Text = text
        End Sub
        Public Property Text As String
            Get
                Return View.Text
            End Get
            Set(value As String)
                View.Text = value
            End Set
        End Property
        Public ReadOnly Property Nodes As TreeNodesCollection
            Get
                Return m_Nodes
            End Get
        End Property
        Public ReadOnly Property HasNodes As Boolean
            Get
                Return View.Nodes.Count > 0
            End Get
        End Property
        Public ReadOnly Property Parent As UltraTreeNode
            Get
                Return If(View.Parent Is Nothing, Nothing, CType(View.Parent.Tag, UltraTreeNode))
            End Get
        End Property
        Public ReadOnly Property Index As Integer
            Get
                Return View.Index
            End Get
        End Property
        Public ReadOnly Property Control As UltraTree
            Get
                Return If(View.TreeView Is Nothing, Nothing, TryCast(View.TreeView.Parent, UltraTree))
            End Get
        End Property
        Public ReadOnly Property Bounds As Rectangle
            Get
                Return View.Bounds
            End Get
        End Property
        Public Property Expanded As Boolean
            Get
                Return View.IsExpanded
            End Get
            Set(value As Boolean)
                If value Then View.Expand() Else View.Collapse()
            End Set
        End Property
        ''' <summary>
        ''' Only stored: setting it to False leaves the node shown in this stub, unlike UltraTree,
        ''' which hides a node whose Visible is False.
        ''' </summary>
        Public Property Visible As Boolean = True
        Public ReadOnly Property IsActive As Boolean
            Get
                Dim t = Control
                Return t IsNot Nothing AndAlso t.ActiveNode Is Me
            End Get
        End Property
        Public Property Selected As Boolean
            Get
                Dim t = Control
                Return t IsNot Nothing AndAlso t.SelectedNodes.Contains(Me)
            End Get
            Set(value As Boolean)
                Dim t = Control
                If t IsNot Nothing Then t.SetSelected(Me, value)
            End Set
        End Property
        Friend Sub Detach()
            If View.TreeView IsNot Nothing OrElse View.Parent IsNot Nothing Then Remove()
        End Sub
        Public Sub Remove()
            Dim t = Control
            If t IsNot Nothing Then t.Forget(Me)
            ' Mono's TreeView renumbers its rows from the node before this one, even when that node
            ' is hidden in a collapsed parent (the nodes below were then drawn in wrong rows); with
            ' its update held, it renumbers all rows at the end if any changed
            Dim v = View.TreeView
            v?.BeginUpdate()
            View.Remove()
            v?.EndUpdate()
        End Sub
        Public Sub BeginEdit()
            Dim t = Control
            If t IsNot Nothing Then t.BeginEdit(Me)
        End Sub
        Public Sub BringIntoView()
            View.EnsureVisible()
        End Sub
        ''' <summary>A copy of the node and its children (not placed in a tree).</summary>
        Public Function Clone() As Object
            Dim n As New UltraTreeNode(Key, Text)
            n.Tag = Tag
            n.DataKey = DataKey
            Override.CopyTo(n.Override)
            For Each c As TreeNode In View.Nodes
                n.Nodes.Add(CType(CType(c.Tag, UltraTreeNode).Clone(), UltraTreeNode))
            Next
            Return n
        End Function
        ''' <summary>Moves this node next to another one.</summary>
        Public Sub Reposition(target As UltraTreeNode, position As NodePosition)
            If target Is Me Then Return
            Dim coll As TreeNodeCollection
            If target.View.Parent IsNot Nothing Then
                coll = target.View.Parent.Nodes
            ElseIf target.View.TreeView IsNot Nothing Then
                coll = target.View.TreeView.Nodes
            Else
                Return
            End If
            Dim wasSel = Selected
            Dim t = Control
            View.Remove()
            Dim i As Integer
            Select Case position
                Case NodePosition.Previous : i = target.View.Index
                Case Else : i = target.View.Index + 1
            End Select
            coll.Insert(i, View)
            If wasSel AndAlso t IsNot Nothing Then t.SetSelected(Me, True)
        End Sub
        ''' <summary>Shows the appearance (image index or image, colours) on the TreeNode.</summary>
        Friend Sub ApplyAppearance()
            Dim img = Override.NodeAppearance.Image
            ' Only an image index into the tree's ImageList is shown, and a value that cannot be
            ' cast is dropped silently; an Image object, the BackColor and the
            ' ExpandedNodeAppearance are never drawn in this stub, unlike UltraTree, which shows
            ' all of them.
            If img IsNot Nothing AndAlso Not TypeOf img Is Image Then
                Try
                    View.ImageIndex = CInt(img)
                    View.SelectedImageIndex = View.ImageIndex
                Catch ex As InvalidCastException
                End Try
            End If
            If Not Override.NodeAppearance.ForeColor.IsEmpty Then View.ForeColor = Override.NodeAppearance.ForeColor
            For Each c As TreeNode In View.Nodes
                CType(c.Tag, UltraTreeNode).ApplyAppearance()
            Next
        End Sub
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    ''' <summary>The selected nodes (also the data of a drag started from the tree).</summary>

    Public Class SelectedNodesCollection
        Inherits Infragistics.Shared.SubObjectBase
        Implements IEnumerable
        Friend ReadOnly List As New List(Of UltraTreeNode)
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As UltraTreeNode
            Get
                Return List(index)
            End Get
        End Property
        Public Function Contains(node As UltraTreeNode) As Boolean
            Return List.Contains(node)
        End Function
        Friend Owner As UltraTree
        Public Sub Clear()
            If Owner IsNot Nothing Then Owner.ClearSelection() Else List.Clear()
        End Sub
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return List.ToList().GetEnumerator()
        End Function
    End Class

    ''' <summary>A tree of UltraTreeNodes over a TreeView.</summary>
    Public Class UltraTree
        Inherits Control
        Private ReadOnly m_View As New TreeView
        Private ReadOnly m_Nodes As TreeNodesCollection
        Private ReadOnly m_Selected As New SelectedNodesCollection
        Private m_Sync As Boolean
        Private ReadOnly m_EditWait As New Timer With {.Interval = SystemInformation.DoubleClickTime}
        Private m_EditNode As TreeNode, m_EditPress As Boolean
        Public ReadOnly Property Override As New Override
        ''' <summary>The draw filter object the program gives (kept; drawing is the TreeView's).</summary>
        Public Property DrawFilter As Object

        Public Event AfterLabelEdit(sender As Object, e As NodeEventArgs)
        Public Event BeforeLabelEdit(sender As Object, e As CancelableNodeEventArgs)
        Public Event AfterSelect(sender As Object, e As SelectEventArgs)
        Public Event SelectionDragStart(sender As Object, e As EventArgs)

        Public Sub New()
            m_Nodes = New TreeNodesCollection(m_View.Nodes)
            m_Selected.Owner = Me
            m_View.Dock = DockStyle.Fill
            m_View.HideSelection = False
            Controls.Add(m_View)
            AddHandler m_View.AfterSelect, AddressOf OnViewAfterSelect
            AddHandler m_View.BeforeLabelEdit, AddressOf OnViewBeforeLabelEdit
            AddHandler m_View.AfterLabelEdit, AddressOf OnViewAfterLabelEdit
            ' Mono reports the node under the pointer once it has moved; the drag takes the node pressed
            AddHandler m_View.ItemDrag, Sub(s, e)
                                            Dim n = TryCast(m_EditNode.Tag, UltraTreeNode)
                                            If n IsNot Nothing AndAlso Not m_Selected.Contains(n) Then m_View.SelectedNode = n.View
                                            m_EditPress = False
                                            RaiseEvent SelectionDragStart(Me, EventArgs.Empty)
                                        End Sub
            ' a click on the selected node's label renames it once no second click has made a
            ' double-click (Mono's TreeView with LabelEdit renames at the first press); the wait
            ' starts at the release, so a press that becomes a drag renames nothing
            AddHandler m_EditWait.Tick, Sub(s, e)
                                            m_EditWait.Stop()
                                            If m_EditNode Is m_View.SelectedNode Then m_EditNode.BeginEdit()
                                        End Sub
            AddHandler m_View.MouseDown, Sub(s, e)
                                             m_EditWait.Stop()
                                             m_EditNode = m_View.GetNodeAt(e.Location)
                                             m_EditPress = e.Button = MouseButtons.Left AndAlso e.Clicks = 1 AndAlso m_EditNode IsNot Nothing AndAlso m_EditNode Is m_View.SelectedNode AndAlso m_EditNode.Bounds.Contains(e.Location)
                                             OnMouseDown(ToTree(e))
                                         End Sub
            AddHandler m_View.MouseUp, Sub(s, e)
                                           If m_EditPress Then m_EditWait.Start()
                                           OnMouseUp(ToTree(e))
                                       End Sub
            AddHandler m_View.MouseMove, Sub(s, e) OnMouseMove(ToTree(e))
            AddHandler m_View.Click, Sub(s, e) OnClick(e)
            AddHandler m_View.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler m_View.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler m_View.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler m_View.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler m_View.DragEnter, Sub(s, e) OnDragEnter(e)
            AddHandler m_View.DragOver, Sub(s, e) OnDragOver(e)
            AddHandler m_View.DragDrop, Sub(s, e) OnDragDrop(e)
            AddHandler m_View.DragLeave, Sub(s, e) OnDragLeave(e)
            AddHandler m_View.QueryContinueDrag, Sub(s, e) OnQueryContinueDrag(e)
            AddHandler m_View.GiveFeedback, Sub(s, e) OnGiveFeedback(e)
        End Sub

        Public Overrides Property AllowDrop As Boolean
            Get
                Return MyBase.AllowDrop
            End Get
            Set(value As Boolean)
                MyBase.AllowDrop = value
                m_View.AllowDrop = value
            End Set
        End Property
        Public Overrides Property ContextMenuStrip As ContextMenuStrip
            Get
                Return MyBase.ContextMenuStrip
            End Get
            Set(value As ContextMenuStrip)
                MyBase.ContextMenuStrip = value
                m_View.ContextMenuStrip = value
            End Set
        End Property
        Public Property ImageList As ImageList
            Get
                Return m_View.ImageList
            End Get
            Set(value As ImageList)
                m_View.ImageList = value
            End Set
        End Property
        Public Property HideSelection As Boolean
            Get
                Return m_View.HideSelection
            End Get
            Set(value As Boolean)
                m_View.HideSelection = value
            End Set
        End Property
        Public Property ShowLines As Boolean
            Get
                Return m_View.ShowLines
            End Get
            Set(value As Boolean)
                m_View.ShowLines = value
            End Set
        End Property
        Public ReadOnly Property Nodes As TreeNodesCollection
            Get
                Return m_Nodes
            End Get
        End Property
        Public ReadOnly Property SelectedNodes As SelectedNodesCollection
            Get
                Return m_Selected
            End Get
        End Property
        Public Property ActiveNode As UltraTreeNode
            Get
                Return If(m_View.SelectedNode Is Nothing, Nothing, CType(m_View.SelectedNode.Tag, UltraTreeNode))
            End Get
            Set(value As UltraTreeNode)
                ' activating a node selects it, as a click on it does
                If value IsNot Nothing Then SetSelected(value, True) : Return
                m_Sync = True
                Try
                    m_View.SelectedNode = If(value Is Nothing, Nothing, value.View)
                Finally
                    m_Sync = False
                End Try
            End Set
        End Property
        ''' <summary>Mouse events of the inner TreeView in this control's coordinates.</summary>
        Private Function ToTree(e As MouseEventArgs) As MouseEventArgs
            Dim p = PointToClient(m_View.PointToScreen(e.Location))
            Return New MouseEventArgs(e.Button, e.Clicks, p.X, p.Y, e.Delta)
        End Function
        ''' <summary>The node at a point in this control's client coordinates.</summary>
        Public Function GetNodeFromPoint(x As Integer, y As Integer) As UltraTreeNode
            Dim p = m_View.PointToClient(PointToScreen(New Point(x, y)))
            Dim t = m_View.GetNodeAt(p.X, p.Y)
            Return If(t Is Nothing, Nothing, CType(t.Tag, UltraTreeNode))
        End Function
        Public Function GetNodeFromPoint(p As Point) As UltraTreeNode
            Return GetNodeFromPoint(p.X, p.Y)
        End Function
        Public Overloads Sub BeginUpdate()
            m_View.BeginUpdate()
        End Sub
        Public Overloads Sub EndUpdate()
            m_View.EndUpdate()
        End Sub
        Private m_DropNode As UltraTreeNode
        Private m_DropLine As Panel, m_DropPos As String
        ''' <summary>Shows the drop target the draw filter names (its DropHightLightNode and
        ''' DropLinePosition): a line above or below the node, or the node highlighted when the drop
        ''' is on it; the program invalidates the tree when they change.</summary>
        Protected Overrides Sub OnInvalidated(e As InvalidateEventArgs)
            MyBase.OnInvalidated(e)
            If DrawFilter Is Nothing Then Return
            Dim n As UltraTreeNode = Nothing, pos As String = ""
            Try
                n = TryCast(DrawFilter.DropHightLightNode, UltraTreeNode)
                If n IsNot Nothing Then pos = DrawFilter.DropLinePosition.ToString()
            Catch ex As MissingMemberException
                Return
            End Try
            If n Is m_DropNode AndAlso pos = m_DropPos Then Return
            m_DropPos = pos
            If m_DropNode IsNot Nothing AndAlso m_DropNode.View.TreeView IsNot Nothing Then PaintSelection(m_DropNode, m_Selected.Contains(m_DropNode))
            m_DropNode = n
            If m_DropLine Is Nothing Then
                m_DropLine = New Panel With {.BackColor = SystemColors.WindowText, .Visible = False}
                Controls.Add(m_DropLine)
            End If
            m_DropLine.Visible = False
            If n Is Nothing OrElse n.View.TreeView Is Nothing Then Return
            If pos = "AboveNode" OrElse pos = "BelowNode" Then
                Dim b = RectangleToClient(m_View.RectangleToScreen(n.View.Bounds)), x = Math.Max(0, b.Left - 4)
                m_DropLine.SetBounds(x, If(pos = "AboveNode", b.Top, b.Bottom) - 1, ClientSize.Width - x, 2)
                m_DropLine.Visible = True
                m_DropLine.BringToFront()
            ElseIf n.View IsNot m_View.SelectedNode Then
                n.View.BackColor = SystemColors.Highlight
                n.View.ForeColor = SystemColors.HighlightText
            End If
        End Sub
        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            m_View.Focus()
        End Sub

        Friend Sub BeginEdit(n As UltraTreeNode)
            n.View.BeginEdit()
        End Sub
        Friend Sub Forget(n As UltraTreeNode)
            If m_Selected.List.Remove(n) Then PaintSelection(n, False)
        End Sub
        Private Sub PaintSelection(n As UltraTreeNode, sel As Boolean)
            If n.View Is m_View.SelectedNode Then Return
            n.View.BackColor = If(sel, SystemColors.Highlight, Color.Empty)
            n.View.ForeColor = If(sel, SystemColors.HighlightText, If(n.Override.NodeAppearance.ForeColor.IsEmpty, Color.Empty, n.Override.NodeAppearance.ForeColor))
        End Sub
        Friend Sub ClearSelection()
            For Each n In m_Selected.List.ToArray()
                m_Selected.List.Remove(n)
                PaintSelection(n, False)
            Next
        End Sub
        Friend Sub SetSelected(n As UltraTreeNode, value As Boolean)
            If value Then
                ' the node becomes the selection (one node at a time); no event when it already is
                If m_Selected.List.Count = 1 AndAlso m_Selected.List(0) Is n AndAlso m_View.SelectedNode Is n.View Then Return
                ' Selecting a node always replaces the whole selection here, so SelectedNodes
                ' never holds more than one node, unlike UltraTree, which can keep several nodes
                ' selected when its selection type allows it.
                ClearSelection()
                m_Selected.List.Add(n)
                m_Sync = True
                m_View.SelectedNode = n.View
                m_Sync = False
                PaintSelection(n, True)
            Else
                Forget(n)
            End If
            RaiseEvent AfterSelect(Me, New SelectEventArgs(m_Selected))
        End Sub
        Private Sub OnViewAfterSelect(sender As Object, e As TreeViewEventArgs)
            If m_Sync Then Return
            Dim n = TryCast(e.Node.Tag, UltraTreeNode)
            ClearSelection()
            If n IsNot Nothing Then m_Selected.List.Add(n)
            RaiseEvent AfterSelect(Me, New SelectEventArgs(m_Selected))
        End Sub
        Private Sub OnViewBeforeLabelEdit(sender As Object, e As NodeLabelEditEventArgs)
            Dim n = CType(e.Node.Tag, UltraTreeNode)
            If n.Override.LabelEdit <> DefaultableBoolean.True AndAlso Not (n.Override.LabelEdit = DefaultableBoolean.Default AndAlso Override.LabelEdit = DefaultableBoolean.True) Then
                e.CancelEdit = True
                Return
            End If
            Dim a As New CancelableNodeEventArgs(n)
            RaiseEvent BeforeLabelEdit(Me, a)
            e.CancelEdit = a.Cancel
        End Sub
        Private Sub OnViewAfterLabelEdit(sender As Object, e As NodeLabelEditEventArgs)
            If e.Label Is Nothing Then Return
            e.CancelEdit = True
            Dim n = CType(e.Node.Tag, UltraTreeNode)
            n.Text = e.Label
            RaiseEvent AfterLabelEdit(Me, New NodeEventArgs(n))
        End Sub
    End Class
End Namespace
