' Lets the user assign data columns to the inputs of a test dialog and set its options. Columns
' move from the source list lstVariable to the target lists (lstVariable1, lstVariable2, lstData,
' lstFactor) and back, by button, by double-click or by drag-and-drop. The Enter handlers set the
' m_Insert flags that decide which way each button moves. A drag stores its list in m_Source, the
' DragDrop handler reads it, and every move clears it. The factor list's first column supplies the
' levels for the two sample combo boxes, and the radio buttons keep m_Tails current.
Partial Public Class frmNonParamSign
    Inherits System.Windows.Forms.Form

#Region " Declarations "

#End Region

#Region " Dialog buttons "

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Close()
    End Sub

#End Region

#Region " Specifications of the alternative hypothesis "

    ''' <summary>
    ''' One handler serves all three radio buttons, so it runs for the button being unchecked as
    ''' well as the one being checked; each run reads the current states, and if none is checked
    ''' m_Tails keeps its previous value.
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

#End Region

#Region " 0.95 Confidence coefficient "

    Private Sub txtLevel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLevel.KeyDown
        ' KeyDown always precedes KeyPress for the same keystroke, so this flag tells the KeyPress
        ' handler whether the key came from the numeric keypad's decimal key.
        m_CancelDecimalKey = (CType(e.KeyCode, System.Windows.Forms.Keys) = Keys.Decimal)
    End Sub

    Private Sub txtLevel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLevel.KeyPress
        ' The typed character is suppressed and the current culture's separator replaces the
        ' selection instead, so a culture using "," gets "," from the keypad key.
        e.Handled = m_CancelDecimalKey
        If e.Handled Then
            CType(sender, TextBox).SelectedText = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        End If
    End Sub

#End Region

#Region " Factor listbox "

    Private Sub lstFactor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFactor.SelectedIndexChanged
        ' An empty selection clears both sample combos and the cached Tag, so the next selection
        ' reloads levels.
        If lstFactor.SelectedIndex = -1 Then
            cboSample1.Items.Clear()
            cboSample2.Items.Clear()
            lstFactor.Tag = Nothing
        ElseIf Not lstFactor.Items.Item(0) Is lstFactor.Tag Then
            lstFactor.Tag = CType(lstFactor.Items.Item(0), Variable)
            With CType(lstFactor.Items.Item(0), Variable)
                ' With no levels the method exits after Tag is set, leaving the combos untouched.
                If .Levels.Length = 0 Then Exit Sub
                cboSample1.Items.AddRange(.Levels)
                cboSample2.Items.AddRange(.Levels)
                ' Example: levels A, B, C give sample 1 = A and sample 2 = B; a single level A
                ' leaves both combos on A.
                cboSample1.SelectedIndex = 0
                cboSample2.SelectedIndex = 0
                If .Levels.Length > 1 Then
                    cboSample2.SelectedIndex = 1
                End If
            End With
        End If
    End Sub

#End Region

