' Handles the events of a dialog that sets up a non-parametric test. The dialog covers the
' direction of the alternative hypothesis, entry of the test level, and moving Variable items
' between the source list lstVariable and the target lists lstVariable1, lstVariable2, lstData and
' lstFactor. Items move by the insert buttons, by double-click, or by drag-and-drop, and all three
' routes end in STAT.ColumnMove. The m_Insert* flags, set by the lists' Enter handlers, decide
' whether each button adds to or removes from its target. m_Source is recorded when a drag starts,
' read on drop, and cleared after every move. The factor's levels fill the two sample combo boxes.
#Region " Imports "

Imports VB = Microsoft.VisualBasic
Imports Infragistics.Win.UltraWinExplorerBar

#End Region

Partial Public Class frmNonParamRhoK
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region " Class Variables "

#End Region

#Region " Option Setting Events and Methods "

    Private Sub cmdCancel_Click( _
                ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles cmdCancel.Click

        Me.Close()
    End Sub
    ''' <summary>
    ''' One handler serves all three radio buttons and reads which one is checked rather than using
    ''' sender, so the event raised when the old button unchecks just repeats the same result; if
    ''' none is checked, m_Tails keeps its value.
    ''' </summary>
    Private Sub rdbHypTwoSided_CheckedChanged( _
                ByVal sender As Object, _
                ByVal e As EventArgs) Handles rdbHypTwoSided.CheckedChanged, _
                                              rdbHypRightSided.CheckedChanged, _
                                              rdbHypLeftSided.CheckedChanged
        If rdbHypTwoSided.Checked Then
            m_Tails = STAT.AlternativeHypothesis.TwoSided
        ElseIf rdbHypRightSided.Checked Then
            m_Tails = STAT.AlternativeHypothesis.RightSided
        ElseIf rdbHypLeftSided.Checked Then
            m_Tails = STAT.AlternativeHypothesis.LeftSided
        End If
    End Sub
    ''' <summary>
    ''' KeyDown fires before KeyPress, so this flag tells the following KeyPress whether the key was
    ''' the numeric keypad decimal key.
    ''' </summary>
    Private Sub txtLevel_KeyDown(ByVal sender As Object, _
                                 ByVal e As KeyEventArgs) Handles txtLevel.KeyDown
        m_CancelDecimalKey = e.KeyCode = Keys.Decimal
    End Sub
    Private Sub txtLevel_KeyPress(ByVal sender As Object, _
                                  ByVal e As KeyPressEventArgs) Handles txtLevel.KeyPress
        ' The character the keypad produced is dropped, and the current culture's decimal
        ' separator replaces the selection at the caret instead; in a culture that writes decimals
        ' with a comma, the keypad key then enters a comma.
        e.Handled = m_CancelDecimalKey
        If e.Handled Then
            CType(sender, TextBox).SelectedText = System.Globalization _
                      .CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        End If
    End Sub

    Private Sub lstFactor_SelectedIndexChanged(ByVal sender As Object, _
                                               ByVal e As System.EventArgs) _
                                  Handles lstFactor.SelectedIndexChanged
        ' With no selection, both sample lists are emptied and the cached factor is forgotten, so
        ' the next factor loads fresh.
        If lstFactor.SelectedIndex = -1 Then
            cboSample1.Items.Clear()
            cboSample2.Items.Clear()
            lstFactor.Tag = Nothing
        ElseIf lstFactor.Items.Item(0) IsNot lstFactor.Tag Then
            ' Tag is set before the level count is checked, so a factor with no levels is still
            ' marked as loaded.
            lstFactor.Tag = CType(lstFactor.Items.Item(0), Variable)
            With CType(lstFactor.Items.Item(0), Variable)
                If .Levels.Length = 0 Then Exit Sub
                cboSample1.Items.AddRange(.Levels)
                cboSample2.Items.AddRange(.Levels)
                cboSample1.SelectedIndex = 0
                cboSample2.SelectedIndex = 0
                ' With levels A, B, C, Sample 1 shows A and Sample 2 shows B; with a single level,
                ' both show that level.
                If .Levels.Length > 1 Then cboSample2.SelectedIndex = 1
            End With
        End If
    End Sub
#End Region

#Region " Sources Events and Methods "

    ''' <summary>
    ''' Focusing the source list switches all four buttons to the insert direction, shown as "[".
    ''' </summary>
    Private Sub lstVariable_Enter(ByVal sender As Object, _
                                  ByVal e As System.EventArgs) Handles lstVariable.Enter
        cmdInsertVariable1.Text = "["
        cmdInsertVariable2.Text = "["
        cmdInsertData.Text = "["
        cmdInsertFactor.Text = "["
        m_InsertVariable1 = True
        m_InsertVariable2 = True
        m_InsertData = True
        m_InsertFactor = True
    End Sub
    ''' <summary>
    ''' Focusing a target list switches only its own button to the remove direction, shown as "\",
    ''' and leaves the others as they were.
    ''' </summary>
    Private Sub lstVariable1_Enter(ByVal sender As Object, _
                                   ByVal e As System.EventArgs) Handles lstVariable1.Enter
        cmdInsertVariable1.Text = "\"
        m_InsertVariable1 = False
    End Sub
    Private Sub lstVariable2_Enter(ByVal sender As Object, _
                                   ByVal e As System.EventArgs) Handles lstVariable2.Enter
        cmdInsertVariable2.Text = "\"
        m_InsertVariable2 = False
    End Sub
    Private Sub lstData_Enter(ByVal sender As Object, _
                              ByVal e As System.EventArgs) Handles lstData.Enter
        cmdInsertData.Text = "\"
        m_InsertData = False
    End Sub
    Private Sub lstFactor_Enter(ByVal sender As Object, _
                                ByVal e As System.EventArgs) Handles lstFactor.Enter
        cmdInsertFactor.Text = "\"
        m_InsertFactor = False
    End Sub

    Private Sub cmdInsertFactor_Click(ByVal sender As Object, _
                                      ByVal e As System.EventArgs) Handles cmdInsertFactor.Click
        Try
            If m_InsertFactor Then
                ' Only one factor is allowed, so inserting is refused when a factor is already
                ' present or several variables are selected.
                If lstFactor.Items.Count > 0 OrElse _
                   lstVariable.SelectedItems.Count > 1 Then
                    MsgBox(VST.mainres.GetString("select.one.only"), _
                           MsgBoxStyle.Exclamation)
                Else
                    ' The final argument is True only for moves into lstFactor, here and on drop;
                    ' every other move passes False.
                    STAT.ColumnMove(lstVariable, lstFactor, STAT.ColumnType.All, "", True)
                End If
            Else
                STAT.ColumnMove(lstFactor, lstVariable, STAT.ColumnType.All, "", False)
            End If
        Finally
            ' Finally clears the drag source even when the message box is shown or ColumnMove
            ' throws.
            m_Source = Nothing
        End Try
    End Sub
    Private Sub cmdInsertVariable1_Click(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) Handles cmdInsertVariable1.Click
        If m_InsertVariable1 Then
            ' Moves into a response list pass m_ResponseType and the numeric-selection message to
            ' ColumnMove; moves back to lstVariable pass ColumnType.All and an empty message.
            STAT.ColumnMove(lstVariable, lstVariable1, m_ResponseType, _
                       VST.mainres.GetString("select.numeric"), False)
        Else
            STAT.ColumnMove(lstVariable1, lstVariable, STAT.ColumnType.All, "", False)
        End If
        ' Clearing m_Source keeps a later drop from using the list of an earlier drag.
        m_Source = Nothing
    End Sub
    Private Sub cmdInsertVariable2_Click(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) Handles cmdInsertVariable2.Click
        If m_InsertVariable2 Then
            STAT.ColumnMove(lstVariable, lstVariable2, m_ResponseType, _
                       VST.mainres.GetString("select.numeric"), False)
        Else
            STAT.ColumnMove(lstVariable2, lstVariable, STAT.ColumnType.All, "", False)
        End If
        m_Source = Nothing
    End Sub
    Private Sub cmdInsertData_Click(ByVal sender As Object, _
                                    ByVal e As EventArgs) Handles cmdInsertData.Click
        If m_InsertData Then
            STAT.ColumnMove(lstVariable, lstData, m_ResponseType, _
                       VST.mainres.GetString("select.numeric"), False)
        Else
            STAT.ColumnMove(lstData, lstVariable, STAT.ColumnType.All, "", False)
        End If
        m_Source = Nothing
    End Sub
#End Region

#Region " Transfer Events and Methods "

    Private Sub lstVariable_DragEnter(ByVal sender As Object, _
                                      ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragEnter, _
                                                                                    lstFactor.DragEnter, _
                                                                                    lstVariable1.DragEnter, _
                                                                                    lstVariable2.DragEnter, _
                                                                                    lstData.DragEnter
        ' Only a Variable payload may be dropped; anything else shows the no-drop cursor.
        If e.Data.GetDataPresent(GetType(Variable)) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    Private Sub lstVariable_DragDrop(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragDrop, _
                                                                                   lstFactor.DragDrop, _
                                                                                   lstVariable1.DragDrop, _
                                                                                   lstVariable2.DragDrop, _
                                                                                   lstData.DragDrop
        Try
            ' A drop onto the list the drag started from is ignored.
            If sender Is m_Source Then Exit Sub
            If sender Is lstFactor Then
                ' Here sender Is lstFactor is always True, so this call matches the factor
                ' button's insert call.
                STAT.ColumnMove(m_Source, sender, STAT.ColumnType.All, "", sender Is lstFactor)
            ElseIf sender Is lstVariable1 OrElse sender Is lstVariable2 OrElse sender Is lstData Then
                ' Drops onto the response lists use the same type filter and message as their
                ' insert buttons.
                STAT.ColumnMove(m_Source, sender, m_ResponseType, VST.mainres.GetString("select.numeric"), False)
            Else
                STAT.ColumnMove(m_Source, sender, STAT.ColumnType.All, "", False)
            End If
        Finally
            ' The drag source is cleared whether or not the move succeeds.
            m_Source = Nothing
        End Try
    End Sub
    Private Sub lstVariable_MouseMove(ByVal sender As Object, _
                                      ByVal e As System.Windows.Forms.MouseEventArgs) _
                          Handles lstVariable.MouseMove, _
                                  lstVariable1.MouseMove, _
                                  lstVariable2.MouseMove, _
                                  lstFactor.MouseMove, _
                                  lstData.MouseMove

        ' The bitwise test still starts a drag when other buttons are held together with the left
        ' button.
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            With CType(sender, ListBox)
                If .SelectedIndex = -1 Then Exit Sub
                ' m_Source must be set before DoDragDrop, because DoDragDrop blocks until the drop
                ' ends and the DragDrop handler reads it.
                m_Source = CType(sender, ListBox)
                .DoDragDrop(.SelectedItem, DragDropEffects.Move)
            End With
        End If
    End Sub
    Private Sub lstVariable1_MouseDown(ByVal sender As Object, _
                                       ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable1.MouseDown
        ' By the second click the list has focus, so its Enter handler has set the flag to remove,
        ' and the double-clicked item goes back to lstVariable. The handler is called with Nothing
        ' because it does not use its arguments.
        If e.Clicks = 2 AndAlso _
           e.Button = MouseButtons.Left Then _
           cmdInsertVariable1_Click(Nothing, Nothing)
    End Sub
    Private Sub lstVariable2_MouseDown(ByVal sender As Object, _
                                       ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable2.MouseDown
        If e.Clicks = 2 AndAlso _
           e.Button = MouseButtons.Left Then _
           cmdInsertVariable2_Click(Nothing, Nothing)
    End Sub
    Private Sub lstData_MouseDown(ByVal sender As Object, _
                                  ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstData.MouseDown
        If e.Clicks = 2 AndAlso _
           e.Button = MouseButtons.Left Then _
           cmdInsertData_Click(Nothing, Nothing)
    End Sub
    Private Sub lstFactor_MouseDown(ByVal sender As Object, _
                                    ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstFactor.MouseDown
        If e.Clicks = 2 AndAlso _
           e.Button = MouseButtons.Left Then _
           cmdInsertFactor_Click(Nothing, Nothing)
    End Sub
    Private Sub exbData_DragOver(ByVal sender As Object, _
                                 ByVal e As System.Windows.Forms.DragEventArgs) Handles exbData.DragOver
        ' The drag position is in screen coordinates and is turned into explorer bar coordinates
        ' by subtracting the form and tab positions and fixed offsets. With e.X 500, form X 100
        ' and tab X 12, x is 500 - 100 - 12 - 8 = 380.
        Dim group As UltraExplorerBarGroup = exbData.GroupFromPoint(e.X - _
                    Me.Location.X - tabOptions.Location.X - 8, e.Y - Me.Location.Y - _
                    tabOptions.Location.Y - 52)
        ' The group under the pointer is selected during the drag, and only when it is not already
        ' selected.
        If Not group Is Nothing AndAlso Not group.Selected Then
            group.Selected = True
        End If
    End Sub

#End Region

End Class
