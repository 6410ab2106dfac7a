' Event handlers for a dialog where variables are moved between a source list and four target
' lists (two variable lists, a data list and a single factor list), and where the user picks a
' hypothesis direction and types a level. Moves happen through buttons, double-clicks or drag and
' drop, and each path calls ColumnMove. The Enter handlers set the m_Insert flags, and those flags
' decide whether each button inserts or removes. MouseMove records the drag source in m_Source,
' and it is cleared after every button move or drop. Choosing a factor fills both sample combo
' boxes with that factor's levels.
#Region "Option Statements"

Option Strict On
Option Explicit On

#End Region


Imports System
Imports System.Data
Imports System.Globalization
Imports System.Windows.Forms

Partial Public Class frmNonParamRhoS
    Inherits System.Windows.Forms.Form

#Region "Instance Variables and Enums"

#End Region 'Instance Variables and Enums

#Region "Controls"

#End Region 'Controls

#Region "Code"

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' All three radio buttons share this handler. CheckedChanged fires for the button being
    ''' unchecked as well as the one being checked, so the chain reads whichever is checked now. If
    ''' none is checked, m_Tails keeps its old value.
    ''' </summary>
    Private Sub rdbHypTwoSided_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdbHypTwoSided.CheckedChanged, rdbHypRightSided.CheckedChanged, rdbHypLeftSided.CheckedChanged
        If rdbHypTwoSided.Checked Then
            m_Tails = AlternativeHypothesis.TwoSided
        ElseIf rdbHypRightSided.Checked Then
            m_Tails = AlternativeHypothesis.RightSided
        ElseIf rdbHypLeftSided.Checked Then
            m_Tails = AlternativeHypothesis.LeftSided
        End If
    End Sub

    Private Sub txtLevel_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtLevel.KeyDown
        ' KeyDown runs before KeyPress, so this flag tells the following KeyPress whether the
        ' keypad decimal key produced the character.
        m_CancelDecimalKey = (e.KeyCode = Keys.Decimal)
    End Sub

    Private Sub txtLevel_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtLevel.KeyPress
        ' Suppressing the keypad character and inserting the current culture's separator in its
        ' place means the keypad key always types a valid separator. For example, under a culture
        ' whose separator is a comma, it types ",". Any selected text is replaced.
        e.Handled = m_CancelDecimalKey 'cancel decimal key pressing
        If e.Handled Then
            Dim tb As TextBox = CType(sender, TextBox)
            tb.SelectedText = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        End If
    End Sub

    Private Sub lstFactor_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstFactor.SelectedIndexChanged
        ' --------------------------------------------
        ' User seleted a Factor Variable in the Factor listbox
        '   Now Fill the combo boxes with the levels of the Factor Variable
        ' --------------------------------------------
        If lstFactor.SelectedIndex = -1 Then
            ' With no factor selected, both combos and the Tag are cleared, so the next selection
            ' is treated as a new factor and refills the combos.
            cboSample1.Items.Clear()
            cboSample2.Items.Clear()
            lstFactor.Tag = Nothing
        Else
            ' Tag holds the factor whose levels were last loaded, which skips reloading when the
            ' same item is reported again. Items(0) is used rather than the selected item because
            ' the insert button admits at most one factor.
            If Not (lstFactor.Items(0) Is lstFactor.Tag) Then
                lstFactor.Tag = CType(lstFactor.Items(0), Variable) 'set tag for possible future use
                Dim ivar As Variable = CType(lstFactor.Items(0), Variable)
                ' A factor with no levels still becomes the Tag but leaves the combos empty.
                If ivar.Levels.Length = 0 Then Exit Sub
                cboSample1.Items.AddRange(ivar.Levels)
                cboSample2.Items.AddRange(ivar.Levels)
                ' Both samples default to the first level, and sample 2 moves to the second level
                ' when there is one. For levels {A, B, C} this gives A and B. For a single level
                ' {A}, both show A.
                cboSample1.SelectedIndex = 0
                cboSample2.SelectedIndex = 0
                If ivar.Levels.Length > 1 Then cboSample2.SelectedIndex = 1
                ivar = Nothing
            End If
        End If
    End Sub

    '----- Boxes must determine whether to insert or remove items on click ----
    ' This is achieved by changing the caption of the button the the 
    ' listboxes.  This may be a problem as buttons are programatically changed
    ' and give little visual feedback.

    Private Sub lstVariable_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVariable.Enter
        ' Focusing the source list puts all four buttons into insert mode. The caption is the only
        ' visual cue of that mode.
        cmdInsertVariable1.Text = "["
        cmdInsertVariable2.Text = "["
        cmdInsertData.Text = "["
        cmdInsertFactor.Text = "["

        'now change the insert booleans
        m_InsertVariable1 = True
        m_InsertVariable2 = True
        m_InsertData = True
        m_InsertFactor = True
    End Sub

    Private Sub lstVariable1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVariable1.Enter
        ' Focusing a target list switches only its own button to remove mode. The other buttons
        ' keep their current mode.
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

    '----- Insert/Remove buttons selected
    Private Sub cmdInsertFactor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdInsertFactor.Click
        ' Inserting a factor is refused when the factor list already holds an item or more than
        ' one source variable is selected. The warning path clears m_Source before returning.
        If m_InsertFactor Then
            If lstFactor.Items.Count > 0 OrElse lstVariable.SelectedItems.Count > 1 Then
                MsgBox(mainres.GetString("select.one.only"), MsgBoxStyle.Exclamation)
                m_Source = Nothing
                Return
            End If
            ColumnMove(lstVariable, lstFactor, ColumnType.All, "", True)
        Else
            ColumnMove(lstFactor, lstVariable, ColumnType.All, "", False)
        End If
        ' m_Source is cleared after every button-driven move so that a stale drag source is not
        ' reused by a later drop.
        m_Source = Nothing
    End Sub

    Private Sub cmdInsertVariable1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdInsertVariable1.Click
        If m_InsertVariable1 Then 'insert into lstVariable1 from Variables 
            ' Insertions into the response lists are filtered by m_ResponseType and come with the
            ' numeric-selection message. Removals back to the source list use ColumnType.All, so
            ' any item can return.
            ColumnMove(lstVariable, Me.lstVariable1, m_ResponseType, mainres.GetString("select.numeric"), False)
        Else 'remove from lstVariable1 to Variables 
            ColumnMove(lstVariable1, lstVariable, ColumnType.All, "", False)
        End If
        m_Source = Nothing
    End Sub

    Private Sub cmdInsertVariable2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdInsertVariable2.Click
        If m_InsertVariable2 Then 'insert into ListVar2
            ColumnMove(lstVariable, lstVariable2, m_ResponseType, mainres.GetString("select.numeric"), False)
        Else 'remove from ListVar2 to Variables
            ColumnMove(lstVariable2, lstVariable, ColumnType.All, "", False)
        End If
        m_Source = Nothing
    End Sub

    Private Sub cmdInsertData_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdInsertData.Click
        If m_InsertData Then 'insert into listData from variables columns
            ColumnMove(lstVariable, lstData, m_ResponseType, mainres.GetString("select.numeric"), False)
        Else 'remove from lstData to Variables
            ColumnMove(lstData, lstVariable, ColumnType.All, "", False)
        End If
        m_Source = Nothing
    End Sub

    '----- Change Icon when dragging things ---
    Private Sub lstVariable_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles lstVariable.DragEnter, lstVariable1.DragEnter, lstVariable2.DragEnter, lstFactor.DragEnter, lstData.DragEnter
        ' Only drags that carry a Variable get the Move cursor. Anything else shows the no-drop
        ' cursor.
        If e.Data.GetDataPresent(GetType(Variable)) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    '----- Make sure variables are moved when dropped
    Private Sub lstVariable_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles lstVariable.DragDrop, lstVariable1.DragDrop, lstVariable2.DragDrop, lstFactor.DragDrop, lstData.DragDrop
        Try
            ' Dropping onto the list the drag started from does nothing. The Finally block still
            ' clears m_Source on that path and on any exception.
            If sender Is m_Source Then Exit Sub
            If sender Is lstFactor Then
                ' In this branch sender is always lstFactor, so the last argument is always True.
                ColumnMove(m_Source, CType(sender, ListBox), ColumnType.All, "", sender Is lstFactor)
            ElseIf sender Is lstVariable1 OrElse sender Is lstVariable2 OrElse sender Is lstData Then
                ' The three response lists apply the same type filter as their insert buttons.
                ColumnMove(m_Source, CType(sender, ListBox), m_ResponseType, mainres.GetString("select.numeric"), False)
            Else
                ColumnMove(m_Source, CType(sender, ListBox), ColumnType.All, "", False)
            End If
        Finally
            m_Source = Nothing
        End Try
    End Sub

    Private Sub lstVariable_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lstVariable.MouseMove, lstVariable1.MouseMove, lstVariable2.MouseMove, lstFactor.MouseMove, lstData.MouseMove
        ' The bitwise test starts a drag only while the left button is held, even if other buttons
        ' are held too.
        If (e.Button And MouseButtons.Left) <> MouseButtons.Left Then Exit Sub 'only move when user is clicking
        Dim lst As ListBox = CType(sender, ListBox)
        If lst.SelectedIndex = -1 Then Exit Sub
        ' m_Source must be set before DoDragDrop, because DoDragDrop blocks until the drop
        ' finishes and the DragDrop handler reads m_Source during that call.
        m_Source = CType(sender, ListBox)
        lst.DoDragDrop(lst.SelectedItem, DragDropEffects.Move)
        lst = Nothing
    End Sub

    '----- Try to add variables when double clicking ----
    Private Sub lstVariable1_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lstVariable1.MouseDown
        ' A left double-click calls the button handler directly, so it moves items in whatever
        ' mode the Enter handlers last set for this list.
        If e.Clicks = 2 AndAlso e.Button = MouseButtons.Left Then
            cmdInsertVariable1_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub lstVariable2_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lstVariable2.MouseDown
        If e.Clicks = 2 AndAlso e.Button = MouseButtons.Left Then
            cmdInsertVariable2_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub lstData_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lstData.MouseDown
        If e.Clicks = 2 AndAlso e.Button = MouseButtons.Left Then
            cmdInsertData_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub lstFactor_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lstFactor.MouseDown
        If e.Clicks = 2 AndAlso e.Button = MouseButtons.Left Then
            cmdInsertFactor_Click(Nothing, Nothing)
        End If
    End Sub

    '----- Help Events
    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As HelpEventArgs) Handles Me.HelpRequested
        ' Marking the request handled stops it from being processed further once the form's
        ' general topic is shown.
        hlpevent.Handled = True
        ShowHelpTopic(Me, m_HelpTopic)
    End Sub

    Private Sub lstVariable_HelpRequested(ByVal sender As Object, ByVal hlpevent As HelpEventArgs) Handles lstVariable.HelpRequested
        hlpevent.Handled = True
        ' The source list has its own topic. Setting Handled keeps the request from reaching the
        ' form-level handler as well.
        ShowHelpTopic(Me, m_HelpTopicSelectVariable)
    End Sub

#End Region

End Class
