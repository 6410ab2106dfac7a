' Drives the controls of a two-sample test dialog. It edits a tab-stop list, records the chosen
' alternative hypothesis, and swaps the keypad decimal key for the current culture's separator. It
' also fills two sample combos from the levels of the first factor variable, and moves variables
' between lstVariable and four target lists by button, double-click or drag and drop. The Enter
' handlers set the m_Insert flags, which decide which way each insert button moves items.
' MouseMove stores the drag source in m_Source before the drop handler reads it, and every move
' path clears m_Source afterwards. KeyDown must set m_CancelDecimalKey before KeyPress reads it.
#Region "Imports"

Imports System.Globalization
#End Region

Partial Public Class frmParamTTestTwo
    Inherits System.Windows.Forms.Form

#Region "Member Variables"

#End Region

#Region "Controls"

#End Region

#Region "Control Event Handlers"

    ''' <summary>
    ''' Removes the selected tab stop and blanks the text, which leaves nothing for Set to apply.
    ''' </summary>
    Private Sub cmdTabClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdTabClear.Click

        With cboTabStop

            ' Typed text that matches no list entry leaves the index at -1, so there is nothing to
            ' remove.
            If .SelectedIndex = -1 Then Return

            .Items.Remove(.SelectedItem)
            .Text = ""
            .Focus()

        End With ' cboTabStop

        cmdTabSet.Enabled = False
        ' Called directly so the Clear button's enabled state is recomputed after the removal.
        cboTabStop_SelectedIndexChanged(Nothing, Nothing)

    End Sub

    Private Sub cboTabStop_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboTabStop.TextChanged

        ' Set is enabled only while the combo holds text, typed or selected.
        cmdTabSet.Enabled = cboTabStop.Text <> ""

    End Sub

    Private Sub cmdTabSet_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdTabSet.Click

        ' The Clear button is refreshed only when SetTabStop returns True.
        If STAT.SetTabStop(cboTabStop) Then cboTabStop_SelectedIndexChanged(Nothing, Nothing)

    End Sub

    Private Sub cboTabStop_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cboTabStop.KeyUp

        ' Enter works as a shortcut for the Set button.
        If e.KeyCode = Keys.Enter Then cmdTabSet_Click(Nothing, Nothing)

    End Sub

    Private Sub cboTabStop_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboTabStop.SelectedIndexChanged

        ' Clear is enabled only for an entry chosen from the list, not for free-typed text.
        cmdTabClear.Enabled = cboTabStop.SelectedIndex <> -1

    End Sub

    ''' <summary>
    ''' All three radio buttons share this handler, and it fires for the button that unchecks as
    ''' well as the one that checks. Reading the current Checked states makes m_Tails end on the
    ''' checked button. If none is checked, m_Tails keeps its last value.
    ''' </summary>
    Private Sub rdbHypTwoSided_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdbHypTwoSided.CheckedChanged, rdbHypRightSided.CheckedChanged, rdbHypLeftSided.CheckedChanged

        If rdbHypTwoSided.Checked Then

            m_Tails = STAT.AlternativeHypothesis.TwoSided

        ElseIf rdbHypRightSided.Checked Then

            m_Tails = STAT.AlternativeHypothesis.RightSided

        ElseIf rdbHypLeftSided.Checked Then

            m_Tails = STAT.AlternativeHypothesis.LeftSided

        End If

    End Sub

    Private Sub txtLevel_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtLevel.KeyDown, txtMultiplier.KeyDown

        ' Records only whether the numeric-keypad decimal key was pressed, for the KeyPress that
        ' follows.
        m_CancelDecimalKey = (e.KeyCode = Keys.Decimal)

    End Sub

    Private Sub txtLevel_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtLevel.KeyPress, txtMultiplier.KeyPress

        ' Suppresses the keypad character and inserts the culture's separator in its place,
        ' replacing any selected text. In a culture whose separator is a comma, keypad "."
        ' therefore types ",".
        e.Handled = m_CancelDecimalKey
        If e.Handled Then CType(sender, TextBox).SelectedText = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator

    End Sub

    Private Sub cboMeanOption_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboMeanOption.SelectedValueChanged

        ' The multiplier box is enabled unless the selected option's Data converts to zero.
        txtMultiplier.Enabled = CType(CType(cboMeanOption.SelectedItem, XData).Data, Integer) <> 0

    End Sub

    Private Sub lstFactor_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstFactor.SelectedIndexChanged

        ' With no factor selected, both sample combos are emptied and the cached factor in Tag is
        ' dropped.
        If lstFactor.SelectedIndex = -1 Then

            With cboSample1
                .Items.Clear()
            End With

            With cboSample2
                .Items.Clear()
            End With

            lstFactor.Tag = Nothing

        Else

            ' Tag caches the factor whose levels were loaded, so the combos are refilled only when
            ' the first item in lstFactor changes. The check uses Items(0), not the selected item.
            If lstFactor.Items(0) IsNot lstFactor.Tag Then

                lstFactor.Tag = CType(lstFactor.Items(0), Variable)

                With CType(lstFactor.Items(0), Variable)

                    ' The new factor is already cached in Tag at this point, so a factor with no
                    ' levels is not reprocessed on later selection changes.
                    If .Levels.Length = 0 Then Return

                    cboSample1.Items.AddRange(CType(.Levels, Object()))

                    cboSample2.Items.AddRange(CType(.Levels, Object()))

                    cboSample1.SelectedIndex = 0
                    cboSample2.SelectedIndex = 0

                    ' With three levels, Sample1 starts on level 0 and Sample2 on level 1. With a
                    ' single level, both start on level 0.
                    If .Levels.Length > 1 Then cboSample2.SelectedIndex = 1

                End With ' lstFactor.Item(0)

            End If ' lstFactor.Items(0) IsNot lstFactor.Tag

        End If ' lstFactor.SelectedIndex = -1

    End Sub

