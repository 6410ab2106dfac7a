' Drop feedback for the session tree (frmMain.treSession, assigned as its DrawFilter in
' frmMain_Load): while a sheet is dragged over the tree it keeps the node under the mouse and the
' drop position (above, on or below the node, within EdgeSensitivity pixels of its edges), asks the
' form which positions the node allows (QueryStateAllowedForNode) and asks it to repaint
' (Invalidate) when the position changes. frmMain.treSession_DragDrop reads the result.
Imports Infragistics.Win.UltraWinTree

Public Class UltraTree_DropHightLight_DrawFilter_Class

    Public Class QueryStateAllowedForNodeEventArgs
        Inherits EventArgs
        Private m_Node As UltraTreeNode
        Public StatesAllowed As DropLinePositionEnum = DropLinePositionEnum.All
        Public Sub New(ByVal Node As UltraTreeNode)
            m_Node = Node
        End Sub
        Public ReadOnly Property Node() As UltraTreeNode
            Get
                Return m_Node
            End Get
        End Property
    End Class

    Public Event Invalidate(ByVal sender As Object, ByVal e As EventArgs)
    Public Event QueryStateAllowedForNode(ByVal sender As Object, ByVal e As QueryStateAllowedForNodeEventArgs)

    Private m_Node As UltraTreeNode
    Private m_Position As DropLinePositionEnum = DropLinePositionEnum.None
    Public EdgeSensitivity As Integer

    Public ReadOnly Property DropHightLightNode() As UltraTreeNode
        Get
            Return m_Node
        End Get
    End Property

    Public ReadOnly Property DropLinePosition() As DropLinePositionEnum
        Get
            Return m_Position
        End Get
    End Property

    Public Sub SetDropHighlightNode(ByVal Node As UltraTreeNode, ByVal PointInTree As Point)
        Dim e As New QueryStateAllowedForNodeEventArgs(Node)
        RaiseEvent QueryStateAllowedForNode(Me, e)
        Dim b As Rectangle = Node.Bounds
        Dim edge As Integer = If(EdgeSensitivity > 0, EdgeSensitivity, b.Height \ 3)
        Dim pos As DropLinePositionEnum = DropLinePositionEnum.OnNode
        If PointInTree.Y < b.Top + edge Then
            pos = DropLinePositionEnum.AboveNode
        ElseIf PointInTree.Y >= b.Bottom - edge Then
            pos = DropLinePositionEnum.BelowNode
        End If
        ' A position the node refuses falls to the nearer edge, or to none.
        If (e.StatesAllowed And pos) = 0 AndAlso pos = DropLinePositionEnum.OnNode Then
            pos = If(PointInTree.Y < b.Top + b.Height \ 2, DropLinePositionEnum.AboveNode, DropLinePositionEnum.BelowNode)
        End If
        If (e.StatesAllowed And pos) = 0 Then pos = DropLinePositionEnum.None
        SetDrop(If(pos = DropLinePositionEnum.None, Nothing, Node), pos)
    End Sub

    Public Sub ClearDropHighlight()
        SetDrop(Nothing, DropLinePositionEnum.None)
    End Sub

    Private Sub SetDrop(ByVal Node As UltraTreeNode, ByVal Position As DropLinePositionEnum)
        If Node Is m_Node AndAlso Position = m_Position Then Exit Sub
        m_Node = Node
        m_Position = Position
        RaiseEvent Invalidate(Me, EventArgs.Empty)
    End Sub

End Class
