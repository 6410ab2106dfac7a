' Edits one spreadsheet row of the active book window: its formatting in one property grid and the
' row-header cell of a chosen header column in another, with a text box mirroring the row label.
' On load, and each time the scroll bar steps to an adjacent row, InitializeProperty loads clones
' of the row and of its header cells, so edits touch only copies. ApplySettings writes those
' copies back to the live row and header cells, marks the book changed and clears ChangeMade.
' While code sets controls, m_Exit mutes the handlers that copy values between them, and m_Loading
' ignores text changes until the form first activates.
Option Strict On
Option Explicit On 

Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread
Imports System.Drawing.Drawing2D

Public Class frmRowProperty

    Dim localres As New System.Resources.ResourceManager(GetType(frmRowProperty))

    Dim m_ChangeMade As Boolean
    Dim m_Row As FarPoint.Win.Spread.Row
    ''' <summary>
    ''' Starts True so the label written into the text box during Load is not counted as a user
    ''' edit; Activated clears it.
    ''' </summary>
    Dim m_Loading As Boolean = True
    Dim m_Exit As Boolean
    Dim m_AltSelect As Boolean
    ''' <summary>
    ''' One cloned header cell per row-header column, indexed like the lstColumnIndex items; rebuilt
    ''' by InitializeProperty for each row shown.
    ''' </summary>
    Dim m_Header() As RowHeader
    Dim m_SheetView As SheetView
    ''' <summary>
    ''' Set only when an alignment property is edited in the header grid, so ApplySettings
    ''' overwrites header-cell alignment only then.
    ''' </summary>
    Dim m_HeaderAlignmentChanged As Boolean
    Dim m_HelpTopic As String = "index.html"

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' With an expired license OK does nothing and the form stays open.
        If VST.CurrentLicense.Expired Then
            Exit Sub
        End If
        If Not ApplySettings() Then Exit Sub

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub frmRowProperty_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        m_Loading = False
    End Sub

    Private Sub frmRowProperty_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        m_SheetView = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
        m_Row = m_SheetView.ActiveRow

        With m_SheetView
            ' Selects the active row (column and column count -1) so the edited row is marked on
            ' the sheet.
            .AddSelection(m_Row.Index, -1, 1, -1)
        End With

        InitializeProperty(m_Row)
        PropertyGridFormat.ToolbarVisible = True
        PropertyGridFormat.HelpVisible = True
        PropertyGridHeader.ToolbarVisible = True
        PropertyGridHeader.HelpVisible = True

        Me.txtRowText.Focus()
    End Sub

    Private Sub vsbChangeRow_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles vsbChangeRow.Scroll
        If m_Exit Then Exit Sub
        ' Only the direction of the scroll matters, not the bar's value: Value 5 to NewValue 6
        ' gives increment +1, the next row down.
        If e.NewValue = vsbChangeRow.Value Then Exit Sub

        Dim increment As Integer
        Try

            Dim val As Boolean = e.NewValue > vsbChangeRow.Value
            increment = CInt(IIf(val, 1, -1))

            With m_SheetView
                ' Moving down from the last row or up from row 0 beeps and stays put.
                If (val And m_Row.Index = .RowCount - 1) _
                        Or (Not val And m_Row.Index = 0) Then
                    Beep()
                    Exit Sub
                End If

                ' Pending edits are written to the current row before leaving it, because
                ' InitializeProperty replaces the clones that hold them.
                If ((ModifierKeys And Keys.Shift) = Keys.Shift) Or ChangeMade Then
                    If ApplySettings(False) = False Then
                        Beep()
                        Exit Sub
                    End If
                End If

                ' Moves the active cell to column 0 of the adjacent row; m_Row is then re-read
                ' from ActiveRow so it follows the move.
                .SetActiveCell(m_Row.Index + increment, 0)

                .AddSelection(m_Row.Index + increment, -1, 1, -1)

                m_Row = m_SheetView.ActiveRow

            End With

            If Not InitializeProperty(m_Row) Then Beep()

            CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ShowActiveCell(VerticalPosition.Center, HorizontalPosition.Left)

            VST.fMainForm.UpdateSheetCellPosition(CType(VST.fMainForm.ActiveMdiChild, frmBook))

        Catch ex As Exception
            ' Errors are reported through VST.SetMessage, and Finally refocuses the text box with
            ' all its text selected in every case.
            VST.SetMessage(ex)
        Finally
            With Me.txtRowText
                .Focus()
                .SelectionStart = 0
                .SelectionLength = .TextLength
            End With
        End Try
    End Sub

    Private Sub txtRowText_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRowText.TextChanged
        ' Ignores text set by code during loading or while a grid handler is updating the box.
        If (m_Loading Or m_Exit) Then Exit Sub

        ChangeMade = True
        ' The label goes into the row clone, and into the header clone only when the last header
        ' column (the one selected by default) is shown. That grid object is the m_Header entry
        ' itself, so the array slot changes too.
        CType(PropertyGridFormat.SelectedObject, Row).Label = txtRowText.Text
        PropertyGridFormat.Refresh()

        If (lstColumnIndex.SelectedIndex = (lstColumnIndex.Items.Count - 1)) Then
            CType(PropertyGridHeader.SelectedObject, RowHeader).Text = txtRowText.Text
            PropertyGridHeader.Refresh()
        End If
    End Sub

    Private Sub txtRowText_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRowText.GotFocus
        With Me.txtRowText
            .SelectionStart = 0
            .SelectionLength = .TextLength
        End With
    End Sub

    Private Sub lstColumnIndex_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstColumnIndex.SelectedIndexChanged
        If m_Exit Then Exit Sub

        With lstColumnIndex
            If .SelectedIndex < 0 Then Exit Sub
            PropertyGridHeader.SelectedObject = m_Header(.SelectedIndex)
        End With
    End Sub

    Private Sub PropertyGridFormat_PropertyValueChanged(ByVal s As Object, ByVal e As System.Windows.Forms.PropertyValueChangedEventArgs) Handles PropertyGridFormat.PropertyValueChanged
        ChangeMade = True
        ' Raised so writing the text box below does not re-enter txtRowText_TextChanged.
        m_Exit = True
        If CType(s, PropertyGrid).SelectedGridItem.Label = "Label" Then
            txtRowText.Text = e.ChangedItem.Value.ToString()
        End If
        m_Exit = False
    End Sub

    Private Sub PropertyGridHeader_PropertyValueChanged(ByVal s As Object, ByVal e As System.Windows.Forms.PropertyValueChangedEventArgs) Handles PropertyGridHeader.PropertyValueChanged
        ChangeMade = True

        If lstColumnIndex.SelectedIndex < 0 Then Exit Sub

        ' Stores the edited grid object back into the selected column's slot, from which
        ' ApplySettings reads.
        m_Header(lstColumnIndex.SelectedIndex) = CType(PropertyGridHeader.SelectedObject, RowHeader)

        Dim pg As PropertyGrid = CType(s, PropertyGrid)
        Select Case pg.SelectedGridItem.Label

            Case "HorizontalAlignment", "VerticalAlignment"
                m_HeaderAlignmentChanged = True

            Case Else
                ' Nothing
        End Select

    End Sub

    Private Sub cmdApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApply.Click
        ApplySettings()
    End Sub

    Private Function InitializeProperty(ByVal Row As FarPoint.Win.Spread.Row) As Boolean

        m_Exit = True

        ' The header grid first shows column 0's clone; setting SelectedIndex at the end swaps in
        ' the last column's.
        PropertyGridHeader.SelectedObject = New RowHeader(m_SheetView.RowHeader.Cells(Row.Index, 0)).Clone
        PropertyGridFormat.SelectedObject = New Row(Row).Clone

        With lstColumnIndex.Items
            .Clear()
            ' ColumnCount 2 gives m_Header(0..1) and list items 0 and 1, with index 1 selected
            ' below. ColumnCount 0 gives an empty array and SelectedIndex -1, which the list
            ' handler ignores.
            ReDim m_Header(m_SheetView.RowHeader.ColumnCount - 1)
            Dim i As Integer
            For i = 0 To m_SheetView.RowHeader.ColumnCount - 1
                .Add(i)
                m_Header(i) = New RowHeader(m_SheetView.RowHeader.Cells(Row.Index, i)).Clone
            Next
        End With
        Me.txtRowText.Text = Row.Label
        m_Exit = False

        ' Set after m_Exit is cleared so lstColumnIndex_SelectedIndexChanged runs and loads
        ' m_Header(last) into the header grid.
        lstColumnIndex.SelectedIndex = lstColumnIndex.Items.Count - 1

        Return True
    End Function

    Private Function ApplySettings(Optional ByVal Prompt As Boolean = True) As Boolean
        ' With nothing pending it reports success without touching the sheet.
        If Not ChangeMade Then Return True

        Dim Row As Row = CType(PropertyGridFormat.SelectedObject, Row)
        Dim Header As RowHeader = CType(PropertyGridHeader.SelectedObject, RowHeader)

        ' Only the fourth side is set, a 1-wide black dash-dot line; the row gets it when
        ' PageBreak is on.
        Dim newBorder As New FarPoint.Win.ComplexBorder(Nothing, Nothing, Nothing, New FarPoint.Win.ComplexBorderSide(Color.Black, 1, DashStyle.DashDot))

        With Me.m_Row
            .BackColor = Row.BackColor
            .Font = Row.Font
            .ForeColor = Row.ForeColor
            .HorizontalAlignment = Row.HorizontalAlignment
            .Label = Row.Label
            .Locked = Row.Locked
            .PageBreak = Row.PageBreak
            .Resizable = Row.Resizable
            .VerticalAlignment = Row.VerticalAlignment
            .Height = Row.Height
            ' Without a page break the border is set to Nothing, removing any border the row had.
            If Not .PageBreak Then newBorder = Nothing

            .Border = newBorder

        End With

        Dim col As Integer
        With m_SheetView.RowHeader

            Dim c As Cell
            For col = 0 To .ColumnCount - 1
                ' Every header column cell of the row takes its clone's values, including columns
                ' the user never selected.
                c = .Cells(m_Row.Index, col)
                c.BackColor = m_Header(col).BackColor
                c.ColumnSpan = m_Header(col).ColumnSpan
                c.Font = m_Header(col).Font
                c.ForeColor = m_Header(col).ForeColor
                If m_HeaderAlignmentChanged Then c.HorizontalAlignment = m_Header(col).HorizontalAlignment
                c.Locked = m_Header(col).Locked
                c.Note = m_Header(col).Note
                c.RowSpan = m_Header(col).RowSpan
                c.Text = m_Header(col).Text
                If m_HeaderAlignmentChanged Then c.VerticalAlignment = m_Header(col).VerticalAlignment
                .Columns(col).Width = m_Header(col).Width
            Next
        End With

        Dim tmp As String = m_Row.Label
        ' The trimmed text box wins over the Label copied above: " Total " becomes "Total".
        m_Row.Label = txtRowText.Text.Trim()

        ' Flags the book as modified.
        CType(VST.fMainForm.ActiveMdiChild, frmBook).SetChange(True)

        ChangeMade = False
        m_HeaderAlignmentChanged = False

        Return True
    End Function

    Private Property ChangeMade() As Boolean
        Get
            Return m_ChangeMade
        End Get
        Set(ByVal value As Boolean)
            m_ChangeMade = value
            ' Keeps the Apply button enabled exactly while edits are pending.
            Me.cmdApply.Enabled = value
        End Set
    End Property

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Marks the event handled and opens the form's help topic.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub
End Class