#End Region

#Region "Drag & Drop"


    ''' <summary>
    ''' Focusing the source list points every insert button at its target ("[" glyph, flag True), so
    ''' a click moves items out of lstVariable.
    ''' </summary>
    Private Sub lstVariable_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles lstVariable.Enter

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
    ''' Focusing a target list turns only its own button around, so a click sends items back to
    ''' lstVariable. The other buttons keep their direction.
    ''' </summary>
    Private Sub lstVariable1_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles lstVariable1.Enter

        cmdInsertVariable1.Text = "\"
        m_InsertVariable1 = False

    End Sub

    Private Sub lstVariable2_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles lstVariable2.Enter

        cmdInsertVariable2.Text = "\"
        m_InsertVariable2 = False

    End Sub

    Private Sub lstData_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles lstData.Enter

        cmdInsertData.Text = "\"
        m_InsertData = False

    End Sub

    Private Sub lstFactor_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles lstFactor.Enter

        cmdInsertFactor.Text = "\"
        m_InsertFactor = False

    End Sub

    Private Sub cmdInsertFactor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdInsertFactor.Click

        If m_InsertFactor Then
            ' Only moves into lstFactor pass True as the last argument. Moves back to lstVariable
            ' accept all column types and carry no message.
            STAT.ColumnMove(lstVariable, lstFactor, STAT.ColumnType.All, "", True)
        Else
            STAT.ColumnMove(lstFactor, lstVariable, STAT.ColumnType.All, "", False)
        End If

        ' Clearing m_Source here keeps a stale drag source from reaching a later drop.
        m_Source = Nothing

    End Sub

    Private Sub cmdInsertVariable1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdInsertVariable1.Click

        If m_InsertVariable1 Then
            ' Moves into numeric targets are limited to m_NumericType, with the "select.numeric"
            ' resource string passed as the message.
            STAT.ColumnMove(lstVariable, lstVariable1, m_NumericType, VST.mainres.GetString("select.numeric"), False)
        Else
            STAT.ColumnMove(lstVariable1, lstVariable, STAT.ColumnType.All, "", False)
        End If

        m_Source = Nothing

    End Sub

    Private Sub cmdInsertVariable2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdInsertVariable2.Click

        If m_InsertVariable2 Then
            STAT.ColumnMove(lstVariable, lstVariable2, m_NumericType, VST.mainres.GetString("select.numeric"), False)
        Else
            STAT.ColumnMove(lstVariable2, lstVariable, STAT.ColumnType.All, "", False)
        End If

        m_Source = Nothing

    End Sub

    Private Sub cmdInsertData_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdInsertData.Click

        If m_InsertData Then
            STAT.ColumnMove(lstVariable, lstData, m_NumericType, VST.mainres.GetString("select.numeric"), False)
        Else
            STAT.ColumnMove(lstData, lstVariable, STAT.ColumnType.All, "", False)
        End If

        m_Source = Nothing

    End Sub

    Private Sub lstVariable_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) _
                 Handles lstVariable.DragEnter, lstFactor.DragEnter, _
                 lstVariable1.DragEnter, lstVariable2.DragEnter, lstData.DragEnter

        ' Do we have variable items to drop on the target?

        If e.Data.GetDataPresent(GetType(Variable)) Then
            ' Only a Variable payload is accepted, so other dragged data shows the no-drop cursor.
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub

    ''' <summary>
    ''' The dropped payload is not read; the move uses the list that MouseMove stored in m_Source.
    ''' </summary>
    Private Sub lstVariable_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) _
                Handles lstVariable.DragDrop, lstFactor.DragDrop, _
                lstVariable1.DragDrop, lstVariable2.DragDrop, lstData.DragDrop

        Try

            ' If in same listbox, do not do anything.

            If sender Is m_Source Then

                Return

            ElseIf sender Is lstVariable Then

                ' Dropping on lstVariable or lstFactor accepts any column type, while the three
                ' numeric targets use m_NumericType.
                STAT.ColumnMove(m_Source, CType(sender, ListBox), STAT.ColumnType.All, "", False)

            ElseIf sender Is lstFactor Then

                STAT.ColumnMove(m_Source, CType(sender, ListBox), STAT.ColumnType.All, "", True)

            Else

                STAT.ColumnMove(m_Source, CType(sender, ListBox), m_NumericType, VST.mainres.GetString("select.numeric"), False)

            End If

        Finally

            ' Runs on the early return and on exceptions too, so m_Source never outlives one drag.
            m_Source = Nothing

        End Try

    End Sub

    Private Sub lstVariable_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles _
                lstVariable.MouseMove, lstFactor.MouseMove, _
                lstVariable1.MouseMove, lstVariable2.MouseMove, lstData.MouseMove

        ' The bitwise test still counts the left button when other buttons are held with it.
        If ((CType(e.Button, Integer) And CType(MouseButtons.Left, Integer)) = CType(MouseButtons.Left, Integer)) Then

            Dim ctrl As ListBox = CType(sender, ListBox)

            If ctrl.SelectedIndex = -1 Then

                Return

            Else

                ' m_Source must be set before DoDragDrop, which does not return until the drag
                ' ends and the drop handler has run.
                m_Source = CType(sender, ListBox)
                ctrl.DoDragDrop(ctrl.SelectedItem, DragDropEffects.Move)

            End If

        End If

    End Sub

    Private Sub lstVariable1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lstVariable1.MouseDown

        ' A left double-click acts like pressing this list's insert button, in whatever direction
        ' the button currently points.
        If (e.Clicks = 2) AndAlso (e.Button = MouseButtons.Left) Then

            cmdInsertVariable1_Click(Nothing, Nothing)

        End If

    End Sub

    Private Sub lstVariable2_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lstVariable2.MouseDown

        If (e.Clicks = 2) AndAlso (e.Button = MouseButtons.Left) Then

            cmdInsertVariable2_Click(Nothing, Nothing)

        End If

    End Sub

    Private Sub lstData_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lstData.MouseDown

        If (e.Clicks = 2) AndAlso (e.Button = MouseButtons.Left) Then

            cmdInsertData_Click(Nothing, Nothing)

        End If

    End Sub

    Private Sub lstFactor_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lstFactor.MouseDown

        If (e.Clicks = 2) AndAlso (e.Button = MouseButtons.Left) Then

            cmdInsertFactor_Click(Nothing, Nothing)

        End If

    End Sub

