' Event handlers for a dialog where the user moves columns from the list lstVariable into the
' target lists lstVariable1, lstVariable2, lstData and lstFactor, and back again. A move can be
' made with the insert buttons, by double-clicking, or by drag and drop. The m_Insert* flags are
' set when a list gets focus, and they decide which way each button moves an item. m_Source
' records the list a drag started from and is cleared after every move. The first variable in
' lstFactor fills the two sample combo boxes, the radio buttons set m_Tails, and txtLevel turns
' the keypad decimal key into the current culture's separator.
Option Explicit On 

Imports Infragistics.Win.UltraWinExplorerBar
Imports GaldaNex.STAT
Imports System.Globalization

Partial Public Class frmNonParamMW
    Inherits System.Windows.Forms.Form

#Region " Control Event Handlers (alphabetically) "

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shared by all three radio buttons; the checked one decides m_Tails, and if none is checked
    ''' the previous value stays.
    ''' </summary>
    Private Sub rdbHypTwoSided_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbHypTwoSided.CheckedChanged, rdbHypRightSided.CheckedChanged, rdbHypLeftSided.CheckedChanged

        If Me.rdbHypTwoSided.Checked Then
            m_Tails = AlternativeHypothesis.TwoSided
        ElseIf Me.rdbHypRightSided.Checked Then
            m_Tails = AlternativeHypothesis.RightSided
        ElseIf Me.rdbHypLeftSided.Checked Then
            m_Tails = AlternativeHypothesis.LeftSided
        End If

    End Sub

    ''' <summary>
    ''' KeyDown fires before KeyPress, so this flag tells the following KeyPress whether the key
    ''' came from the numeric keypad's decimal key.
    ''' </summary>
    Private Sub txtLevel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLevel.KeyDown
        Me.m_CancelDecimalKey = (e.KeyCode = Keys.Decimal)
    End Sub

    Private Sub txtLevel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLevel.KeyPress
        ' Marking the press handled drops the keypad character, and the culture's separator is
        ' typed in its place; for example, under a culture using a comma, the keypad key enters
        ' "," and not ".".
        e.Handled = Me.m_CancelDecimalKey
        If e.Handled Then
            CType(sender, TextBox).SelectedText = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        End If
    End Sub

    ''' <summary>
    ''' The combos are filled from the first item in lstFactor, whatever the selected index is; Tag
    ''' holds the variable last loaded, so the combos are only refilled when that first item
    ''' changes.
    ''' </summary>
    Private Sub lstFactor_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) _
        Handles lstFactor.SelectedIndexChanged
        Select Case Me.lstFactor.SelectedIndex
            Case -1
                Me.cboSample1.Items.Clear()
                Me.cboSample2.Items.Clear()
                Me.lstFactor.Tag = Nothing
            Case Else
                If Not Me.lstFactor.Items(0) Is Me.lstFactor.Tag Then
                    Me.lstFactor.Tag = CType(Me.lstFactor.Items(0), Variable)
                    With CType(Me.lstFactor.Items(0), Variable)
                        ' Tag is already set here, so a variable with no levels is not looked at
                        ' again until the first item changes.
                        If .Levels.Length = 0 Then
                            Return
                        End If
                        Me.cboSample1.Items.AddRange(.Levels)
                        Me.cboSample2.Items.AddRange(.Levels)
                        ' With levels A, B and C, sample 1 shows A and sample 2 shows B; with a
                        ' single level, both show it.
                        Me.cboSample1.SelectedIndex = 0
                        Me.cboSample2.SelectedIndex = 0
                        If .Levels.Length > 1 Then
                            Me.cboSample2.SelectedIndex = 1
                        End If
                    End With
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Focus on the source list makes every insert button show "[" and set its flag, so the next
    ''' click moves the selection from lstVariable into that button's target.
    ''' </summary>
    Private Sub lstVariable_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles lstVariable.Enter
        Me.cmdInsertVariable1.Text = "["
        Me.cmdInsertVariable2.Text = "["
        Me.cmdInsertData.Text = "["
        Me.cmdInsertFactor.Text = "["
        Me.m_InsertVariable1 = True
        Me.m_InsertVariable2 = True
        Me.m_InsertData = True
        Me.m_InsertFactor = True
    End Sub
    ''' <summary>
    ''' Focus on a target list switches only its own button to "\" and clears its flag, so a click
    ''' moves the selection back to lstVariable.
    ''' </summary>
    Private Sub lstVariable1_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles lstVariable1.Enter
        Me.cmdInsertVariable1.Text = "\"
        Me.m_InsertVariable1 = False
    End Sub
    Private Sub lstVariable2_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles lstVariable2.Enter
        Me.cmdInsertVariable2.Text = "\"
        Me.m_InsertVariable2 = False
    End Sub
    Private Sub lstData_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles lstData.Enter
        Me.cmdInsertData.Text = "\"
        Me.m_InsertData = False
    End Sub
    Private Sub lstFactor_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles lstFactor.Enter
        Me.cmdInsertFactor.Text = "\"
        Me.m_InsertFactor = False
    End Sub

    Private Sub cmdInsertFactor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertFactor.Click
        If Me.m_InsertFactor Then
            ' The last argument is True only when moving into the factor list, and the factor list
            ' accepts any column type.
            STAT.ColumnMove(Me.lstVariable, Me.lstFactor, STAT.ColumnType.All, "", True)
        Else
            STAT.ColumnMove(Me.lstFactor, Me.lstVariable, STAT.ColumnType.All, "", False)
        End If
        ' Clearing m_Source stops a drag source left over from an earlier gesture from affecting
        ' the next drop.
        Me.m_Source = Nothing
    End Sub

    Private Sub cmdInsertVariable1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertVariable1.Click
        If Me.m_InsertVariable1 Then
            ' Numeric targets accept only m_NumericType columns, and the select.numeric text is
            ' passed for use when the type does not match.
            STAT.ColumnMove(Me.lstVariable, Me.lstVariable1, Me.m_NumericType, VST.mainres.GetString("select.numeric"), False)
        Else
            STAT.ColumnMove(Me.lstVariable1, Me.lstVariable, STAT.ColumnType.All, "", False)
        End If
        Me.m_Source = Nothing
    End Sub
    Private Sub cmdInsertVariable2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertVariable2.Click
        If Me.m_InsertVariable2 Then
            STAT.ColumnMove(Me.lstVariable, Me.lstVariable2, Me.m_NumericType, VST.mainres.GetString("select.numeric"), False)
        Else
            STAT.ColumnMove(Me.lstVariable2, Me.lstVariable, STAT.ColumnType.All, "", False)
        End If
        Me.m_Source = Nothing
    End Sub
    Private Sub cmdInsertData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertData.Click
        If Me.m_InsertData Then
            STAT.ColumnMove(Me.lstVariable, Me.lstData, Me.m_NumericType, VST.mainres.GetString("select.numeric"), False)
        Else
            STAT.ColumnMove(Me.lstData, Me.lstVariable, STAT.ColumnType.All, "", False)
        End If
        Me.m_Source = Nothing
    End Sub


    ''' <summary>
    ''' Any of the five lists accepts a drop only if the data holds a Variable, which is what
    ''' lstVariable_MouseMove places there.
    ''' </summary>
    Private Sub lstVariable_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles lstVariable1.DragEnter, lstVariable2.DragEnter, lstFactor.DragEnter, lstData.DragEnter, lstVariable.DragEnter
        If e.Data.GetDataPresent(GetType(Variable)) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub lstVariable_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles lstVariable1.DragDrop, lstVariable2.DragDrop, lstFactor.DragDrop, lstData.DragDrop, lstVariable.DragDrop
        ' The Finally block clears m_Source even after the early return or an exception from
        ' ColumnMove.
        Try
            'avoid moving source to the same box!!!
            If sender Is Me.m_Source Then Return
            ' Moving back into the source list or into the factor list accepts any column type; the
            ' other target lists require the numeric type and show the numeric-selection message otherwise.
            If sender Is Me.lstVariable Then
                STAT.ColumnMove(Me.m_Source, CType(sender, ListBox), STAT.ColumnType.All, "", False)
            ElseIf sender Is Me.lstFactor Then
                STAT.ColumnMove(Me.m_Source, CType(sender, ListBox), STAT.ColumnType.All, "", True)
            Else
                STAT.ColumnMove(Me.m_Source, CType(sender, ListBox), Me.m_NumericType, VST.mainres.GetString("select.numeric"), sender Is Me.lstFactor)
            End If
        Finally
            Me.m_Source = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' DoDragDrop does not return until the drop ends, so m_Source stays set while
    ''' lstVariable_DragDrop runs on the target list.
    ''' </summary>
    Private Sub lstVariable_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lstVariable1.MouseMove, lstVariable2.MouseMove, lstFactor.MouseMove, lstData.MouseMove, lstVariable.MouseMove
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            With CType(sender, ListBox)
                ' Without a selected item there is nothing to drag, and m_Source is left as it
                ' was.
                If .SelectedIndex = -1 Then Return
                Me.m_Source = CType(sender, ListBox)
                .DoDragDrop(.SelectedItem, DragDropEffects.Move)
            End With
        End If
    End Sub

    ''' <summary>
    ''' The four double-click handlers call the matching button handler with Nothing arguments,
    ''' which those handlers ignore; the direction comes from the m_Insert* flag last set by the
    ''' Enter handlers.
    ''' </summary>
    Private Sub lstVariable1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable1.MouseDown
        If e.Clicks = 2 AndAlso e.Button = MouseButtons.Left Then
            cmdInsertVariable1_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub lstVariable2_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable2.MouseDown
        If e.Clicks = 2 AndAlso e.Button = MouseButtons.Left Then
            cmdInsertVariable2_Click(Nothing, Nothing)
        End If

    End Sub

    Private Sub lstData_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstData.MouseDown
        If e.Clicks = 2 AndAlso e.Button = MouseButtons.Left Then
            cmdInsertData_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub lstFactor_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstFactor.MouseDown
        If e.Clicks = 2 AndAlso e.Button = MouseButtons.Left Then
            cmdInsertFactor_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Setting Handled keeps the request from going on to the default help processing.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, Me.m_HelpTopic)
    End Sub

    ''' <summary>
    ''' The source list has its own topic, and marking it handled keeps the form-level handler from
    ''' showing the general topic as well.
    ''' </summary>
    Private Sub lstVariable_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles lstVariable.HelpRequested
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, Me.m_HelpTopicSelectVariable)
    End Sub
    Private Sub exbData_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles exbData.DragOver
        Dim grp As UltraExplorerBarGroup
        Dim x, y As Integer
        ' DragEventArgs gives screen coordinates, and these are shifted by the form and tab
        ' positions and fixed offsets; for example, e.X = 500 with the form at 100 and the tab at
        ' 20 gives x = 372.
        x = e.X - Me.Location.X - Me.tabOptions.Location.X - 8
        y = e.Y - Me.Location.Y - Me.tabOptions.Location.Y - 52
        grp = Me.exbData.GroupFromPoint(x, y)
        ' The group under the pointer is selected during a drag, and one that is already selected
        ' is left alone.
        If Not grp Is Nothing AndAlso Not grp.Selected Then
            grp.Selected = True
        End If
    End Sub

#End Region

End Class
