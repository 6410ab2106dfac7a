' Event handlers for a statistics options form that edit a tab-stop list, record the chosen
' alternative hypothesis, and move columns between a source list and four target lists. Column
' moves all go through ColumnMove, started by an insert button, a double-click on a target list,
' or drag and drop. The m_Insert flags, set when a list gains focus, decide which way each insert
' button moves columns. m_Source holds the list where a drag began until the drop or the next
' insert clears it.
Imports System.Globalization.CultureInfo
Imports System.Windows.Forms.DialogResult
Imports FarPoint.Win.Spread
Imports FarPoint.Win
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinToolTip
Imports Infragistics.Shared
Imports Infragistics.Win
Imports GaldaNex.RichText

Partial Public Class frmParamTTestPaired

    Inherits System.Windows.Forms.Form


    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        Close()

    End Sub


    ''' <summary>
    ''' Removes the selected tab stop and does nothing when none is selected. Set is then disabled
    ''' because the box is now empty. The selection handler is called directly to recompute the
    ''' Clear button's state.
    ''' </summary>
    Private Sub cmdTabClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTabClear.Click

        With cboTabStop

            If .SelectedIndex = -1 Then Exit Sub

            .Items.Remove(.SelectedItem)
            .Text = ""
            .Focus()

        End With

        cmdTabSet.Enabled = False

        cboTabStop_SelectedIndexChanged(Nothing, Nothing)

    End Sub
    
    Private Sub cboTabStop_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTabStop.TextChanged

        ' Set is enabled only while the box holds text, so an empty entry cannot be submitted.
        cmdTabSet.Enabled = (cboTabStop.Text <> "")

    End Sub

    Private Sub cmdTabSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabSet.Click

        ' SetTabStop works on the combo box itself; when it returns True the list may have
        ' changed, so the Clear button state is refreshed.
        If SetTabStop(cboTabStop) Then cboTabStop_SelectedIndexChanged(Nothing, Nothing)

    End Sub

    Private Sub cboTabStop_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTabStop.KeyUp

        ' Pressing Enter in the combo box acts as a click on Set.
        If e.KeyCode = Keys.Enter Then cmdTabSet_Click(Nothing, Nothing)

    End Sub

    Private Sub cboTabStop_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTabStop.SelectedIndexChanged

        cmdTabClear.Enabled = (cboTabStop.SelectedIndex <> -1)

    End Sub

    ''' <summary>
    ''' Shared by the three radio buttons. Each run reads the current checked state, so when the
    ''' handler fires for both the unchecked and the newly checked button, m_Tails ends on the
    ''' checked one. With none checked, m_Tails keeps its previous value.
    ''' </summary>
    Private Sub rdbHypTwoSided_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbHypTwoSided.CheckedChanged, rdbHypRightSided.CheckedChanged, rdbHypLeftSided.CheckedChanged

        If rdbHypTwoSided.Checked Then
            m_Tails = STAT.AlternativeHypothesis.TwoSided
        ElseIf rdbHypRightSided.Checked Then
            m_Tails = STAT.AlternativeHypothesis.RightSided
        ElseIf rdbHypLeftSided.Checked Then
            m_Tails = STAT.AlternativeHypothesis.LeftSided
        End If

    End Sub

    Private Sub txtLevel_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLevel.KeyDown, txtMultiplier.KeyDown

        ' KeyPress only sees the character, so KeyDown records whether the numeric keypad's
        ' decimal key was the one pressed, for both text boxes.
        m_CancelDecimalKey = (e.KeyCode = Keys.Decimal)

    End Sub

    Private Sub txtLevel_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLevel.KeyPress, txtMultiplier.KeyPress

        ' For the keypad decimal key, the typed character is suppressed and the current culture's
        ' decimal separator is inserted at the caret instead. In a culture that uses a comma, the
        ' key therefore yields a comma.
        e.Handled = m_CancelDecimalKey
        If e.Handled Then DirectCast(sender, TextBox).SelectedText = CurrentCulture.NumberFormat.NumberDecimalSeparator

    End Sub

    Private Sub cboMeanOption_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMeanOption.SelectedValueChanged

        ' The multiplier box is enabled only when the selected option's Data converts to a
        ' non-zero integer; an option whose Data is 0 disables it.
        txtMultiplier.Enabled = (CInt(DirectCast(cboMeanOption.SelectedItem, XData).Data) <> 0)

    End Sub

    ''' <summary>
    ''' Fills both sample combo boxes with the levels of the factor variable. Only the first item of
    ''' lstFactor is read, whichever item is selected. Tag remembers that variable so selecting the
    ''' same factor again does not add its levels twice.
    ''' </summary>
    Private Sub lstFactor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFactor.SelectedIndexChanged

        ' With no selection both combos and the Tag are cleared, so the next selection fills them
        ' again.
        If lstFactor.SelectedIndex = -1 Then
            cboSample1.Items.Clear()
            cboSample2.Items.Clear()
            lstFactor.Tag = Nothing
            Exit Sub
        End If

        If lstFactor.Items(0) Is lstFactor.Tag Then Exit Sub
        lstFactor.Tag = DirectCast(lstFactor.Items(0), Variable)

        With DirectCast(lstFactor.Items(0), Variable)

            ' Tag is already set here, so a factor with no levels leaves the combos empty and
            ' reselecting it does not retry.
            If .Levels.Length = 0 Then Exit Sub

            cboSample1.Items.AddRange(.Levels)
            cboSample2.Items.AddRange(.Levels)

            ' Sample 2 defaults to the second level when there is one. With levels A, B, C the
            ' defaults are A and B; with a single level both combos show it.
            cboSample1.SelectedIndex = 0
            cboSample2.SelectedIndex = 0
            If .Levels.Length > 1 Then
                cboSample2.SelectedIndex = 1
            End If

        End With

    End Sub

    ''' <summary>
    ''' Focus on the source list turns all four insert buttons to "[" and sets every flag to True,
    ''' so the next click moves the selected column into the matching target list.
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

    ''' <summary>
    ''' Focus on a target list flips only its own button to "\" and its flag to False, so a click
    ''' moves the column back to the source list. The other buttons keep their direction.
    ''' </summary>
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

        If m_InsertFactor Then
            ' Moves into the factor list accept any column type. Moves into the other target lists
            ' pass m_NumericType with the select.numeric resource string.
            ColumnMove(lstVariable, lstFactor, STAT.ColumnType.All, "", True)
        Else
            ColumnMove(lstFactor, lstVariable, STAT.ColumnType.All, "", False)
        End If
        ' Clearing m_Source stops a later drop from reusing an old drag source.
        m_Source = Nothing

    End Sub

    Private Sub cmdInsertVariable1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertVariable1.Click

        If m_InsertVariable1 Then
            ColumnMove(lstVariable, lstVariable1, m_NumericType, mainres.GetString("select.numeric"), False)
        Else
            ColumnMove(lstVariable1, lstVariable, STAT.ColumnType.All, "", False)
        End If
        m_Source = Nothing

    End Sub

    Private Sub cmdInsertVariable2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertVariable2.Click

        If m_InsertVariable2 Then
            ColumnMove(lstVariable, lstVariable2, m_NumericType, mainres.GetString("select.numeric"), False)
        Else
            ColumnMove(lstVariable2, lstVariable, STAT.ColumnType.All, "", False)
        End If
        m_Source = Nothing

    End Sub

    Private Sub cmdInsertData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertData.Click

        If m_InsertData Then
            ColumnMove(lstVariable, lstData, m_NumericType, mainres.GetString("select.numeric"), False)
        Else
            ColumnMove(lstData, lstVariable, STAT.ColumnType.All, "", False)
        End If
        m_Source = Nothing

    End Sub

    Private Sub lstVariable_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragEnter, lstVariable1.DragEnter, lstVariable2.DragEnter, lstData.DragEnter, lstFactor.DragEnter

        ' A move is offered only when the dragged data is a Variable, which the MouseMove handler
        ' supplies by passing the list's selected item.
        If e.Data.GetDataPresent(GetType(Variable)) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub

    Private Sub lstVariable_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragDrop, lstVariable1.DragDrop, lstVariable2.DragDrop, lstData.DragDrop, lstFactor.DragDrop

        Try

            ' Dropping on the list the drag started from does nothing. Drops on the source or
            ' factor list take any column type, and drops on the other lists take m_NumericType
            ' only.
            If sender Is m_Source Then Exit Sub

            If sender Is lstVariable Then
                ColumnMove(m_Source, DirectCast(sender, ListBox), STAT.ColumnType.All, "", False)
            ElseIf sender Is lstFactor Then
                ColumnMove(m_Source, DirectCast(sender, ListBox), STAT.ColumnType.All, "", True)
            Else
                ColumnMove(m_Source, DirectCast(sender, ListBox), m_NumericType, mainres.GetString("select.numeric"), False)
            End If

        Finally

            ' Runs even if ColumnMove throws, so a failed drop leaves no stale source.
            m_Source = Nothing

        End Try

    End Sub

    Private Sub lstVariable_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable.MouseMove, lstVariable1.MouseMove, lstVariable2.MouseMove, lstData.MouseMove, lstFactor.MouseMove

        ' Any move with the left button held and an item selected starts a drag.
        If (e.Button And MouseButtons.Left) <> MouseButtons.Left Then Exit Sub

        Dim lbxTmp As ListBox

        lbxTmp = DirectCast(sender, ListBox)
        If lbxTmp.SelectedIndex = -1 Then Exit Sub

        ' m_Source is set before DoDragDrop, which does not return until the drag ends, so the
        ' DragDrop handler knows which list to take the column from.
        m_Source = DirectCast(sender, ListBox)
        lbxTmp.DoDragDrop(lbxTmp.SelectedItem, DragDropEffects.Move)

        lbxTmp = Nothing

    End Sub

    Private Sub lstVariable1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable1.MouseDown

        ' A left double-click on a target list acts like its insert button.
        If e.Clicks = 2 AndAlso e.Button = MouseButtons.Left Then cmdInsertVariable1_Click(Nothing, Nothing)

    End Sub

    Private Sub lstVariable2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable2.MouseDown

        If e.Clicks = 2 AndAlso e.Button = MouseButtons.Left Then cmdInsertVariable2_Click(Nothing, Nothing)

    End Sub

    Private Sub lstData_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstData.MouseDown

        If e.Clicks = 2 AndAlso e.Button = MouseButtons.Left Then cmdInsertData_Click(Nothing, Nothing)

    End Sub

    Private Sub lstFactor_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstFactor.MouseDown

        If e.Clicks = 2 AndAlso e.Button = MouseButtons.Left Then cmdInsertFactor_Click(Nothing, Nothing)

    End Sub

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested

        ' Marking the event handled stops the default help processing from also running.
        hlpevent.Handled = True
        ShowHelpTopic(Me, m_HelpTopic)

    End Sub

    Private Sub lstVariable_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles lstVariable.HelpRequested

        ' Handling the event here keeps it from bubbling to the form, so the source list shows its
        ' own topic instead of the form's.
        hlpevent.Handled = True
        ShowHelpTopic(Me, m_HelpTopicSelectVariable)

    End Sub

    Private Sub exbData_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles exbData.DragOver

        Dim group As UltraExplorerBarGroup
        Dim X As Integer
        Dim Y As Integer

        ' Converts the drag point, given in screen coordinates, into a point relative to the
        ' explorer bar by subtracting the form and tab control locations and fixed offsets.
        X = e.X - Me.Location.X - tabOptions.Location.X - 8
        Y = e.Y - Me.Location.Y - tabOptions.Location.Y - 52

        ' The group under the pointer is selected while dragging, so hovering switches groups;
        ' with no group under the point nothing changes.
        group = exbData.GroupFromPoint(X, Y)
        If group Is Nothing Then Exit Sub

        If Not group.Selected Then
            group.Selected = True
        End If

    End Sub

End Class
