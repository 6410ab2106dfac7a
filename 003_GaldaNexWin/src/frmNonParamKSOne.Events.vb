' Handles the events of a dialog where the user picks a distribution, enters up to three
' parameters for it, and moves variables between an available list and a selected data list.
' Choosing a distribution sets m_Distribution and refreshes the parameter labels and boxes through
' UpdateTextAndLabel. Leaving a parameter box normalizes its text and writes it into the matching
' ParamValue slot. Variables move by button, double-click or drag: m_InsertData records which list
' last took focus, and that sets the button's direction. m_Source holds the list a drag started
' from until a drop or button click clears it.
Partial Public Class frmNonParamKSOne
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    Private Sub cboDistribution_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDistribution.SelectedIndexChanged
        ' SelectedIndex -1 means nothing is selected, so m_Distribution becomes Nothing and
        ' UpdateTextAndLabel then blanks the labels and disables all three boxes.
        If cboDistribution.SelectedIndex = -1 Then
            m_Distribution = Nothing
        Else
            m_Distribution = CType(cboDistribution.SelectedItem, Distribution)
        End If
        UpdateTextAndLabel()
    End Sub

    Private Sub txtParam0_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtParam0.Leave, txtParam1.Leave, txtParam2.Leave
        Dim t As TextBox = CType(sender, TextBox)
        t.Text = t.Text.Trim
        ' Blank text leaves the distribution untouched, so the previous ParamValue stays in
        ' effect.
        If t.Text = "" Then Exit Sub
        ' The text goes through STAT.CVal and back, so the box shows the parsed form of the number
        ' before it is stored.
        t.Text = STAT.CVal(t.Text).ToString
        With m_Distribution
            If sender Is txtParam0 Then .ParamValue(0) = txtParam0.Text
            If sender Is txtParam1 Then .ParamValue(1) = txtParam1.Text
            If sender Is txtParam2 Then .ParamValue(2) = txtParam2.Text
        End With
    End Sub

    Private Sub txtParam0_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtParam0.Enter, txtParam1.Enter, txtParam2.Enter
        With CType(sender, TextBox)
            .SelectionStart = 0
            .SelectionLength = .TextLength
        End With
    End Sub


    Private Sub txtLevel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLevel.KeyDown
        ' Only KeyDown sees the key code, so this flag tells the KeyPress that follows whether the
        ' numeric-keypad decimal key was pressed.
        m_CancelDecimalKey = e.KeyCode = Keys.Decimal
    End Sub


    Private Sub txtLevel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLevel.KeyPress
        e.Handled = m_CancelDecimalKey
        If e.Handled Then
            ' The keypad character is suppressed and the current culture's decimal separator is
            ' typed instead, for example a comma where the culture uses one.
            CType(sender, TextBox).SelectedText = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        End If
    End Sub


    ' INPUT3: Choose input variables
    ' CODING2
    Private Sub lstVariable_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVariable.Enter
        ' With the button showing "[" and m_InsertData True, a click moves the selection from
        ' lstVariable to lstData; lstData_Enter reverses both.
        cmdInsertData.Text = "["
        m_InsertData = True
    End Sub
    Private Sub lstVariable_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstData.MouseDown, lstVariable.MouseDown
        ' Only a double-click moves an item, through the button handler, so the direction follows
        ' whichever list last took focus.
        If e.Clicks <> 2 Then Exit Sub
        cmdInsertData_Click(Nothing, Nothing)
    End Sub

    Private Sub lstData_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstData.Enter
        cmdInsertData.Text = "\"
        m_InsertData = False
    End Sub

    Private Sub cmdInsertData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertData.Click
        If m_InsertData Then
            ' Items moving into lstData are filtered by m_NumericType with the "select.numeric"
            ' message, while items moving back accept every column type.
            STAT.ColumnMove(lstVariable, lstData, m_NumericType, VST.mainres.GetString("select.numeric"), False)
        Else
            STAT.ColumnMove(lstData, lstVariable, STAT.ColumnType.All, "", False)
        End If
        m_Source = Nothing
    End Sub

    Private Sub lstVariable_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstData.DragEnter, lstVariable.DragEnter
        If e.Data.GetDataPresent(GetType(Variable)) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub


    Private Sub lstVariable_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstData.DragDrop, lstVariable.DragDrop
        Try
            ' A drop onto the same list the drag started from does nothing.
            If sender Is m_Source Then
                Exit Sub
            End If
            If sender Is lstVariable Then
                STAT.ColumnMove(m_Source, CType(sender, ListBox), STAT.ColumnType.All, "", False)
            Else
                STAT.ColumnMove(m_Source, CType(sender, ListBox), m_NumericType, VST.mainres.GetString("select.numeric"), False)
            End If
        Finally
            ' Clearing m_Source in Finally resets the drag state even when ColumnMove throws.
            m_Source = Nothing
        End Try
    End Sub

    Private Sub lstVariable_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstData.MouseMove, lstVariable.MouseMove
        ' A drag starts only while the left button is held and an item is selected, and m_Source
        ' keeps the origin list for the drop handler.
        If (e.Button And MouseButtons.Left) <> MouseButtons.Left Then Exit Sub
        Dim c As ListBox = CType(sender, ListBox)
        If c.SelectedIndex = -1 Then Exit Sub
        m_Source = CType(sender, ListBox)
        c.DoDragDrop(c.SelectedItem, DragDropEffects.Move)
    End Sub

    Private Function UpdateTextAndLabel() As Boolean
        If m_Distribution Is Nothing Then
            lblParam0.Text = ""
            lblParam1.Text = ""
            lblParam2.Text = ""
            txtParam0.Enabled = False
            txtParam1.Enabled = False
            txtParam2.Enabled = False
        Else
            With m_Distribution
                ' ParamCount sets how many boxes are enabled; a count of 2 enables boxes 0 and 1,
                ' though labels and values are still read for all three indexes.
                txtParam0.Enabled = .ParamCount > 0
                txtParam1.Enabled = .ParamCount > 1
                txtParam2.Enabled = .ParamCount > 2
                lblParam0.Text = .ParamText(0)
                lblParam1.Text = .ParamText(1)
                lblParam2.Text = .ParamText(2)
                txtParam0.Text = .ParamValue(0).ToString
                txtParam1.Text = .ParamValue(1).ToString
                txtParam2.Text = .ParamValue(2).ToString
            End With
        End If
    End Function

#Region " ONLINE HELP "

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub

    Private Sub lstVariable_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles lstVariable.HelpRequested
        ' Marking the event handled stops it from bubbling up to the form, so the variable list's
        ' own help topic shows instead of the form's.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopicSelectVariable)
    End Sub

#End Region

End Class