#Region "Variable list box"

    ''' <summary>
    ''' Focus in the source list puts all four buttons into insert mode ("["), moving selected
    ''' columns from lstVariable into the targets.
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
    ''' Focus in a target list switches only that list's button to remove mode ("\"), sending
    ''' columns back to lstVariable.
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

    Private Sub cmdInsertFactor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdInsertFactor.Click
        If m_InsertFactor Then
            ' Factor moves pass True as the last argument, the other lists pass False; any column
            ' type is accepted for the factor.
            STAT.ColumnMove(lstVariable, lstFactor, STAT.ColumnType.All, "", True)
        Else
            STAT.ColumnMove(lstFactor, lstVariable, STAT.ColumnType.All, "", False)
        End If
        ' Clearing m_Source keeps a stale drag source from being used by a later drop.
        m_Source = Nothing
    End Sub

    Private Sub cmdInsertVariable1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdInsertVariable1.Click
        If m_InsertVariable1 Then
            ' Inserting into a variable list filters by m_NumericType and passes the
            ' select.numeric message; removal accepts any column type.
            STAT.ColumnMove(lstVariable, lstVariable1, m_NumericType, mainres.GetString("select.numeric"), False)
        Else
            STAT.ColumnMove(lstVariable1, lstVariable, STAT.ColumnType.All, "", False)
        End If
        m_Source = Nothing
    End Sub

    Private Sub cmdInsertVariable2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdInsertVariable2.Click
        If m_InsertVariable2 Then
            STAT.ColumnMove(lstVariable, lstVariable2, m_NumericType, mainres.GetString("select.numeric"), False)
        Else
            STAT.ColumnMove(lstVariable2, lstVariable, STAT.ColumnType.All, "", False)
        End If
        m_Source = Nothing
    End Sub

    Private Sub cmdInsertData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdInsertData.Click
        If m_InsertData Then
            STAT.ColumnMove(lstVariable, lstData, m_NumericType, mainres.GetString("select.numeric"), False)
        Else
            STAT.ColumnMove(lstData, lstVariable, STAT.ColumnType.All, "", False)
        End If
        m_Source = Nothing
    End Sub

    Private Sub lstVariable_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragEnter, lstVariable1.DragEnter, lstVariable2.DragEnter, lstFactor.DragEnter, lstData.DragEnter
        If e.Data.GetDataPresent(GetType(Variable)) Then
            ' Copy matches the effect offered by DoDragDrop in the MouseMove handler; drags not
            ' carrying a Variable are refused.
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub lstVariable_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragDrop, lstVariable1.DragDrop, lstVariable2.DragDrop, lstFactor.DragDrop, lstData.DragDrop
        Try
            ' A drop onto the list the drag started from does nothing.
            If sender Is m_Source Then Exit Sub
            If sender Is lstVariable Then
                ' Any column type can go back to the source list or go to lstFactor. Other target
                ' lists accept only numeric columns and show the select.numeric message otherwise.
                STAT.ColumnMove(m_Source, CType(sender, ListBox), STAT.ColumnType.All, "", False)
            ElseIf sender Is lstFactor Then
                STAT.ColumnMove(m_Source, CType(sender, ListBox), STAT.ColumnType.All, "", True)
            Else
                Call STAT.ColumnMove(m_Source, CType(sender, ListBox), m_NumericType, mainres.GetString("select.numeric"), sender Is lstFactor)
            End If
        Finally
            ' The Finally block clears m_Source on every path, including the early exit and a
            ' failed move.
            m_Source = Nothing
        End Try
    End Sub

    Private Sub lstVariable_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable.MouseMove, lstVariable1.MouseMove, lstVariable2.MouseMove, lstFactor.MouseMove, lstData.MouseMove
        ' The bitwise test also accepts the left button held together with other buttons.
        If (e.Button And System.Windows.Forms.MouseButtons.Left) = System.Windows.Forms.MouseButtons.Left Then
            With CType(sender, ListBox)
                ' Without a selection no drag starts and m_Source stays unchanged.
                If .SelectedIndex = -1 Then Exit Sub
                m_Source = CType(sender, ListBox)
                ' DoDragDrop blocks until the drop finishes, so the DragDrop handler sees the
                ' m_Source set just above.
                .DoDragDrop(.SelectedItem, DragDropEffects.Copy)
            End With
        End If
    End Sub

    Private Sub lstVariable1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable1.MouseDown
        ' A left double-click runs the list's button handler, moving in whatever direction that
        ' button's flag currently holds.
        If e.Clicks = 2 AndAlso e.Button = MouseButtons.Left Then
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

#End Region

#Region " Help "

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Marking the event handled stops it from going further up the parent chain; lstVariable
        ' shows its own topic below.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub

#End Region

#Region " Ultrawin menus & toolbars "

    ''' <summary>
    ''' Because this handler sets Handled, the form-level help handler does not also show its topic
    ''' for the source list.
    ''' </summary>
    Private Sub lstVariable_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles lstVariable.HelpRequested
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopicSelectVariable)
    End Sub

    Private Sub exbData_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles exbData.DragOver
        Dim grp As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim X, Y As Integer

        ' The drag coordinates are screen-based; subtracting the form and tab positions and fixed
        ' offsets maps them to the explorer bar, e.g. e.X = 500, form X = 100, tab X = 10 gives X
        ' = 382.
        X = e.X - Me.Location.X - tabOptions.Location.X - 8
        Y = e.Y - Me.Location.Y - tabOptions.Location.Y - 52
        grp = exbData.GroupFromPoint(X, Y)
        If Not grp Is Nothing Then
            ' Selecting the group under the cursor during a drag brings its contents into view
            ' without a click.
            If Not grp.Selected Then
                grp.Selected = True
            End If
        End If
    End Sub

#End Region

End Class
