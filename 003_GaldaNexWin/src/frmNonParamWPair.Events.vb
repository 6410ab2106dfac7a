' Event handlers for a dialog where the user moves variables out of lstVariable into four target
' lists (two variable lists, a data list and a factor list) and back, by button, double-click or
' drag-and-drop. They also record the chosen alternative hypothesis, fill two sample combo boxes
' from the factor's levels, swap the keypad decimal key for the culture's separator and show help
' topics. Entering a list sets the m_Insert flags and button captions, which then decide which way
' the matching button moves items. m_Source is set when a drag starts, is read on drop, and is
' cleared after every move.
Imports System.Collections.Generic
Imports System.Windows.Forms
Partial Public Class frmNonParamWPair
    Inherits System.Windows.Forms.Form

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' One handler serves all three radio buttons and tests them in order. If none is checked,
    ''' m_Tails keeps its previous value.
    ''' </summary>
    Private Sub rdbHypTwoSided_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbHypTwoSided.CheckedChanged, rdbHypRightSided.CheckedChanged, rdbHypLeftSided.CheckedChanged
        If rdbHypTwoSided.Checked Then
            m_Tails = STAT.AlternativeHypothesis.TwoSided
        ElseIf rdbHypRightSided.Checked Then
            m_Tails = STAT.AlternativeHypothesis.RightSided
        ElseIf rdbHypLeftSided.Checked Then
            m_Tails = STAT.AlternativeHypothesis.LeftSided
        End If
    End Sub

    ''' <summary>
    ''' KeyDown fires before KeyPress, so this flag is ready when KeyPress decides whether to
    ''' swallow the character. It is true only for the numeric keypad decimal key, not the main
    ''' keyboard's period or comma.
    ''' </summary>
    Private Sub txtLevel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLevel.KeyDown
        m_CancelDecimalKey = e.KeyCode = Keys.Decimal
    End Sub

    Private Sub txtLevel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLevel.KeyPress
        e.Handled = m_CancelDecimalKey
        ' The swallowed keypad character is replaced with the current culture's separator, so a
        ' comma culture gets "," from keypad "."; setting SelectedText overwrites any selection or
        ' inserts at the caret.
        If e.Handled Then DirectCast(sender, TextBox).SelectedText = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
    End Sub

    Private Sub lstFactor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFactor.SelectedIndexChanged
        If lstFactor.SelectedIndex = -1 Then
            cboSample1.Items.Clear()
            cboSample2.Items.Clear()
            lstFactor.Tag = Nothing
        ElseIf lstFactor.Items(0) Is lstFactor.Tag Then
            Exit Sub
        Else
            ' Tag is set before the level check, so a variable with no levels still counts as
            ' loaded and leaves the combo boxes empty.
            lstFactor.Tag = DirectCast(lstFactor.Items(0), Variable)
            With DirectCast(lstFactor.Items(0), Variable)
                If .Levels.Length = 0 Then
                    Exit Sub
                End If
                cboSample1.Items.AddRange(.Levels)
                cboSample2.Items.AddRange(.Levels)
                cboSample1.SelectedIndex = 0
                cboSample2.SelectedIndex = 0
                ' With levels A, B and C, sample 1 shows A and sample 2 shows B; with a single
                ' level, both show it.
                If .Levels.Length > 1 Then cboSample2.SelectedIndex = 1
            End With
        End If
    End Sub

    ''' <summary>
    ''' Entering the source list turns every button to "[" with its flag True, so a click moves from
    ''' lstVariable into that target. Entering a target list flips only its own button to "\" so the
    ''' click moves back.
    ''' </summary>
    Private Sub lstVariable_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVariable.Enter
        cmdInsertVariable1.Text = "["
        cmdInsertVariable2.Text = "["
        cmdInsertData.Text = "["
        cmdInsertFactor.Text = "["
        m_InsertVariable1 = True
        m_InsertVariable2 = True
        m_InsertData = True
        m_InsertFactor = True
    End Sub

    Private Sub lstVariable1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVariable1.Enter
        cmdInsertVariable1.Text = "\"
        m_InsertVariable1 = False
    End Sub

    Private Sub lstVariable2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVariable2.Enter
        cmdInsertVariable2.Text = "\"
        m_InsertVariable2 = False
    End Sub

    Private Sub lstData_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstData.Enter
        cmdInsertData.Text = "\"
        m_InsertData = False
    End Sub

    Private Sub lstFactor_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFactor.Enter
        cmdInsertFactor.Text = "\"
        m_InsertFactor = False
    End Sub

    Private Sub cmdInsertFactor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertFactor.Click
        Try
            If m_InsertFactor Then
                ' The factor list takes exactly one variable, so the move is refused when it
                ' already holds one or several are selected. Only moves into the factor list pass
                ' True as the last argument.
                If lstFactor.Items.Count > 0 OrElse lstVariable.SelectedItems.Count > 1 Then
                    MsgBox(mainres.GetString("select.one.only"), MsgBoxStyle.Exclamation)
                Else
                    STAT.ColumnMove(lstVariable, lstFactor, STAT.ColumnType.All, "", True)
                End If
            Else
                STAT.ColumnMove(lstFactor, lstVariable, STAT.ColumnType.All, "", False)
            End If
        Finally
            ' Finally clears m_Source on the message path and if ColumnMove throws.
            m_Source = Nothing
        End Try
    End Sub

    Private Sub cmdInsertVariable1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertVariable1.Click
        If m_InsertVariable1 Then
            ' Into a target, only columns of m_ResponseType are allowed, and the select.numeric
            ' text is passed along; moving back accepts any column type.
            STAT.ColumnMove(lstVariable, lstVariable1, m_ResponseType, mainres.GetString("select.numeric"), False)
        Else
            STAT.ColumnMove(lstVariable1, lstVariable, STAT.ColumnType.All, "", False)
        End If
        m_Source = Nothing
    End Sub

    Private Sub cmdInsertVariable2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertVariable2.Click
        If m_InsertVariable2 Then
            STAT.ColumnMove(lstVariable, lstVariable2, m_ResponseType, mainres.GetString("select.numeric"), False)
        Else
            STAT.ColumnMove(lstVariable2, lstVariable, STAT.ColumnType.All, "", False)
        End If
        m_Source = Nothing
    End Sub

    Private Sub cmdInsertData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertData.Click
        If m_InsertData Then
            STAT.ColumnMove(lstVariable, lstData, m_ResponseType, mainres.GetString("select.numeric"), False)
        Else
            STAT.ColumnMove(lstData, lstVariable, STAT.ColumnType.All, "", False)
        End If
        m_Source = Nothing
    End Sub

    Private Sub lstVariable_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragEnter, lstVariable1.DragEnter, lstVariable2.DragEnter, lstFactor.DragEnter, lstData.DragEnter
        ' Only drags carrying a Variable are accepted, and every other payload gets no drop
        ' effect.
        If e.Data.GetDataPresent(GetType(Variable)) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub lstVariable_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragDrop, lstVariable1.DragDrop, lstVariable2.DragDrop, lstFactor.DragDrop, lstData.DragDrop
        Try
            ' Dropping onto the list the drag started from does nothing.
            If sender Is m_Source Then Exit Sub
            If sender Is lstFactor Then
                ' The last argument is always True in this branch, matching cmdInsertFactor's move
                ' into the factor list. Exit Sub still runs Finally.
                STAT.ColumnMove(m_Source, sender, STAT.ColumnType.All, "", sender Is lstFactor)
                Exit Sub
            ElseIf sender Is lstVariable1 OrElse sender Is lstVariable2 OrElse sender Is lstData Then
                STAT.ColumnMove(m_Source, sender, m_ResponseType, mainres.GetString("select.numeric"), False)
            Else
                STAT.ColumnMove(m_Source, sender, STAT.ColumnType.All, "", False)
            End If
        Finally
            m_Source = Nothing
        End Try
    End Sub

    Private Sub lstVariable_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable.MouseMove, lstVariable1.MouseMove, lstVariable2.MouseMove, lstFactor.MouseMove, lstData.MouseMove
        ' A drag starts on any mouse move with the left button held and an item selected.
        ' DoDragDrop does not return until the drop ends, so DragDrop sees m_Source still set.
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            With DirectCast(sender, ListBox)
                If .SelectedIndex = -1 Then Exit Sub
                m_Source = sender
                .DoDragDrop(.SelectedItem, DragDropEffects.Move)
            End With
        End If
    End Sub

    Private Sub lstVariable1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable1.MouseDown
        If e.Clicks = 2 AndAlso e.Button = MouseButtons.Left Then
            ' The button handlers ignore sender and e, so Nothing is passed. The direction comes
            ' from this list's flag, which its Enter handler set to False, so a double-click moves
            ' the item back to lstVariable.
            cmdInsertVariable1_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub lstVariable2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable2.MouseDown
        If e.Clicks = 2 AndAlso e.Button = MouseButtons.Left Then
            cmdInsertVariable2_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub lstData_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstData.MouseDown
        If e.Clicks = 2 AndAlso e.Button = MouseButtons.Left Then
            cmdInsertData_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub lstFactor_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstFactor.MouseDown
        If e.Clicks = 2 AndAlso e.Button = MouseButtons.Left Then
            cmdInsertFactor_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Handled stops the request here so it is not treated further, and the dialog's general
        ' topic is shown.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub

    Private Sub lstVariable_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles lstVariable.HelpRequested
        ' Marking the request handled here keeps the form-level handler from also showing its
        ' general topic; the variable-selection topic is shown instead.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopicSelectVariable)
    End Sub

    Private Sub exbData_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles exbData.DragOver
        ' The drag position arrives in screen coordinates. It is shifted by the form's and
        ' tabOptions' locations and the fixed offsets 8 and 52 before being passed to
        ' GroupFromPoint. Hovering a drag over a group selects it, and a point over no group
        ' returns Nothing and changes nothing.
        Dim scrX As Integer = e.X - Me.Location.X
        Dim tmp As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        tmp = exbData.GroupFromPoint(scrX - tabOptions.Location.X - 8, e.Y - Me.Location.Y - tabOptions.Location.Y - 52)
        If Not tmp Is Nothing Then
            If Not tmp.Selected Then tmp.Selected = True
        End If
    End Sub
End Class
