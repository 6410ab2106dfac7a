' Form code for a one-way ANOVA dialog that manages tab-stop entries, the alternative-hypothesis
' choice, decimal-key entry in two numeric boxes, moving columns between the variable list and the
' response, factor and data lists, and help requests. Column moves start from button clicks,
' double clicks or drag and drop, and all of them go through ColumnMove. The Enter handlers set
' m_InsertResponse, m_InsertFactor and m_InsertData, which decide the direction of the next button
' click. m_Source holds the list a drag started from until the drop handler uses it and clears it.
Imports System.Data
Imports System.Data.SqlTypes

Partial Public Class frmANOVAOneWay
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Names four post-hoc comparison methods: Fisher, Bonferroni, Sidak and Scheffe.
    ''' </summary>
    Private Enum PostHocPlot
        Fisher
        Bonferroni
        Sidak
        Scheffe
    End Enum

    Private Sub cmdTabClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cmdTabClear.Click

        ' Nothing is removed without a selection. After removal the text is cleared, so the set
        ' button is disabled until new text is typed.
        With cboTabStop
            If .SelectedIndex = -1 Then Exit Sub
            .Items.Remove(.SelectedItem)
            .Text = ""
            .Focus()
        End With
        cmdTabSet.Enabled = False
        ' Called directly rather than left to the event, so the clear button's state is recomputed
        ' from the index left after the removal.
        cboTabStop_SelectedIndexChanged(Nothing, Nothing)

    End Sub

    Private Sub cboTabStop_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cboTabStop.TextChanged
        ' The set button is enabled only while the box holds text. Clearing it, as cmdTabClear
        ' does, disables the button.
        cmdTabSet.Enabled = cboTabStop.Text <> ""
    End Sub

    Private Sub cmdTabSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cmdTabSet.Click

        ' The clear button is refreshed only when SetTabStop reports success.
        If SetTabStop(cboTabStop) Then cboTabStop_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles cboTabStop.KeyUp

        ' Enter in the combo box works the same as clicking the set button.
        If e.KeyCode = Keys.Enter Then cmdTabSet_Click(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cboTabStop.SelectedIndexChanged

        cmdTabClear.Enabled = (cboTabStop.SelectedIndex <> -1)
    End Sub

    Private Sub rdbHypTwoSided_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles rdbHypTwoSided.CheckedChanged, rdbHypRightSided.CheckedChanged, rdbHypLeftSided.CheckedChanged

        ' The three radio buttons share this handler, and CheckedChanged fires for both the one
        ' turning off and the one turning on. The chain therefore reads whichever is now checked.
        ' If none is checked, m_Tails keeps its earlier value.
        If rdbHypTwoSided.Checked Then
            m_Tails = AlternativeHypothesis.TwoSided
        ElseIf rdbHypRightSided.Checked Then
            m_Tails = AlternativeHypothesis.RightSided
        ElseIf rdbHypLeftSided.Checked Then
            m_Tails = AlternativeHypothesis.LeftSided
        End If

    End Sub


    Private Sub cboMeanOption_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The loading guard leaves the multiplier box alone while m_Loading is set. Otherwise the
        ' box is enabled only when the chosen item's Data converts to a nonzero integer.
        If m_Loading Then Exit Sub
        txtMultiplier.Enabled = (CInt(CType(cboMeanOption.SelectedItem, XData).Data) <> 0)
    End Sub

    Private Sub txtLevel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLevel.KeyDown, txtMultiplier.KeyDown
        ' KeyDown only records whether the numeric keypad decimal key was pressed. The KeyPress
        ' that follows acts on that flag.
        m_CancelDecimalKey = (e.KeyCode = Keys.Decimal)
    End Sub
    Private Sub txtLevel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLevel.KeyPress, txtMultiplier.KeyPress
        e.Handled = m_CancelDecimalKey
        ' The typed character is suppressed and the current culture's decimal separator replaces
        ' the selection or is inserted at the caret. For example, where the separator is a comma,
        ' the keypad decimal key enters a comma.
        If e.Handled Then CType(sender, TextBox).SelectedText = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
    End Sub

    Private Sub cboMeanOption_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMeanOption.SelectedValueChanged
        ' Same enabling rule as the index handler, but it runs even while loading.
        txtMultiplier.Enabled = (CInt(CType(cboMeanOption.SelectedItem, XData).Data) <> 0)
    End Sub

#Region " Drag and Drop Interface "

    Private Sub lstVariable_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles lstVariable.Enter
        ' Focusing the variable list puts all three insert buttons into insert mode.
        cmdInsertResponse.Text = "["
        cmdInsertFactor.Text = "["
        cmdInsertData.Text = "["
        m_InsertResponse = True
        m_InsertFactor = True
        m_InsertData = True
    End Sub

    Private Sub lstResponse_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles lstResponse.Enter
        ' Focusing a target list puts only its own button into removal mode. The other buttons
        ' keep their state.
        cmdInsertResponse.Text = "\"
        m_InsertResponse = False
    End Sub

    Private Sub lstFactor_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles lstFactor.Enter
        cmdInsertFactor.Text = "\"
        m_InsertFactor = False
    End Sub

    Private Sub lstData_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles lstData.Enter
        cmdInsertData.Text = "\"
        m_InsertData = False
    End Sub


    Private Sub cmdInsertFactor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cmdInsertFactor.Click
        If m_InsertFactor Then
            ' Factors accept every column type. Responses and data accept only m_NumericType and
            ' show the select.numeric message otherwise.
            ColumnMove(lstVariable, lstFactor, ColumnType.All, "", True)
        Else
            ColumnMove(lstFactor, lstVariable, ColumnType.All, "", False)
        End If
        ' The drag source is cleared so a later drop cannot reuse a stale list.
        m_Source = Nothing
    End Sub


    Private Sub cmdInsertResponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cmdInsertResponse.Click
        If m_InsertResponse Then
            ColumnMove(lstVariable, lstResponse, m_NumericType, mainres.GetString("select.numeric"), False)
        Else
            ColumnMove(lstResponse, lstVariable, ColumnType.All, "", False)
        End If
        m_Source = Nothing
    End Sub

    Private Sub cmdInsertData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertData.Click
        If m_InsertData Then
            ColumnMove(lstVariable, lstData, m_NumericType, mainres.GetString("select.numeric"), False)
        Else
            ColumnMove(lstData, lstVariable, ColumnType.All, "", False)
        End If
        m_Source = Nothing
    End Sub

    Private Sub lstVariable_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) _
        Handles lstVariable.DragEnter, lstFactor.DragEnter, lstData.DragEnter, lstResponse.DragEnter
        ' The drop is allowed only when the dragged payload is a Variable.
        If e.Data.GetDataPresent(GetType(Variable)) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub lstVariable_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) _
        Handles lstVariable.DragDrop, lstFactor.DragDrop, lstData.DragDrop, lstResponse.DragDrop

        ' A drop onto the list the drag started from does nothing.
        If sender Is m_Source Then Exit Sub
        If sender Is lstVariable Then
            ' A column going back to the variable list is accepted whatever its type, as is one
            ' going to the factor list. Any other target takes only numeric columns and shows the
            ' select.numeric message otherwise.
            ColumnMove(m_Source, CType(sender, ListBox), ColumnType.All, "", False)
        ElseIf sender Is lstFactor Then
            ColumnMove(m_Source, CType(sender, ListBox), ColumnType.All, "", True)
        Else
            ColumnMove(m_Source, CType(sender, ListBox), m_NumericType, mainres.GetString("select.numeric"), sender Is lstFactor)
        End If
        m_Source = Nothing

    End Sub

    Private Sub lstVariable_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles lstVariable.MouseMove, lstFactor.MouseMove, lstData.MouseMove, lstResponse.MouseMove

        ' A drag starts only with the left button down and an item selected. m_Source is set
        ' before DoDragDrop, which does not return until the drop ends, so it is in place when
        ' DragDrop runs.
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            With CType(sender, ListBox)
                If .SelectedIndex = -1 Then Exit Sub
                m_Source = (CType(sender, ListBox))
                .DoDragDrop(.SelectedItem, DragDropEffects.Move)
            End With
        End If

    End Sub

    Private Sub lstResponse_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles lstResponse.MouseDown
        ' A left double click on a target list sends the selected column back through the matching
        ' button handler.
        If e.Clicks = 2 AndAlso e.Button = MouseButtons.Left Then cmdInsertResponse_Click(Nothing, Nothing)
    End Sub

    Private Sub lstFactor_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles lstFactor.MouseDown
        If e.Clicks = 2 AndAlso e.Button = MouseButtons.Left Then cmdInsertFactor_Click(Nothing, Nothing)
    End Sub

    Private Sub lstData_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles lstData.MouseDown
        If e.Clicks = 2 AndAlso e.Button = MouseButtons.Left Then cmdInsertData_Click(Nothing, Nothing)
    End Sub


    Private Sub exbData_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) _
    Handles exbData.DragOver
        Dim g As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim X As Integer
        Dim Y As Integer

        ' The drag point is in screen coordinates. It is shifted by the form and tab control
        ' positions and by fixed offsets before the explorer bar hit-tests it.
        X = e.X - Me.Location.X - tabOptions.Location.X - 8
        Y = e.Y - Me.Location.Y - tabOptions.Location.Y - 52

        g = exbData.GroupFromPoint(X, Y)
        If g Is Nothing Then Exit Sub
        ' The group under the pointer is selected while dragging, so its lists are shown before
        ' the drop.
        If Not g.Selected Then g.Selected = True
    End Sub

    Private Sub lstVariable_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles lstVariable.MouseDown
        If e.Clicks = 2 AndAlso e.Button = MouseButtons.Left Then
            ' A double click in the variable list inserts only when the second explorer-bar group,
            ' index 1, is selected.
            If exbData.Groups(1).Selected Then cmdInsertData_Click(Nothing, Nothing)
        End If
    End Sub

#End Region


    Private Sub frmANOVAOneWay_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) _
    Handles Me.HelpRequested
        ' Marking the event handled keeps it from going on to other help handling, and the form's
        ' general topic is shown.
        hlpevent.Handled = True
        ShowHelpTopic(Me, m_HelpTopic)
    End Sub

    Private Sub lstVariable_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) _
     Handles lstVariable.HelpRequested
        ' Help from the variable list is handled here with its own topic, so it does not also
        ' reach the form's handler.
        hlpevent.Handled = True
        ShowHelpTopic(Me, m_HelpTopicSelectVariable)
    End Sub


End Class
