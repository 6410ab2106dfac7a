' Moves sheet items between lstVariable and lstData, by button or by dragging from one list to the
' other. m_Source records the list a drag started from, and a drop moves items only when it lands
' on the other list. m_InsertData sets the direction of the button move. In each SheetMove call
' the first list is the source and the second is the target. Help requests show a general topic
' for the form and a separate topic for the variable list.
Partial Public Class frmContingencyBowker
    Inherits System.Windows.Forms.Form

    Private Sub cmdInsertData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertData.Click

        ' True moves the selection from lstVariable into lstData, and false moves it back.
        If m_InsertData Then
            STAT.SheetMove(lstVariable, lstData, False)
        Else
            STAT.SheetMove(lstData, lstVariable, False)
        End If
        m_Source = Nothing
    End Sub


    Private Sub lstVariable_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragEnter, lstData.DragEnter
        ' Only XSheet items can be dropped, so the dragged selected item must be an XSheet.
        If e.Data.GetDataPresent(GetType(XSheet)) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub

    Private Sub lstVariable_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragDrop, lstData.DragDrop
        ' A drop on the list the drag started from does nothing. m_Source is cleared either way.
        If m_Source Is lstData Then
            If sender Is lstVariable Then
                STAT.SheetMove(lstData, lstVariable, False)
            End If
        ElseIf m_Source Is lstVariable Then
            If sender Is lstData Then
                STAT.SheetMove(lstVariable, lstData, False)
            End If
        End If
        m_Source = Nothing
    End Sub


    Private Sub lstVariable_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable.MouseMove, lstData.MouseMove

        ' A drag starts on any mouse move while the left button is down and an item is selected.
        ' The bitwise test still passes if other buttons are also held.
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            Dim aListbox As ListBox
            aListbox = CType(sender, ListBox)

            If aListbox.SelectedIndex = -1 Then
                Exit Sub
            End If
            ' m_Source is set before DoDragDrop because that call blocks until the drop ends, and
            ' the DragDrop handler reads m_Source during that time.
            m_Source = sender
            aListbox.DoDragDrop(aListbox.SelectedItem, DragDropEffects.Move)
            aListbox = Nothing
        End If
    End Sub


    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub

    Private Sub lstVariable_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles lstVariable.HelpRequested
        ' Marking the request handled keeps this topic for the variable list instead of the form's
        ' general topic.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopicSelectVariable)
    End Sub

End Class
