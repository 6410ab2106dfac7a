' Starts a move drag from either list box when the left button is held over a selected item,
' recording the source list, and shows context help, using the variable-selection topic for
' lstVariable.
Option Explicit On
Option Strict On

Imports System.Data.OleDb
Imports FarPoint.Win.Spread

Partial Public Class frmNonParamChi2GOF
	Inherits System.Windows.Forms.Form

#Region " Member Variables "

#End Region

#Region " Events "

#Region " Form Components "

    Private Sub lstVariable_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable.MouseMove, lstData.MouseMove

        ' Bitwise test, so a drag still starts when other buttons are held with the left one.
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            With DirectCast(sender, ListBox)
                ' With no selection there is nothing to drag.
                If .SelectedIndex = -1 Then Exit Sub
                ' Stored before DoDragDrop, which does not return until the drag ends.
                m_Source = DirectCast(sender, ListBox)
                .DoDragDrop(.SelectedItem, DragDropEffects.Move)
            End With
        End If

    End Sub

#End Region

#Region " Help "

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested

        hlpevent.Handled = True
        ShowHelpTopic(Me, m_HelpTopic)

    End Sub

    Private Sub lstVariable_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles lstVariable.HelpRequested

        ' Marking it handled keeps the request from bubbling to the form's own help handler.
        hlpevent.Handled = True
        ShowHelpTopic(Me, m_HelpTopicSelectVariable)

    End Sub

#End Region

#End Region

End Class
