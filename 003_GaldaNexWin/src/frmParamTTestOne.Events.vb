' Runs a dialog where variables move between two list boxes by button, double-click or
' drag-and-drop, tab stops are added and removed through a combo box, and the keypad decimal key
' types the culture's decimal separator. Handlers share state: m_Source holds the list box a drag
' started from, m_InsertData holds which way the insert button moves items, and m_CancelDecimalKey
' carries a KeyDown result to the next KeyPress.
Imports System.Globalization

Partial Public Class frmParamTTestOne
  Inherits System.Windows.Forms.Form

#Region "Locally Scoped Variables"
#End Region

#Region " Windows Form Designer generated code "

#End Region

#Region "Control Event Handlers"
  Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
    Me.Close()
  End Sub

  Private Sub cmdTabClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabClear.Click
    With cboTabStop
      ' With no selection there is nothing to remove, so the buttons are left unchanged.
      If .SelectedIndex = -1 Then Return
      .Items.Remove(.SelectedItem)
      .Text = ""
      .Focus()
    End With
    ' The text is now blank, so Set is disabled; the call below re-evaluates Clear, which needs a
    ' selection.
    cmdTabSet.Enabled = False
    cboTabStop_SelectedIndexChanged(Nothing, Nothing)
  End Sub

  Private Sub cboTabStop_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTabStop.TextChanged
    cmdTabSet.Enabled = Not cboTabStop.Text = ""
  End Sub

  Private Sub cmdTabSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabSet.Click
    ' The Clear button state is refreshed only when SetTabStop returns True.
    If STAT.SetTabStop(cboTabStop) Then cboTabStop_SelectedIndexChanged(Nothing, Nothing)
  End Sub

  Private Sub cboTabStop_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTabStop.KeyUp
    If e.KeyCode = Keys.Enter Then cmdTabSet_Click(Nothing, Nothing)
  End Sub
  Private Sub cboTabStop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTabStop.SelectedIndexChanged
    cmdTabClear.Enabled = Not (cboTabStop.SelectedIndex = -1)
  End Sub
  Private Sub cboMeanOption_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMeanOption.SelectedIndexChanged
    ' Skipped while m_Loading is set, before the option list is ready.
    If m_Loading Then Return
    ' The multiplier box is enabled only when the option's Data is nonzero; Data 0 disables it.
    txtMultiplier.Enabled = Not (CInt(CType(cboMeanOption.SelectedItem, XData).Data) = 0)
  End Sub
  Private Sub txtLevel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLevel.KeyDown, txtMean.KeyDown, txtMultiplier.KeyDown
    ' KeyPress follows KeyDown for the same keystroke, so this flag tells KeyPress whether the key
    ' was the keypad decimal.
    m_CancelDecimalKey = e.KeyCode = Keys.Decimal
  End Sub
  Private Sub txtLevel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLevel.KeyPress, txtMean.KeyPress, txtMultiplier.KeyPress
    e.Handled = m_CancelDecimalKey
    ' The keypad character is swallowed and the culture's separator replaces the selection, e.g. a
    ' comma under a culture that uses one.
    If e.Handled Then CType(sender, TextBox).SelectedText = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
  End Sub
  Private Sub lstVariable_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVariable.Enter
    cmdInsertData.Text = "["
    ' Focusing the variable list makes the insert button move items from it into lstData.
    m_InsertData = True
  End Sub
  Private Sub lstVariable_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable.MouseDown, lstData.MouseDown
    ' A double-click acts as the insert button, whose direction comes from the list that last
    ' gained focus.
    If e.Clicks = 2 Then cmdInsertData_Click(Nothing, Nothing)
  End Sub
  Private Sub lstData_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstData.Enter
    cmdInsertData.Text = "\"
    m_InsertData = False
  End Sub
  Private Sub cmdInsertData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertData.Click
    If (m_InsertData) Then
      ' Moves into lstData pass m_NumericType and a resource message, while moves back accept all
      ' column types.
      STAT.ColumnMove(lstVariable, lstData, m_NumericType, VST.mainres.GetString("select.numeric"), False)
    Else
      STAT.ColumnMove(lstData, lstVariable, STAT.ColumnType.All, "", False)
    End If
    m_Source = Nothing
  End Sub
  Private Sub lstVariable_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragEnter, lstData.DragEnter
    ' Only drags carrying a Variable are accepted; anything else shows no-drop.
    If e.Data.GetDataPresent(GetType(Variable)) Then
      e.Effect = DragDropEffects.Move
    Else
      e.Effect = DragDropEffects.None
    End If
  End Sub

  Private Sub lstVariable_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragDrop, lstData.DragDrop
    Try
      ' We can disregard dropping to the listbox the drop came from
      If sender Is m_Source Then Return
      ' The drop target picks the filter, matching the insert button's rules for each direction.
      If sender Is lstVariable Then
        STAT.ColumnMove(m_Source, sender, STAT.ColumnType.All, "", False)
      Else
        STAT.ColumnMove(m_Source, sender, m_NumericType, VST.mainres.GetString("select.numeric"), False)
      End If
    Finally
      ' Cleared even if ColumnMove throws, so a later drop cannot reuse a stale source.
      m_Source = Nothing
    End Try
  End Sub
  Private Sub lstVariable_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable.MouseMove, lstData.MouseMove
    ' If user is pressing the left mouse button...
    If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
      With CType(sender, ListBox)
        If .SelectedIndex = -1 Then Return
        ' Set before DoDragDrop, which blocks until the drop ends, so the DragDrop handler can see
        ' where the item came from.
        m_Source = sender
        .DoDragDrop(.SelectedItem, DragDropEffects.Move)
      End With
    End If
  End Sub

#End Region

#Region "HelpRequested handled events"

  Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
    hlpevent.Handled = True
    STAT.ShowHelpTopic(Me, m_HelpTopic)
  End Sub

  Private Sub lstVariable_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles lstVariable.HelpRequested
    ' Marking it handled stops the request bubbling to the form handler, so the variable-list
    ' topic is shown instead.
    hlpevent.Handled = True
    STAT.ShowHelpTopic(Me, m_HelpTopicSelectVariable)
  End Sub
#End Region

End Class
