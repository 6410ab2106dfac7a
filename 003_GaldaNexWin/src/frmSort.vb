' Builds a multi-key row sort for the active book's sheet. On load, each column below the sheet's
' non-empty column count becomes a DataVariable in lstVariable. The user moves entries into
' lstColumn by button, double-click or drag, and sets each entry's ascending or descending order
' with the radio buttons. The handlers share three flags: m_InsertData picks the move direction,
' m_Source tracks where a drag started, and m_Exit suppresses feedback while the radio buttons are
' synced. OK then sorts the sheet once per lstColumn entry and closes the dialog.
Imports GaldaNex.Utility
Imports FarPoint.Win.Spread
Imports System.Resources
Imports GaldaNex

Public Class frmSort

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private localres As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSort))

    ''' <summary>
    ''' True while lstVariable was the last list entered, so the insert button moves from
    ''' lstVariable into lstColumn; False reverses the direction.
    ''' </summary>
    Private m_InsertData As Boolean = True
    ''' <summary>
    ''' The list a drag started from, cleared after every drop or button move so a stale origin
    ''' can't trigger a later move.
    ''' </summary>
    Private m_Source As Object
    ''' <summary>
    ''' Set while lstColumn_SelectedIndexChanged syncs the radio buttons, so their CheckedChanged
    ''' handler doesn't write the order back.
    ''' </summary>
    Private m_Exit As Boolean

#Region " Local objects "

    Private m_HelpTopic As String = "SortingData.html"

#End Region

#Region " Local classes "

    ''' <summary>
    ''' A sheet column wrapped as a list entry that carries its own sort direction, starting as
    ''' Ascending.
    ''' </summary>
    Private Class DataVariable
        Inherits Variable

#Region " Enumerations "

        Public Enum SortOrder As Integer
            [Ascending] = 0
            [Descending] = 1
        End Enum

#End Region

#Region " Local variables "

        Private m_TextOrder As String
        Private m_Order As SortOrder

#End Region

#Region " Public properties "

        Public Property Order() As SortOrder
            Get
                Return m_Order
            End Get
            Set(ByVal Value As SortOrder)
                m_Order = Value
            End Set
        End Property

        Public ReadOnly Property TextOrder() As String
            Get
                ' Display text for lstColumn is the column text plus the first letter of the enum
                ' name; text "Age" with Descending gives "Age - D".
                Return Text & " - " & m_Order.ToString.Chars(0)
            End Get
        End Property

#End Region

#Region " Public methods "

        Public Sub New(ByVal Column As FarPoint.Win.Spread.Column, ByVal Parent As Sheet)
            MyBase.New(Column, Parent)
            m_Order = SortOrder.Ascending
        End Sub

#End Region

    End Class

#End Region