#End Region

#Region "Help Event Handlers"

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As HelpEventArgs) Handles Me.HelpRequested

        ' Marking the event handled stops the F1 request from bubbling further and showing a
        ' second topic.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)

    End Sub

    Private Sub lstVariable_HelpRequested(ByVal sender As Object, ByVal hlpevent As HelpEventArgs) _
    Handles lstVariable.HelpRequested

        hlpevent.Handled = True
        ' The variable list shows its own help topic instead of the form's topic.
        STAT.ShowHelpTopic(Me, m_HelpTopicSelectVariable)

    End Sub

#End Region

#Region "Explorer Bar Event Handlers"

    Private Sub exbData_DragOver(ByVal sender As Object, ByVal e As DragEventArgs) Handles exbData.DragOver

        ' Drag coordinates are screen-based. Subtracting the form and tab-control positions, plus
        ' fixed offsets, converts them into explorer-bar coordinates for GroupFromPoint.
        Dim curX As Integer = e.X - Me.Location.X
        Dim curY As Integer = e.Y - Me.Location.Y
        Dim grp As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = exbData.GroupFromPoint(curX - tabOptions.Location.X - 8, curY - tabOptions.Location.Y - 52)
        If grp IsNot Nothing Then
            ' Selecting the group under the cursor lets a drag open a group just by hovering over
            ' it.
            If Not grp.Selected Then grp.Selected = True
        End If

    End Sub

#End Region

End Class
