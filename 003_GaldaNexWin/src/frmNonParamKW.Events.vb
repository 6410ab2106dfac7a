' Lets the user move variables from lstVariable into the response, factor and data lists and back,
' using the insert buttons, double-clicks or drag-and-drop, with each move done by ColumnMove. The
' lists' Enter handlers set the m_Insert flags and button captions, which decide which way the
' next button click or double-click moves an item. A drag starts in MouseMove, which records the
' source list in m_Source, and ends in DragDrop, which reads m_Source and then clears it. KeyDown
' and KeyPress together make the keypad decimal key in txtLevel type the current culture's decimal
' separator.
Partial Public Class frmNonParamKW
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "


#End Region

#Region "Process Command Buttons"
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub txtLevel_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLevel.KeyDown
        ' KeyDown fires before KeyPress, so this flag tells the KeyPress handler whether the
        ' character came from the numeric keypad's decimal key.
        m_CancelDecimalKey = e.KeyCode = System.Windows.Forms.Keys.Decimal
    End Sub

    Private Sub txtLevel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLevel.KeyPress
        ' The keypad character is dropped and the culture's separator is typed instead, so in a
        ' culture whose separator is a comma, the keypad key enters "," rather than ".".
        e.Handled = m_CancelDecimalKey
        If e.Handled Then CType(sender, TextBox).SelectedText = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
    End Sub

    ''' <summary>
    ''' Entering lstVariable sets all three buttons to move items out of it; entering a target list
    ''' turns only that list's button around, and the other buttons keep their last state.
    ''' </summary>
    Private Sub lstVariable_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstVariable.Enter
        Me.cmdInsertResponse.Text = "["
        Me.cmdInsertFactor.Text = "["
        Me.cmdInsertData.Text = "["
        m_InsertResponse = True
        m_InsertFactor = True
        m_InsertData = True
    End Sub

    Private Sub lstResponse_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstResponse.Enter
        Me.cmdInsertResponse.Text = "\"
        m_InsertResponse = False
    End Sub

    Private Sub lstFactor_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstFactor.Enter
        Me.cmdInsertFactor.Text = "\"
        m_InsertFactor = False
    End Sub

    Private Sub lstData_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstData.Enter
        Me.cmdInsertData.Text = "\"
        m_InsertData = False
    End Sub

    Private Sub cmdInsertFactor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertFactor.Click

        If m_InsertFactor Then
            ' Moves into lstFactor take any column type and pass True as the last argument; the
            ' response and data buttons pass the numeric filter and its message with False.
            ColumnMove(Me.lstVariable, Me.lstFactor, ColumnType.All, "", True)
        Else
            ColumnMove(Me.lstFactor, Me.lstVariable, ColumnType.All, "", False)
        End If
        ' A click ends any pending move, so the drag source is cleared here too.
        m_Source = Nothing
    End Sub

    Private Sub cmdInsertResponse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertResponse.Click
        If m_InsertResponse Then
            ColumnMove(Me.lstVariable, Me.lstResponse, m_NumericType, mainRes.GetString("select.numeric"), False)
        Else
            ColumnMove(Me.lstResponse, Me.lstVariable, ColumnType.All, "", False)
        End If
        m_Source = Nothing
    End Sub

    Private Sub cmdInsertData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertData.Click
        If m_InsertData Then
            ColumnMove(Me.lstVariable, Me.lstData, m_NumericType, mainRes.GetString("select.numeric"), False)
        Else
            ColumnMove(Me.lstData, Me.lstVariable, ColumnType.All, "", False)
        End If
        m_Source = Nothing
    End Sub

#End Region

#Region "Process Drag/Drop"

    Private Sub lstVariable_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstData.DragEnter, lstResponse.DragEnter, lstFactor.DragEnter, lstVariable.DragEnter
        If e.Data.GetDataPresent(GetType(Variable)) Then
            ' Link matches the only effect that MouseMove offers to DoDragDrop, and only Variable
            ' payloads are accepted.
            e.Effect = DragDropEffects.Link
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub lstVariable_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstData.DragDrop, lstResponse.DragDrop, lstFactor.DragDrop, lstVariable.DragDrop
        Try
            ' Dropping onto the list the drag started from does nothing, and the Finally block
            ' still clears m_Source.
            If sender Is m_Source Then Exit Sub
            ' Moves back to the source list and to lstFactor accept any type. Other targets get the
            ' numeric filter, and the last argument is True only for lstFactor.
            If sender Is lstVariable Then
                ColumnMove(m_Source, CType(sender, ListBox), ColumnType.All, "", False)
            ElseIf sender Is lstFactor Then
                ColumnMove(m_Source, CType(sender, ListBox), ColumnType.All, "", True)
            Else
                ColumnMove(m_Source, CType(sender, ListBox), m_NumericType, mainRes.GetString("select.numeric"), sender Is lstFactor)
            End If
        Finally
            m_Source = Nothing
        End Try
    End Sub

    Private Sub lstVariable_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstData.MouseMove, lstResponse.MouseMove, lstFactor.MouseMove, lstVariable.MouseMove
        ' The flag test starts a drag whenever the left button is held, even if other buttons are
        ' held too.
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            With CType(sender, ListBox)
                If .SelectedIndex = -1 Then Return
                ' m_Source must be set before DoDragDrop, because that call does not return until
                ' the drop finishes, and the DragDrop handler reads m_Source while it runs.
                m_Source = CType(sender, ListBox)
                .DoDragDrop(.SelectedItem, DragDropEffects.Link)
            End With
        End If
    End Sub
#End Region

    Private Sub lstResponse_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstResponse.MouseDown
        ' Clicks = 2 marks a double-click; the button handler ignores its arguments, and its
        ' direction comes from m_InsertResponse, which lstResponse_Enter set to False when the
        ' list took focus.
        If e.Clicks = 2 AndAlso e.Button = MouseButtons.Left Then
            cmdInsertResponse_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub lstFactor_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstFactor.MouseDown
        If e.Clicks = 2 AndAlso e.Button = MouseButtons.Left Then
            cmdInsertFactor_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub lstData_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstData.MouseDown
        If e.Clicks = 2 AndAlso e.Button = MouseButtons.Left Then
            cmdInsertData_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Setting Handled stops the request from reaching parent controls, so only this form's
        ' topic is shown.
        hlpevent.Handled = True
        ShowHelpTopic(Me, m_HelpTopic)
    End Sub

    Private Sub lstVariable_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles lstVariable.HelpRequested
        ' This handler marks the event handled, so help asked for on lstVariable shows the
        ' variable-selection topic instead of the form topic.
        hlpevent.Handled = True
        ShowHelpTopic(Me, m_HelpTopicSelectVariable)
    End Sub

    Private Sub exbData_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles exbData.DragOver

        ' DragEventArgs gives screen coordinates; the form's location, then the tab control's
        ' location, and then fixed offsets are subtracted to get the point passed to
        ' GroupFromPoint.
        Dim xPos As Integer = e.X - Location.X
        Dim yPos As Integer = e.Y - Location.Y
        Dim group As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup

        xPos -= tabOptions.Location.X
        yPos -= tabOptions.Location.Y

        xPos -= 8
        yPos -= 52
        group = exbData.GroupFromPoint(xPos, yPos)

        ' Selecting the group under the pointer during a drag saves the user a click; nothing
        ' happens over empty space or over a group that is already selected.
        If group IsNot Nothing AndAlso (Not group.Selected) Then
            group.Selected = True
        End If


    End Sub

End Class
