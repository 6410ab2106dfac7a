' Handles the input events of the linear-regression dialog. It moves variables between the
' available list and the dependent and independent lists by buttons, double-clicks or drag and
' drop. It builds a list of residual plots from chosen X and Y axes, records the chosen
' alternative hypothesis, edits tab stops and shows help topics. Enter handlers on each list set
' the m_Insert* flags and change the button captions, so a button click moves items toward or away
' from whichever list last had focus. m_Source holds the list a drag started from until the drop
' or button click clears it.
Option Strict Off
Option Explicit On 

Imports STAT=GaldaNex.Biostat.Statistics

Partial Public Class frmRegressionLinear
    Inherits System.Windows.Forms.Form

#Region " CLick On Push Buttons "
    Private Sub cmdInsertIndependent_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdInsertIndependent.Click
        ' True after lstVariable gets focus, so items go from lstVariable into lstIndependent;
        ' after lstIndependent gets focus, the selected items go back with no type restriction.
        If m_InsertIndependent Then
            STAT.ColumnMove(Me.lstVariable, Me.lstIndependent, m_NumericType, VST.mainres.GetString("select.numeric"), False)
        Else
            Call STAT.ColumnMove(Me.lstIndependent, Me.lstVariable, STAT.ColumnType.All, "", False)
        End If
        m_Source = Nothing
    End Sub
    Private Sub cmdInsertDependent_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdInsertDependent.Click
        If m_InsertDependent Then
            ' The final argument is True only when the target is the dependent list, both here and
            ' in the drag-drop path.
            STAT.ColumnMove(Me.lstVariable, Me.lstDependent, m_NumericType, VST.mainres.GetString("select.numeric"), True)
        Else
            Call STAT.ColumnMove(Me.lstDependent, Me.lstVariable, STAT.ColumnType.All, "", False)
        End If
        ' Clearing m_Source here stops a later drop from using a drag source left over from before
        ' the click.
        m_Source = Nothing
    End Sub
    Private Sub lstVariable_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVariable.Enter
        ' Entering the source list points both buttons toward the target lists; each target list's
        ' own Enter turns only its own button back.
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
    Private Sub cmdInsertPlot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertPlot.Click, lstPlotResidual.DoubleClick
        ' A double-click on the plot list is always a removal, whatever the last Enter set.
        If sender Is Me.lstPlotResidual Then m_InsertPlot = False
        With Me.lstPlotResidual
            If m_InsertPlot Then
                If Me.lstPlotXAxis.SelectedIndex = -1 Or Me.lstPlotYAxis.SelectedIndex = -1 Then
                    Beep()
                    Exit Sub
                End If
                ' The check runs before adding, so a list of 32 items can still grow to 33 and one
                ' of 33 is refused.
                If .Items.Count > 32 Then
                    MsgBox(VST.mainres.GetString("list.overflow"), MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                ' The selected items are the AxisPlot objects themselves, so a stored plot shares
                ' those references with the axis lists.
                .Items.Add(New PlotResidual(lstPlotXAxis.SelectedItem, lstPlotYAxis.SelectedItem))
                ' Both axis selections are cleared so the next plot must be chosen afresh.
                lstPlotXAxis.SelectedIndex = -1
                lstPlotYAxis.SelectedIndex = -1
            Else
                If .SelectedIndex = -1 Then
                    Beep()
                    Exit Sub
                End If
                .Items.Remove(.SelectedItem)
            End If
        End With
    End Sub

    Private Sub lstPlotResidual_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstPlotResidual.Enter
        Me.cmdInsertPlot.Text = "ñ"
        m_InsertPlot = False
    End Sub

    Private Sub lstPlotXAxis_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstPlotXAxis.Enter, lstPlotYAxis.Enter
        m_InsertPlot = True
        Me.cmdInsertPlot.Text = "ò"
    End Sub

    Private Sub lstPlotResidual_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstPlotResidual.Click
        With Me.lstPlotResidual
            ' Selecting a stored plot shows its axes again by selecting the same AxisPlot objects
            ' in the two axis lists.
            If .SelectedIndex = -1 Then Exit Sub
            Dim mPa As PlotResidual = .SelectedItem
            lstPlotXAxis.SelectedItem = mPa.XAxis
            lstPlotYAxis.SelectedItem = mPa.YAxis
        End With
    End Sub

    Private Sub lstPlotXAxis_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles lstPlotXAxis.DoubleClick, lstPlotYAxis.DoubleClick
        ' A plot is added only when both axes are chosen. Passing Nothing as sender keeps
        ' m_InsertPlot as the axis list's Enter left it, normally True.
        If Not Me.lstPlotXAxis.SelectedIndex = -1 And Not Me.lstPlotYAxis.SelectedIndex = -1 Then
            cmdInsertPlot_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub rdbHypTwoSided_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles rdbHypTwoSided.CheckedChanged, rdbHypRightSided.CheckedChanged, rdbHypLeftSided.CheckedChanged
        ' CheckedChanged fires on both the radio being cleared and the one being set, so the state
        ' is read from Checked. If none is checked, m_Tails keeps its value.
        If rdbHypTwoSided.Checked Then
            m_Tails = STAT.AlternativeHypothesis.TwoSided
        ElseIf rdbHypRightSided.Checked Then
            m_Tails = STAT.AlternativeHypothesis.RightSided
        ElseIf rdbHypLeftSided.Checked Then
            m_Tails = STAT.AlternativeHypothesis.LeftSided
        End If
    End Sub

#End Region
#Region " Clear Tab Stops "
    Private Sub cmdTabClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTabClear.Click
        With Me.cboTabStop
            If .SelectedIndex = -1 Then Exit Sub
            .Items.Remove(.SelectedItem)
            ' Blanking the text also raises TextChanged, which disables cmdTabSet as well.
            .Text = ""
            .Focus()
        End With
        Me.cmdTabSet.Enabled = False
        ' Called directly to refresh the Clear button, since the selection has just been removed.
        cboTabStop_SelectedIndexChanged(Nothing, Nothing)
    End Sub
    Private Sub cboTabStop_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTabStop.TextChanged
        Me.cmdTabSet.Enabled = Not (Me.cboTabStop.Text = "")
    End Sub
#End Region

#Region " SetTabStop Tab Stops "
    Private Sub cmdTabSet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTabSet.Click
        ' The Clear button is refreshed only when SetTabStop reports success.
        If STAT.SetTabStop(Me.cboTabStop) Then cboTabStop_SelectedIndexChanged(Nothing, Nothing)
    End Sub
    Private Sub cboTabStop_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTabStop.KeyUp
        ' Enter in the combo box acts like the Set button.
        If e.KeyCode = Keys.Enter Then cmdTabSet_Click(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTabStop.SelectedIndexChanged
        Me.cmdTabClear.Enabled = Not (Me.cboTabStop.SelectedIndex = -1)
    End Sub
#End Region

#Region " Variable List Box Drag & Drop "
    Private Sub lstVariable_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragEnter, lstDependent.DragEnter, lstIndependent.DragEnter
        ' Only drags carrying a Variable are accepted, so data dragged in from outside gets no
        ' drop effect.
        If e.Data.GetDataPresent(GetType(Variable)) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub lstVariable_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragDrop, lstDependent.DragDrop, lstIndependent.DragDrop
        Try
            ' Dropping back on the list the drag began in does nothing. The Finally block still
            ' clears m_Source.
            If sender Is m_Source Then Exit Sub
            If sender Is Me.lstVariable Then
                ' Items returned to lstVariable take any column type. Items dropped on a target
                ' list must match m_NumericType, with a message from the select.numeric resource.
                STAT.ColumnMove(m_Source, sender, STAT.ColumnType.All, "", False)
            Else
                STAT.ColumnMove(m_Source, sender, m_NumericType, VST.mainres.GetString("select.numeric"), sender Is Me.lstDependent)
            End If
        Finally
            m_Source = Nothing
        End Try
    End Sub

    Private Sub lstVariable_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable.MouseMove
        ' The bitwise test starts a drag while the left button is held, even if other buttons are
        ' down too.
        If (e.Button And Windows.Forms.MouseButtons.Left) = Windows.Forms.MouseButtons.Left Then
            With CType(sender, System.Windows.Forms.ListBox)
                If .SelectedIndex = -1 Then Exit Sub
                ' m_Source is set before DoDragDrop because that call runs until the drop ends,
                ' and the DragDrop handler reads it.
                m_Source = sender
                .DoDragDrop(.SelectedItem, DragDropEffects.Move)
            End With
        End If
    End Sub
    Private Sub lstIndependent_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles lstIndependent.MouseDown
        ' A double-click usually comes after the list's Enter, so the button handler moves the
        ' selection back to lstVariable.
        If e.Clicks = 2 AndAlso e.Button = Windows.Forms.MouseButtons.Left Then cmdInsertIndependent_Click(Nothing, Nothing)
    End Sub

    Private Sub lstDependent_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles lstDependent.MouseDown
        If e.Clicks = 2 AndAlso e.Button = Windows.Forms.MouseButtons.Left Then cmdInsertDependent_Click(Nothing, Nothing)
    End Sub
#End Region

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) _
    Handles MyBase.HelpRequested
        ' Marking the event handled stops the request from going on to the parent controls.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub
    Private Sub lstVariable_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles lstVariable.HelpRequested
        ' The variable list has its own topic; Handled keeps the form-level handler from showing
        ' the general one as well.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopicSelectVariable)
    End Sub

#Region " Plot Classes "
    ''' <summary>
    ''' Pairs an AxisElement with the text shown for it; instances are both axis-list items and
    ''' parts of a PlotResidual.
    ''' </summary>
    Private Class AxisPlot
        Private m_Axis As AxisElement
        Private m_Text As String
        Public ReadOnly Property Axis() As AxisElement
            Get
                Return m_Axis
            End Get
        End Property
        Public ReadOnly Property Text() As String
            Get
                Return m_Text
            End Get
        End Property
        Public Sub New(ByVal vAxis As AxisElement, ByVal vText As String)
            m_Axis = vAxis
            m_Text = vText
        End Sub
    End Class

    ''' <summary>
    ''' One requested plot. The text is fixed in the constructor, so it stays as built even if the
    ''' axis texts could change.
    ''' </summary>
    Private Class PlotResidual
        Private m_XAxis As AxisPlot
        Private m_YAxis As AxisPlot
        Private m_Text As String
        Public ReadOnly Property XAxis() As AxisPlot
            Get
                Return m_XAxis
            End Get
        End Property
        Public ReadOnly Property YAxis() As AxisPlot
            Get
                Return m_YAxis
            End Get
        End Property
        Public ReadOnly Property Text() As String
            Get
                Return m_Text
            End Get
        End Property
        Public Sub New(ByVal vXAxis As AxisPlot, ByVal vYAxis As AxisPlot)
            m_XAxis = vXAxis
            m_YAxis = vYAxis
            ' Y text comes first, then the out.vs resource, then X text, so Y "Residual" with X
            ' "Fitted" gives "Residual", the resource text, "Fitted".
            m_Text = m_YAxis.Text & VST.mainres.GetString("out.vs") & m_XAxis.Text
        End Sub
    End Class

    ''' <summary>
    ''' Each member has an explicit value from 0 to 5, so its integer value is fixed whatever the
    ''' order of declaration.
    ''' </summary>
    Private Enum AxisElement As Integer
        Residual = 0
        SquareAbsResidual = 1
        StudentizedResidual = 2
        JackknifeResidual = 3
        Response = 4
        FittedValue = 5
    End Enum
#End Region
End Class
