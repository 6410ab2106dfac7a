' Lets items be dragged between the lstData and lstVariable list boxes and shows help topics on
' request. MouseMove starts a drag and records the source list in m_Source, DragEnter allows only
' XSheet data, and DragDrop moves items through STAT.SheetMove based on source and target before
' clearing m_Source.
#Region "Imports"

Imports Microsoft.VisualBasic
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports GaldaNex.ExceptionHandler
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model

#End Region

Partial Public Class frmContingencyMcNemar
    Inherits Form

#Region "Global Variables and Types"

#End Region

#Region "Dragging and Dropping"
    Private Sub lstVariable_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragEnter, lstData.DragEnter
        ' Other data gets no drop effect, so it cannot be dropped on either list.
        If e.Data.GetDataPresent(GetType(XSheet)) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub lstVariable_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragDrop, lstData.DragDrop

        ' Dragging from one control to the other.
        ' Then move control items to the other.

        If Me.m_Source Is lstData Then
            If sender Is lstVariable Then
                STAT.SheetMove(lstData, lstVariable, False)
            End If
        ElseIf Me.m_Source Is lstVariable AndAlso sender Is lstData Then
            STAT.SheetMove(lstVariable, lstData, False)
        End If

        ' Cleared after every drop so a later drop cannot reuse an old source.
        Me.m_Source = Nothing
    End Sub

    Private Sub lstVariable_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable.MouseMove, lstData.MouseMove
        'This event handler enables drag n' drop when left button is down

        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            Dim lst As ListBox = CType(sender, ListBox)
            If lst.SelectedIndex = -1 Then Exit Sub
            ' Set before DoDragDrop because DragDrop reads it.
            Me.m_Source = sender
            lst.DoDragDrop(lst.SelectedItem, DragDropEffects.Move)
            lst = Nothing
        End If
    End Sub
#End Region

#Region "Help Requests"
    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub

    Private Sub lstVariable_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles lstVariable.HelpRequested
        ' Marking it handled keeps the form-level handler from also showing the general topic.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopicSelectVariable)
    End Sub
#End Region

End Class
