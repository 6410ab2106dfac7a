' Moves variables between the lstVariable and lstData list boxes and shows help topics. Items move
' either by clicking cmdInsertData, whose direction depends on m_InsertData, or by dragging with
' the left mouse button. Both routes call STAT.ColumnMove: moves into lstData are limited to
' m_NumericType with the "select.numeric" message, while moves back to lstVariable accept any
' column type. m_Source holds the list a drag started from and is cleared after each drop or
' button click.
#Region " Imports "

Imports System
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Data
Imports VB = Microsoft.VisualBasic
Imports System.Text

#End Region ' Imports

Partial Public Class frmNonParamWOne
    Inherits System.Windows.Forms.Form

#Region " Variable Declarations"

#End Region 'variable declarations

#Region " Windows Form Designer generated code "

    ' Required by the Windows Form Designer 

#End Region ' Windows Form Designer generated code

#Region " Event Handlers "

    Private Sub lstData_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstData.Enter
        ' Entering the data list puts the button in remove mode, so the next click moves the
        ' selection from lstData back to lstVariable.
        cmdInsertData.Text = "\"
        m_InsertData = False
    End Sub

    Private Sub cmdInsertData_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
         Handles cmdInsertData.Click
        If m_InsertData Then
            STAT.ColumnMove(lstVariable, lstData, m_NumericType, (VST.mainres.GetString("select.numeric")), False)
        Else
            STAT.ColumnMove(lstData, lstVariable, STAT.ColumnType.All, "", False)
        End If
        ' Resets the drag origin so a leftover value cannot affect a later drop.
        m_Source = Nothing
    End Sub

    Private Sub lstVariable_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) _
            Handles lstVariable.DragEnter, lstData.DragEnter
        ' Only payloads of type Variable get the Move effect; anything else is refused.
        If e.Data.GetDataPresent(GetType(Variable)) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub lstVariable_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) _
                    Handles lstVariable.DragDrop, lstData.DragDrop
        Try
            ' Dropping onto the list the drag started from does nothing, and Finally still clears
            ' m_Source.
            If sender Is m_Source Then Exit Sub
            If sender Is lstVariable Then
                STAT.ColumnMove(m_Source, CType(sender, ListBox), STAT.ColumnType.All, "", False)
            Else
                STAT.ColumnMove(m_Source, CType(sender, ListBox), m_NumericType, (VST.mainres.GetString("select.numeric")), False)
            End If
        Finally
            m_Source = Nothing
        End Try
    End Sub

    Private Sub lstVariable_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles lstVariable.MouseMove, lstData.MouseMove

        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            Dim lstb As ListBox = DirectCast(sender, ListBox)
            ' With nothing selected no drag starts and m_Source is left unchanged.
            If lstb.SelectedIndex = -1 Then Exit Sub
            m_Source = CType(sender, ListBox)
            lstb.DoDragDrop(lstb.SelectedItem, DragDropEffects.Move)
            lstb = Nothing
        End If

    End Sub

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub

    Private Sub lstVariable_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles lstVariable.HelpRequested
        ' Marking the event handled keeps it from bubbling to the form, whose handler would
        ' otherwise show the general topic instead.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopicSelectVariable)
    End Sub

#End Region ' Event Handlers

End Class