#Region " Events "

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCancel.Click
        Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOK.Click
        ' More than 255 sort keys are refused: a message is shown and focus returns to the key
        ' list without any sorting.
        If lstColumn.Items.Count > 255 Then
            MsgBox(mainres.GetString("list.overflow"), MsgBoxStyle.Exclamation)
            lstColumn.Focus()
            ActivateTimer(lstColumn)
            Return
        End If

        Dim LayoutBook As frmBook = Nothing
        Try
            Windows.Forms.Cursor.Current = Cursors.WaitCursor
            fMainForm.stbMain.Panels.Item("cbtStatusMsg").Text = Me.Text.Trim.ToUpper & " running..."

            LayoutBook = CType(fMainForm.ActiveMdiChild, frmBook)
            ' Layout stays suspended across all the sorts. Finally resumes it only when the cast
            ' above succeeded, so a failed cast doesn't touch Nothing.
            LayoutBook.vspBook.SuspendLayout()

            With CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
                Dim Variable As DataVariable
                Dim i As Integer
                ' Each entry re-sorts the whole sheet in turn, from the last listed to the first; the
                ' sort is stable, so the first listed entry is the primary key.
                For i = lstColumn.Items.Count - 1 To 0 Step -1
                    Variable = CType(lstColumn.Items(i), DataVariable)
                    .SortRows(Variable.ColumnIndex, (Variable.Order = DataVariable.SortOrder.Ascending), False)
                Next

            End With

            DialogResult = DialogResult.OK

        Catch ex As Exception
            SetMessage(ex)
            ' Any failure is reported and the dialog still closes through Finally, returning
            ' Cancel instead of OK.
            DialogResult = DialogResult.Cancel

        Finally
            If LayoutBook IsNot Nothing Then LayoutBook.vspBook.ResumeLayout()
            Close()

        End Try
    End Sub

    Private Sub frmSort_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim Column As FarPoint.Win.Spread.Column
        ' One Sheet wrapper over the active sheet and its book is shared as the parent of every
        ' DataVariable.
        Dim Book As New Sheet(CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, CType(fMainForm.ActiveMdiChild, frmBook))

        lstVariable.DisplayMember = "Text"
        lstColumn.DisplayMember = "TextOrder"

        With CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
            For Each Column In .Columns
                ' Only columns below NonEmptyColumnCount are offered; with a count of 3, columns 0
                ' to 2 are listed and the loop stops at index 3.
                If Column.Index >= .NonEmptyColumnCount Then
                    Exit For
                End If

                lstVariable.Items.Add(New DataVariable(Column, Book))
            Next
        End With

        With lstVariable
            If .Items.Count > 0 Then
                ' Preselects the first column so the insert button has an item to move right away.
                .SetSelected(0, True)
            End If
        End With

    End Sub

    Private Sub lstVariable_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles lstVariable.Enter
        ' The caption shows the move direction for the list that now has focus.
        cmdInsertData.Text = "["
        m_InsertData = True
    End Sub

    Private Sub lstVariable_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lstVariable.MouseDown, lstColumn.MouseDown
        ' A double-click in either list runs the insert button, moving in the direction held by
        ' m_InsertData.
        If e.Clicks = 2 Then cmdInsertData_Click(Nothing, Nothing)
    End Sub

    Private Sub lstData_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles lstColumn.Enter
        cmdInsertData.Text = "\"
        m_InsertData = False
    End Sub

    Private Sub cmdInsertData_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdInsertData.Click
        If m_InsertData Then
            ColumnMove(lstVariable, lstColumn, ColumnType.All, "", False)
        Else
            ColumnMove(lstColumn, lstVariable, ColumnType.All, "", False)
        End If
        m_Source = Nothing
    End Sub

    Private Sub lstVariable_DragEnter(ByVal sender As Object, ByVal e As DragEventArgs) Handles lstVariable.DragEnter, lstColumn.DragEnter
        ' Only DataVariable items are accepted, and only as a move.
        If e.Data.GetDataPresent(GetType(DataVariable)) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub lstVariable_DragDrop(ByVal sender As Object, ByVal e As DragEventArgs) Handles lstVariable.DragDrop, lstColumn.DragDrop
        ' Source and target must be different lists; dropping an item back on its own list does
        ' nothing.
        If m_Source Is lstColumn Then
            If sender Is lstVariable Then
                ColumnMove(lstColumn, lstVariable, ColumnType.All, "", False)
            End If
        ElseIf m_Source Is lstVariable Then
            If sender Is lstColumn Then
                ColumnMove(lstVariable, lstColumn, ColumnType.All, "", False)
            End If
        End If
        m_Source = Nothing
    End Sub

    Private Sub lstVariable_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lstVariable.MouseMove, lstColumn.MouseMove
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            With CType(sender, ListBox)
                If .SelectedIndex = -1 Then Return
                ' Recorded before DoDragDrop, which blocks until the drop, so DragDrop can tell
                ' which list the item came from.
                m_Source = sender
                .DoDragDrop(.SelectedItem, DragDropEffects.Move)
            End With
        End If
    End Sub

    Private Sub lstColumn_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstColumn.SelectedIndexChanged
        If lstColumn.SelectedIndex = -1 Then Return

        m_Exit = True

        ' Mirrors the selected entry's order into the radio buttons while m_Exit keeps these
        ' assignments from re-entering the order handler.
        rdbOrderAscending.Checked = (CType(lstColumn.SelectedItem, DataVariable).Order = DataVariable.SortOrder.Ascending)
        rdbOrderDescending.Checked = Not (rdbOrderAscending.Checked)

        m_Exit = False

    End Sub

    Private Sub rdbOrderAscending_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdbOrderAscending.CheckedChanged, rdbOrderDescending.CheckedChanged
        If lstColumn.SelectedIndex = -1 Then Return
        If m_Exit = True Then Return

        Dim TextOrder As DataVariable, Index As Integer

        ' Both buttons raise this event on a switch; only the one becoming checked acts, so each
        ' switch updates the order once.
        If Not (CType(sender, RadioButton).Checked) Then Return

        TextOrder = CType(lstColumn.SelectedItem, DataVariable)
        Index = lstColumn.SelectedIndex

        TextOrder.Order = DataVariable.SortOrder.Ascending
        If sender Is rdbOrderDescending Then
            TextOrder.Order = DataVariable.SortOrder.Descending
        End If

        ' Removing and reinserting the entry at the same index makes the list redraw its TextOrder
        ' text. Reselecting it then re-syncs the radio buttons under the m_Exit guard.
        lstColumn.Items.Remove(TextOrder)
        lstColumn.Items.Insert(Index, TextOrder)
        lstColumn.SelectedIndex = Index

    End Sub

#End Region

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Marking the event handled keeps it from reaching parent controls, and this dialog's own
        ' page is shown instead.
        hlpevent.Handled = True
        ShowHelpTopic(Me, m_HelpTopic)
    End Sub
End Class
