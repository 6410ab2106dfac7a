' Handles the events of the regression curve dialog and defines the curve model type it offers.
' The handlers manage the tab stop combo box, store the chosen alternative hypothesis in m_Tails
' and move variables between the variable, independent and dependent lists. Variables move by
' insert buttons, double-clicks or drag and drop, and all three paths end in ColumnMove. The Enter
' handlers set m_InsertIndependent and m_InsertDependent, which decide which way the insert
' buttons move. The MouseMove handler stores the dragged list in m_Source, and that field is
' cleared after each move.
Option Strict Off
Option Explicit On

Imports System.Text

Partial Public Class frmRegressionCurve
	Inherits System.Windows.Forms.Form
	
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Does nothing when no item is selected. Otherwise it removes the selected item, empties the
    ''' text and refocuses the combo box.
    ''' </summary>
    Private Sub cmdTabClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabClear.Click

        With cboTabStop

            If .SelectedIndex = -1 Then
                Exit Sub
            End If

            .Items.Remove(.SelectedItem)

            .Text = ""
            .Focus()

        End With

        ' Calls the handler directly so that cmdTabClear stays enabled only if an item is still
        ' selected after the removal.
        Me.cmdTabSet.Enabled = False
        Me.cboTabStop_SelectedIndexChanged(Nothing, Nothing)

    End Sub

    Private Sub cboTabStop_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTabStop.TextChanged
        ' The set button stays enabled as long as the combo box holds any text, including text
        ' typed but not yet added.
        Me.cmdTabSet.Enabled = cboTabStop.Text <> ""
    End Sub

    Private Sub cmdTabSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabSet.Click
        ' The clear button is refreshed only when SetTabStop returns True.
        If STAT.SetTabStop(cboTabStop) Then
            cboTabStop_SelectedIndexChanged(Nothing, Nothing)
        End If
    End Sub

    Private Sub cboTabStop_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTabStop.KeyUp
        ' Pressing Enter in the combo box acts like clicking the set button.
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            cmdTabSet_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub cboTabStop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTabStop.SelectedIndexChanged
        Me.cmdTabClear.Enabled = cboTabStop.SelectedIndex <> -1
    End Sub

    Private Sub rdbHypTwoSided_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbHypTwoSided.CheckedChanged, _
                                                                                                                    rdbHypRightSided.CheckedChanged, _
                                                                                                                    rdbHypLeftSided.CheckedChanged
        ' One handler serves all three radio buttons. If none is checked, m_Tails keeps its
        ' previous value.
        If Me.rdbHypTwoSided.Checked Then
            m_Tails = AlternativeHypothesis.TwoSided
        ElseIf Me.rdbHypRightSided.Checked Then
            m_Tails = AlternativeHypothesis.RightSided
        ElseIf Me.rdbHypLeftSided.Checked Then
            m_Tails = AlternativeHypothesis.LeftSided
        End If
    End Sub
    Private Sub lstVariable_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVariable.Enter
        ' Focusing the variable list points both insert buttons into the target lists. Focusing a
        ' target list flips only that list's button back, so the two buttons can point different
        ' ways.
        Me.cmdInsertIndependent.Text = "["
        Me.cmdInsertDependent.Text = "["
        m_InsertIndependent = True
        m_InsertDependent = True
    End Sub
    Private Sub lstIndependent_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstIndependent.Enter
        Me.cmdInsertIndependent.Text = "\"
        m_InsertIndependent = False
    End Sub
    Private Sub lstDependent_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstDependent.Enter
        Me.cmdInsertDependent.Text = "\"
        m_InsertDependent = False
    End Sub
    Private Sub cmdInsertDependent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertDependent.Click
        ' Moving into the dependent list filters by m_NumericType and passes the "select.numeric"
        ' message. Moving back accepts every column type, with no message.
        If m_InsertDependent Then
            ColumnMove(Me.lstVariable, Me.lstDependent, m_NumericType, mainres.GetString("select.numeric"), True)
        Else
            ColumnMove(Me.lstDependent, Me.lstVariable, ColumnType.All, "", False)
        End If
        ' Clearing m_Source keeps a later drop from reusing a stale drag source.
        m_Source = Nothing
    End Sub
    Private Sub cmdInsertIndependent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertIndependent.Click
        If m_InsertIndependent Then
            ColumnMove(Me.lstVariable, Me.lstIndependent, m_NumericType, mainres.GetString("select.numeric"), False)
        Else
            ColumnMove(Me.lstIndependent, Me.lstVariable, ColumnType.All, "", False)
        End If
        m_Source = Nothing
    End Sub
    Private Sub lstVariable_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragEnter, _
                                                                                                                    lstIndependent.DragEnter, _
                                                                                                                    lstDependent.DragEnter
        ' Only data that carries a Variable is accepted, so drags from other sources show no drop
        ' effect.
        If e.Data.GetDataPresent(GetType(Variable)) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    Private Sub lstVariable_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragDrop, _
                                                                                                                   lstIndependent.DragDrop, _
                                                                                                                   lstDependent.DragDrop
        Try

            ' A drop onto the list the drag started from does nothing. The Finally block still
            ' clears m_Source, because a Return inside Try still runs Finally.
            If sender Is m_Source Then
                Return
            End If

            ' Drops onto lstVariable accept any column type. Drops onto either target list use the
            ' numeric filter, and the last argument is True only for lstDependent, as with the
            ' insert buttons.
            If sender Is lstVariable Then
                ColumnMove(m_Source, DirectCast(sender, ListBox), ColumnType.All, "", False)
            Else
                ColumnMove(m_Source, DirectCast(sender, ListBox), m_NumericType, mainres.GetString("select.numeric"), sender Is lstDependent)
            End If
        Finally
            m_Source = Nothing
        End Try
    End Sub
    Private Sub lstVariable_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable.MouseMove
        ' The bitwise test accepts the left button even when other buttons are held at the same
        ' time.
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            With DirectCast(sender, ListBox)
                If .SelectedIndex = -1 Then
                    Exit Sub
                End If
                ' m_Source must be set before DoDragDrop, because that call does not return until
                ' the drag ends and the DragDrop handler reads m_Source during the drag.
                m_Source = DirectCast(sender, ListBox)
                .DoDragDrop(.SelectedItem, DragDropEffects.Move)
            End With
        End If
    End Sub

    Private Sub lstIndependent_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstIndependent.MouseDown
        ' A left double-click reuses the insert button's handler, so the move direction follows
        ' the current m_InsertIndependent flag.
        If e.Clicks = 2 AndAlso e.Button = MouseButtons.Left Then
            cmdInsertIndependent_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub lstDependent_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstDependent.MouseDown
        If e.Clicks = 2 AndAlso e.Button = MouseButtons.Left Then
            cmdInsertDependent_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub frm_HelpRequested(ByVal sender As Object, _
                                  ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Marking the event handled keeps the help request from also reaching the parent controls.
        hlpevent.Handled = True
        ShowHelpTopic(Me, m_HelpTopic)
    End Sub
    ''' <summary>
    ''' The variable list has its own help topic, separate from the form's.
    ''' </summary>
    Private Sub lstVariable_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles lstVariable.HelpRequested
        hlpevent.Handled = True
        ShowHelpTopic(Me, m_HelpTopicSelectVariable)
    End Sub

#Region "Private support classes and enumerations"

    ''' <summary>
    ''' Member names become parts of resource keys through ToString, so renaming a member changes
    ''' the resource it looks up.
    ''' </summary>
    Private Enum ModelID
        linear
        exponential
        power
        compound
        logarithmic
        inverse
        smodel
        logistic
        growth
    End Enum

    ''' <summary>
    ''' Pairs a ModelID with a selection flag. The display strings are read from the local resources
    ''' on each access.
    ''' </summary>
    Private Class CurveModel

        Private m_ID As ModelID
        Private m_Selected As Boolean

        Public Sub New(ByVal vID As ModelID)
            m_ID = vID
        End Sub

        Public Sub New(ByVal vID As ModelID, ByVal vSelected As Boolean)
            m_ID = vID
            m_Selected = vSelected
        End Sub

        Public Property Selected() As Boolean
            Get
                Return m_Selected
            End Get
            Set(ByVal Value As Boolean)
                m_Selected = Value
            End Set
        End Property

        Public Property ID() As ModelID
            Get
                Return m_ID
            End Get
            Set(ByVal Value As ModelID)
                m_ID = Value
            End Set
        End Property

        Public ReadOnly Property Text() As String
            Get
                ' For example, ModelID.power looks up the key "model.text.power".
                Return localres.GetString("model.text." & m_ID.ToString)
            End Get
        End Property

        Public ReadOnly Property Description() As String
            Get
                Return localres.GetString("model.desc." & m_ID.ToString)
            End Get
        End Property

        Public ReadOnly Property Formula() As String
            Get
                ' Splits the description at colons and returns the trimmed second part, so a
                ' description "Name: y = f(x)" yields "y = f(x)". The description must contain a
                ' colon, and text after a second colon is dropped.
                Return localres.GetString("model.desc." & m_ID.ToString).Split(":"c)(1).Trim
            End Get
        End Property
    End Class

#End Region

End Class
