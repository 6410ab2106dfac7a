' Handles the events of a dialog that sets up a summary of means: editing a tab-stop combo,
' picking the alternative hypothesis, enabling the multiplier, and moving columns between
' lstVariable and the data and two layer lists. Columns move by the insert buttons, by
' double-click or by drag and drop, and each path ends in STAT.ColumnMove. The insert buttons
' share the flags m_InsertData, m_InsertLayer1 and m_InsertLayer2, which the lists' Enter events
' set to choose the move direction. Drag and drop shares m_Source, the list a drag began in, which
' is cleared after every drop or button move. Layer 1 is kept filled before layer 2: adds to an
' empty layer 1 are redirected, and layer 2 items move up when layer 1 empties.
Option Strict On
Option Explicit On 

Imports System.Globalization

Partial Public Class frmSummaryMean
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region


    ''' <summary>
    ''' Closes the dialog and does nothing else.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Removes the selected tab stop from the combo. Text typed into the combo but not selected is
    ''' left alone.
    ''' </summary>
    Private Sub cmdTabClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabClear.Click
        With cboTabStop
            If .SelectedIndex = -1 Then
                'Do nothing, nothing selected
            Else
                .Items.Remove(.SelectedItem)
                .Text = ""
                .Focus()
                cmdTabSet.Enabled = False
                ' After the removal, this refreshes the Clear button to match whatever selection
                ' the combo has left.
                Call cboTabStop_SelectedIndexChanged(Nothing, Nothing)
            End If
        End With
    End Sub


    Private Sub cboTabStop_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTabStop.TextChanged
        ' Set is usable only while the combo holds some text. Clearing the text after a removal
        ' therefore disables it here as well.
        cmdTabSet.Enabled = (cboTabStop.Text <> "")
    End Sub


    Private Sub cmdTabSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabSet.Click
        ' STAT.SetTabStop works on the combo itself, and the Clear button is refreshed only when
        ' it reports True.
        If STAT.SetTabStop(cboTabStop) Then Call cboTabStop_SelectedIndexChanged(Nothing, Nothing)
    End Sub


    Private Sub cboTabStop_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTabStop.KeyUp
        ' Pressing Enter in the combo acts the same as clicking Set.
        If e.KeyCode = Keys.Enter Then Call cmdTabSet_Click(Nothing, Nothing)
    End Sub


    Private Sub cboTabStop_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTabStop.SelectedIndexChanged
        cmdTabClear.Enabled = (cboTabStop.SelectedIndex <> -1)
    End Sub


    Private Sub rdbHypTwoSided_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles rdbHypTwoSided.CheckedChanged, rdbHypLeftSided.CheckedChanged, rdbHypRightSided.CheckedChanged
        ' All three radio buttons share this handler, so it also runs for the button being
        ' unchecked. m_Tails ends up at whichever one is checked, and it is left unchanged if none
        ' is.
        If rdbHypTwoSided.Checked Then
            m_Tails = STAT.AlternativeHypothesis.TwoSided
        ElseIf rdbHypRightSided.Checked Then
            m_Tails = STAT.AlternativeHypothesis.RightSided
        ElseIf rdbHypLeftSided.Checked Then
            m_Tails = STAT.AlternativeHypothesis.LeftSided
        End If
    End Sub


    Private Sub cboMeanOption_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMeanOption.SelectedIndexChanged
        ' Ignored while m_Loading is set.
        If m_Loading Then Exit Sub
        ' Every item is expected to be an XData whose Data converts to an integer. For example,
        ' Data 0 disables txtMultiplier and Data 1 enables it.
        txtMultiplier.Enabled = CInt(CType(cboMeanOption.SelectedItem, XData).Data) <> 0
    End Sub


    Private Sub txtLevel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
     Handles txtMultiplier.KeyDown, txtLevel.KeyDown
        ' Key code 110 is the numeric keypad decimal key. KeyDown records it so that the following
        ' KeyPress can replace the character.
        m_CancelDecimalKey = (e.KeyCode = 110)
    End Sub


    Private Sub txtLevel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
     Handles txtMultiplier.KeyPress, txtLevel.KeyPress
        e.Handled = m_CancelDecimalKey
        ' The keypad key then always types the current culture's separator. Under a culture that
        ' uses a comma, it inserts "," and not ".".
        If e.Handled Then CType(sender, TextBox).SelectedText = NumberFormatInfo.CurrentInfo.NumberDecimalSeparator
    End Sub


    Private Sub lstVariable_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVariable.Enter
        ' Entering the variable list turns all three buttons to "[", meaning move from lstVariable
        ' into the target list.
        cmdInsertLayer1.Text = "["
        cmdInsertLayer2.Text = "["
        cmdInsertData.Text = "["

        m_InsertLayer1 = True
        m_InsertLayer2 = True
        m_InsertData = True
    End Sub

    Private Sub lstData_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstData.Enter
        Try
            ' Entering the data list turns only its own button to "\", meaning move back to
            ' lstVariable.
            cmdInsertData.Text = "\"
            m_InsertData = False
        Catch Ex As Exception
        End Try
    End Sub

    Private Sub lstLayer1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstLayer1.Enter
        Try
            cmdInsertLayer1.Text = "\"
            m_InsertLayer1 = False
        Catch Ex As Exception
        End Try
    End Sub

    Private Sub lstLayer2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstLayer2.Enter
        Try
            cmdInsertLayer2.Text = "\"
            m_InsertLayer2 = False
        Catch Ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' The sender picks the target list, and that list's flag picks the direction. Only moves into
    ''' lstData are filtered by m_DataType with the numeric prompt; all others accept every column
    ''' type.
    ''' </summary>
    Private Sub cmdInsertData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdInsertData.Click, cmdInsertLayer1.Click, cmdInsertLayer2.Click
        'Transfer selected items, the data table is automatically handled by the listboxes
        If sender Is cmdInsertData Then
            If m_InsertData Then
                STAT.ColumnMove(lstVariable, lstData, m_DataType, VST.mainres.GetString("select.numeric"), False)
            Else
                STAT.ColumnMove(lstData, lstVariable, STAT.ColumnType.All, "", False)
            End If

        ElseIf sender Is cmdInsertLayer1 Then
            If m_InsertLayer1 Then
                STAT.ColumnMove(lstVariable, lstLayer1, STAT.ColumnType.All, "", False)
            Else
                STAT.ColumnMove(lstLayer1, lstVariable, STAT.ColumnType.All, "", False)
                ' When layer 1 has been emptied, the layer 2 items move up so that layer 2 never
                ' holds items while layer 1 is empty.
                If lstLayer1.Items.Count = 0 AndAlso lstLayer2.Items.Count > 0 Then
                    STAT.ColumnMove(lstLayer2, lstLayer1, STAT.ColumnType.All, "", False)
                End If
            End If

        ElseIf sender Is cmdInsertLayer2 Then
            If m_InsertLayer2 Then
                ' A layer 2 add with an empty layer 1 goes to layer 1 instead, and layer 1's group
                ' is selected so the panel shows it.
                If lstLayer1.Items.Count = 0 Then
                    exbData.Groups(1).Selected = True
                    STAT.ColumnMove(lstVariable, lstLayer1, STAT.ColumnType.All, "", False)
                Else
                    STAT.ColumnMove(lstVariable, lstLayer2, STAT.ColumnType.All, "", False)
                End If
            Else
                STAT.ColumnMove(lstLayer2, lstVariable, STAT.ColumnType.All, "", False)
            End If
        End If

        m_Source = Nothing ' make sure lstVariable_DragDrop is not fired
    End Sub

    Private Sub lstData_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstData.MouseDown, lstLayer1.MouseDown, lstLayer2.MouseDown
        ' Only double-clicks act. The click has focused the list, so its Enter has normally set
        ' the flag that moves the selection back to lstVariable.
        If e.Clicks <> 2 Then Exit Sub
        If sender Is lstData Then
            Call cmdInsertData_Click(cmdInsertData, Nothing)
        ElseIf sender Is lstLayer1 Then
            Call cmdInsertData_Click(cmdInsertLayer1, Nothing)
        ElseIf sender Is lstLayer2 Then
            Call cmdInsertData_Click(cmdInsertLayer2, Nothing)
        End If
    End Sub


    Private Sub lstVariable_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable.MouseDown
        ' Only acts on the Data tab. The selected explorer-bar group decides the target, and
        ' nothing happens if no group is selected.
        If e.Clicks <> 2 OrElse Not tabOptions.SelectedTab Is tbpData Then Exit Sub

        If exbData.Groups(0).Selected Then
            Call cmdInsertData_Click(cmdInsertData, Nothing)
        ElseIf exbData.Groups(1).Selected Then
            Call cmdInsertData_Click(cmdInsertLayer1, Nothing)
        ElseIf exbData.Groups(2).Selected Then
            Call cmdInsertData_Click(cmdInsertLayer2, Nothing)
        End If
    End Sub


    'Drag and drop processing
    Private Sub lstVariable_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
     Handles lstVariable.MouseMove, lstData.MouseMove, lstLayer1.MouseMove, lstLayer2.MouseMove
        ' A drag starts only with the left button held and an item selected. m_Source records the
        ' origin list for DragDrop.
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            With CType(sender, ListBox)
                If .SelectedIndex = -1 Then Exit Sub
                m_Source = CType(sender, ListBox)
                ' DoDragDrop returns only after the drop ends, so by then DragDrop has already
                ' used and cleared m_Source.
                .DoDragDrop(.SelectedItem, DragDropEffects.Move)
            End With
        End If
    End Sub

    Private Sub lstVariable_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) _
     Handles lstVariable.DragEnter, lstData.DragEnter, lstLayer1.DragEnter, lstLayer2.DragEnter
        ' Only Variable objects are accepted, so the list items must be Variable instances for any
        ' drop to happen.
        If e.Data.GetDataPresent(GetType(Variable)) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub


    Private Sub lstVariable_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) _
     Handles lstVariable.DragDrop, lstData.DragDrop, lstLayer1.DragDrop, lstLayer2.DragDrop

        ' Dropping back onto the source list moves nothing.
        If sender Is m_Source Then
            'Do nothing only clean up m_source
            m_Source = Nothing
            Exit Sub
        End If

        If m_Source Is lstData Then
            ' Same redirect as the layer 2 button: a drop onto layer 2 with layer 1 empty lands in
            ' layer 1.
            If (sender Is lstLayer2) AndAlso lstLayer1.Items.Count = 0 Then
                sender = lstLayer1
                exbData.Groups(1).Selected = True
            End If
            STAT.ColumnMove(m_Source, CType(sender, ListBox), STAT.ColumnType.All, "", False)

        ElseIf m_Source Is lstLayer1 Then
            ' Dragging the only layer 1 item to layer 2 would leave layer 1 empty with layer 2
            ' filled. The drop is refused with a beep.
            If lstLayer1.Items.Count = 1 AndAlso (sender Is lstLayer2) Then
                Beep()
                m_Source = Nothing
                Exit Sub
            End If

            ' When the target is lstData, the numeric type filter and prompt apply; every other
            ' target takes all types.
            STAT.ColumnMove(m_Source, CType(sender, ListBox), If(sender Is lstData, m_DataType, STAT.ColumnType.All), If(sender Is lstData, VST.mainres.GetString("select.numeric"), ""), False)
            If lstLayer1.Items.Count = 0 AndAlso lstLayer2.Items.Count > 0 Then
                STAT.ColumnMove(lstLayer2, lstLayer1, STAT.ColumnType.All, "", False)
            End If

        ElseIf m_Source Is lstLayer2 Then
            STAT.ColumnMove(m_Source, CType(sender, ListBox), If(sender Is lstData, m_DataType, STAT.ColumnType.All), If(sender Is lstData, VST.mainres.GetString("select.numeric"), ""), False)

        ElseIf m_Source Is lstVariable Then
            If (sender Is lstLayer2) AndAlso lstLayer1.Items.Count = 0 Then
                sender = lstLayer1
                exbData.Groups(1).Selected = True
            End If

            STAT.ColumnMove(m_Source, CType(sender, ListBox), If(sender Is lstData, m_DataType, STAT.ColumnType.All), If(sender Is lstData, VST.mainres.GetString("select.numeric"), ""), False)
        End If

        ' Cleared on every path, so a later button move or drop does not act on a stale source.
        m_Source = Nothing
    End Sub


    Private Sub frmSummaryMean_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        hlpevent.Handled = True
        ' Handled stops the request from being passed further, so only this topic opens.
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub

    Private Sub lstVariable_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles lstVariable.HelpRequested
        hlpevent.Handled = True
        ' Marking the request handled keeps the form-level handler from also showing the general
        ' topic.
        STAT.ShowHelpTopic(Me, m_HelpTopicSelectVariable)
    End Sub


    Private Sub exbData_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles exbData.DragOver
        Dim x, y As Integer
        Dim grp As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        ' Turns the screen drag point into a point on exbData by subtracting the form and
        ' tab-control positions and the fixed offsets 8 and 52.
        x = e.X - (Me.Location.X) - tabOptions.Location.X - 8
        y = e.Y - (Me.Location.Y) - tabOptions.Location.Y - 52

        grp = Me.exbData.GroupFromPoint(x, y)
        ' Hovering over a group during a drag selects it. That also changes which list a later
        ' double-click in lstVariable targets.
        If Not grp Is Nothing AndAlso Not grp.Selected Then grp.Selected = True
    End Sub

End Class
