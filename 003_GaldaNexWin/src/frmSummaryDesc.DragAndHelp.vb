' Starts drags from two list boxes, noting the source list in m_Source, and answers F1 with help
' topics: one for the form, another when lstVariable has focus.
Imports GaldaNex.STAT

Partial Public Class frmSummaryDesc
    Inherits System.Windows.Forms.Form

#Region "Private...Variables"
#End Region

#Region "Form...Events"
    Private Sub lstVariable_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstData.MouseMove, lstVariable.MouseMove
        ' Bitwise test, so the drag still starts when other buttons are held with the left.
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            Dim LIST As ListBox
            LIST = CType(sender, System.Windows.Forms.ListBox)
            If LIST.SelectedIndex = -1 Then Exit Sub
            ' Set before DoDragDrop, which returns only when the drag ends, so it is valid
            ' throughout the drag.
            m_Source = sender
            LIST.DoDragDrop(LIST.SelectedItem, DragDropEffects.Move)
            LIST = Nothing
        End If
    End Sub

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub

    Private Sub lstVariable_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles lstVariable.HelpRequested
        ' Marking it handled stops the event bubbling up to the form's own help handler.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopicSelectVariable)
    End Sub
#End Region
End Class
