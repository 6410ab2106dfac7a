' Dialog that applies one column operation (copy, move, clear, delete, transpose, stack or
' unstack) to sheets of the open data books; the operation is chosen by Effect before the form
' loads. Loading builds three marker Variables (source row header, destination row header,
' append-at-end) and fills the book combos. Picking a book cascades into its sheet list and then
' into the column lists, which hold Variable objects wrapping sheet columns. The destination
' handlers keep m_toBook, m_toSheetView and m_toColumn current, with Nothing standing for a new
' book or sheet. OK creates any missing destination and calls the one fnt function for the effect;
' on success it rebuilds the main form's book tree and closes, while a False result leaves the
' dialog open.
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model

Public Class frmColumnMoveCopy
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Resource manager for this form's own strings, used here only for the window titles that Load
    ''' picks per Effect.
    ''' </summary>
    Dim localres As Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmColumnMoveCopy))
    ''' <summary>
    ''' The caller sets these before showing the dialog so Load can preselect the source book; the
    ''' source combo handlers then overwrite them with whatever the user picks.
    ''' </summary>
    Public fromBook As frmBook
    Public fromSheetView As SheetView
    Public fromColumn As Spread.Column
    ''' <summary>
    ''' Operation to perform, Copy by default; it must be set before the form loads because Load,
    ''' the list handlers and OK all branch on it.
    ''' </summary>
    Public Effect As DataEffects = DataEffects.Copy

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Configures the controls for Effect, then lists the books. Setting a combo's SelectedIndex
    ''' fires its SelectedIndexChanged handler, so preselecting fromBook here cascades through the
    ''' sheet and column handlers. The marker Variables are built before that loop because those
    ''' handlers add them to the lists.
    ''' </summary>
    Private Sub frmColumnMoveCopy_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim F As Form
        Dim I As Integer
        ' Scratch sheet whose first three columns give the marker Variables their display labels;
        ' the markers are later recognised only by reference with Is.
        Dim tSheetView As New SheetView
        Dim toSheet As New Sheet(tSheetView, m_toBook)

        ' DisplayMember "Text" makes each list show the Text property of its XData or Variable
        ' items.
        cboFromDataBook.DisplayMember = "Text"
        cboFromSheet.DisplayMember = "Text"
        lstFromColumn.DisplayMember = "Text"

        cboToDataBook.DisplayMember = "Text"
        cboToSheet.DisplayMember = "Text"
        cboColumnSplit.DisplayMember = "Text"
        cboColumnFactor.DisplayMember = "Text"
        cboToColumn.DisplayMember = "Text"
        lstToColumn.DisplayMember = "Text"

        ' The split and factor labels show only for Unstack. Each case below hides the controls
        ' its operation does not use and, for Transpose, Stack and Unstack, also picks the help
        ' topic.
        lblSplit.Visible = False
        lblFactor.Visible = False
        Select Case Effect
            Case DataEffects.Move
                Me.Text = localres.GetString("effect.Move")
            Case DataEffects.Clear
                Me.Text = localres.GetString("effect.Clear")
                grpDestination.Visible = False
                chkOverwrite.Visible = False
                chkDataOnly.Visible = True
            Case DataEffects.Delete
                Me.Text = localres.GetString("effect.Delete")
                grpDestination.Visible = False
                chkOverwrite.Visible = False
            Case DataEffects.Transpose
                Me.Text = localres.GetString("effect.Transpose")
                lblToColumn.Visible = False
                cboToColumn.Visible = False
                lstToColumn.Visible = False
                txtStackColumnLabel.Visible = False
                txtGroupColumnLabel.Visible = False
                m_HelpTopic = "TransposeColumn.html"
            Case DataEffects.Stack
                Me.Text = localres.GetString("effect.Stack")
                lblTargetName.Visible = True
                lblGroupName.Visible = True
                chkOverwrite.Visible = False
                chkGroupColumn.Visible = True
                lstToColumn.Visible = False
                m_HelpTopic = "StackColumn.html"
            Case DataEffects.UnStack
                Me.Text = localres.GetString("effect.Unstack")
                lblSplit.Visible = True
                lblFactor.Visible = True
                lstFromColumn.Visible = False
                lblFromColumn.Visible = False
                chkOverwrite.Visible = False
                m_HelpTopic = "UnstackColumn.html"
        End Select

        With tSheetView
            .Columns(0).Label = VST.mainres.GetString("sheet.row.header")
            .Columns(1).Label = VST.mainres.GetString("sheet.row.header")
            .Columns(2).Label = VST.mainres.GetString("data.destination.end")
            m_fromRowHeader = New Variable(.Columns(0), toSheet)
            m_toRowHeader = New Variable(.Columns(1), toSheet)
            m_toEnd = New Variable(.Columns(2), toSheet)
        End With

        ' Only MDI children that are data books are listed, with any "*" removed from the caption;
        ' both combos get the same books and both start on fromBook.
        For Each F In VST.fMainForm.MdiChildren
            If TypeOf (F) Is frmBook Then
                I = cboFromDataBook.Items.Add(New XData(F, F.Text.Replace("*", "")))
                I = cboToDataBook.Items.Add(New XData(F, F.Text.Replace("*", "")))
                If F Is fromBook Then
                    cboFromDataBook.SelectedIndex = I
                    cboToDataBook.SelectedIndex = I
                End If
            End If
        Next
        ' The trailing entry carries Nothing as its book. cboToDataBook_SelectedIndexChanged turns
        ' that into m_toBook = Nothing, and OK turns it into a new book.
        cboToDataBook.Items.Add(New XData(Nothing, VST.mainres.GetString("data.destination.new")))

    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim bResult As Boolean
        Dim bNewSheet As Boolean

        ' Clear and Delete act on the source only. Every other effect needs a destination, which
        ' is created here when the user picked the new-book or new-sheet entry.
        If Effect <> DataEffects.Clear And Effect <> DataEffects.Delete Then
            If m_toBook Is Nothing Then
                ' The new book's first sheet and first column become the destination.
                m_toBook = VST.fMainForm.NewDataBook(False, 1)
                m_toSheetView = m_toBook.vspBook.Sheets(0)
                m_toColumn = m_toSheetView.Columns(0)
                bNewSheet = True
            Else
                ' m_toSheetView is Nothing when the end-of-list sheet entry was picked, so a sheet
                ' is appended under a free name.
                If m_toSheetView Is Nothing Then
                    m_toSheetView = New SheetView
                    m_toBook.vspBook.Sheets.Add(m_toSheetView)
                    m_toSheetView.SheetName = STAT.SheetGetFreeName(m_toBook.vspBook.Sheets)
                    m_toColumn = m_toSheetView.Columns(0)
                    bNewSheet = True
                End If
            End If
        End If

        ' Each fnt function returns False on missing input or after an exception, because a
        ' Function that ends without Return yields False; Exit Sub then keeps the dialog open.
        Select Case Effect
            Case DataEffects.Clear, DataEffects.Delete
                bResult = fntClearDelete
                If bResult = False Then Exit Sub

            Case DataEffects.Copy, DataEffects.Move
                bResult = fntMoveCopy
                If bResult = False Then Exit Sub

            Case DataEffects.Transpose
                bResult = fntTranspose(bNewSheet)
                If bResult = False Then Exit Sub

            Case DataEffects.Stack
                bResult = fntStack
                If bResult = False Then Exit Sub

            Case DataEffects.UnStack
                bResult = fntUnstack
                If bResult = False Then Exit Sub

        End Select

        ' Books, sheets or columns may have been created or removed, so the data tree is rebuilt
        ' from all open books.
        VST.fMainForm.treData.Nodes.Clear()
        Dim frm As Form
        For Each frm In VST.fMainForm.MdiChildren
            If TypeOf (frm) Is frmBook Then VST.AddBookTreeNode(frm)
        Next

        Cursor.Current = Cursors.Default
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()

    End Sub
    ''' <summary>
    ''' Turns each selected source column into a row of the destination sheet: the column's values
    ''' become the cells of one row and its label becomes the row label. txttoRow chooses where.
    ''' Blank appends after the last filled row, "0" writes into the column header, and anything
    ''' else names a row label or a 1-based row number. bNewSheet is True when cmdOK_Click has just
    ''' created the sheet.
    ''' </summary>
    Private Function fntTranspose(ByVal bNewSheet As Boolean) As Boolean
        Dim v1 As Variable
        Dim sText As String
        Dim cCol As Spread.Column
        Dim row As Integer
        Dim I As Integer
        Dim lSelect As ArrayList
        Dim bOverwrite As Boolean
        Dim bEnd As Boolean
        Dim bBegin As Boolean
        Dim sData() As String

        Try
            If lstFromColumn.SelectedItems.Count = 0 Then
                MsgBox(VST.mainres.GetString("field.missing"), MsgBoxStyle.Exclamation)
                lstFromColumn.Focus()
                Return False
            End If

            Cursor.Current = Cursors.WaitCursor
            lSelect = New ArrayList

            'preparing for the move
            With m_toSheetView
                ' Sizes a new destination sheet to the transposed shape, e.g. 5 filled columns by
                ' 30 filled rows give 5 rows and 30 columns; an existing sheet keeps its rows and
                ' columns, and gets the columns the transposed rows need.
                If bNewSheet Then
                    .RowCount = fromSheetView.NonEmptyColumnCount
                    .ColumnCount = fromSheetView.NonEmptyRowCount
                Else
                    .ColumnCount = Math.Max(.ColumnCount, fromSheetView.NonEmptyRowCount)
                End If
            End With

            bOverwrite = chkOverwrite.Checked
            If txttoRow.Text.Trim = "" Then
                bEnd = True
            ElseIf txttoRow.Text.Trim = "0" Then
                bBegin = True
            Else
                ' The row header labels are read as clip text, one line per row ending in tab and
                ' carriage return, and split on line feeds so the typed text can be looked up as a
                ' label.
                sData = m_toSheetView.RowHeader.GetClipValue(0, 0, m_toSheetView.NonEmptyRowCount, 1).Split(Chr(10))
                row = Array.IndexOf(sData, txttoRow.Text.Trim & vbTab & vbCr)
                ' When no label matches, the text is read as a 1-based row number clamped to the
                ' filled rows. For example, "3" gives row 2, "99" on a sheet with 10 filled rows
                ' gives row 9, and "-4" gives row 0.
                If row = -1 Then row = CInt(Math.Max(Math.Min(STAT.CVal(txttoRow.Text.Trim) - 1, m_toSheetView.NonEmptyRowCount - 1), 0))
            End If


            ' Going backwards makes repeated inserts at the same row come out in selection order,
            ' with the first selected column on top; rows appended at the end are taken forwards.
            For I = lstFromColumn.SelectedItems.Count - 1 To 0 Step -1

                v1 = CType(lstFromColumn.SelectedItems(If(bEnd, lstFromColumn.SelectedItems.Count - 1 - I, I)), Variable)
                cCol = v1.Column
                If v1 Is m_fromRowHeader Then
                    ' A row argument of -1 takes all rows of the one column, giving one line per
                    ' cell.
                    sText = fromSheetView.RowHeader.GetClipValue(-1, 0, -1, 1)
                Else
                    sText = fromSheetView.GetClipValue(-1, cCol.Index, -1, 1)
                End If
                ' Replacing line breaks with tabs turns the column's lines into the cells of a
                ' single row for SetClipValue.
                sText = sText.Replace(vbCrLf, vbTab)

                With m_toSheetView
                    If bBegin Then
                        ' With "0" the values go into row 0 of the column header across all
                        ' columns. Only one column can go there, so the loop exits after the first
                        ' pass, which places the last selected item.
                        .ColumnHeader.SetClipValue(0, -1, 1, -1, sText)
                        .ActiveRowIndex = 0
                    Else
                        If bEnd Then
                            ' When appending, the target is the first row after the filled ones,
                            ' and a row is added when the sheet has none spare.
                            row = .NonEmptyRowCount
                            If row > .RowCount - 1 Then
                                .RowCount += 1
                            End If
                        ElseIf bOverwrite = False Then
                            ' Unless overwriting, a row is inserted at the target so existing rows
                            ' move down.
                            .Rows(row).Add()
                        End If
                        .SetClipValue(row, -1, 1, -1, sText)
                        If v1 IsNot m_fromRowHeader Then
                            ' The source column's label becomes the row label; the row header
                            ' source has no label to carry.
                            .Rows(row).Label = cCol.Label
                        End If
                        ' lSelect collects the rows written; after the loop they are used to set
                        ' the selection.
                        lSelect.Add(row)
                    End If

                End With

                If bBegin Then Exit For

            Next
            ' The destination sheet is shown with the last written row active and a selection from
            ' the first recorded row, covering as many rows as columns were chosen.
            m_toBook.vspBook.ActiveSheet = m_toSheetView
            If lSelect.Count > 0 Then
                m_toSheetView.ActiveRowIndex = lSelect(lSelect.Count - 1)
                m_toSheetView.AddSelection(lSelect(0), -1, lstFromColumn.SelectedItems.Count, -1)
            End If
            m_toBook.Activate()
            m_toBook.Show()
            ' Flags the destination as changed, then refreshes the main form's row count and the
            ' book's text formulas for that sheet.
            m_toBook.SetChange(True, m_toBook, m_toSheetView)

            VST.fMainForm.UpdateSheetRowCount(m_toBook, m_toSheetView)
            m_toBook.UpdateTextFormula(m_toSheetView, False)

            Return True
        Catch ex As Exception
            ' Errors are reported through VST.SetMessage and the cursor is reset; the function
            ' then returns False.
            VST.SetMessage(ex)
            Cursor.Current = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Clears or deletes the selected source columns in place on fromSheetView. Clear empties all
    ''' rows of a column and, unless chkDataOnly is checked, also drops its cell type and label;
    ''' Delete removes the column. The row header pseudo-column is blanked by Clear and hidden by
    ''' Delete.
    ''' </summary>
    Private Function fntClearDelete() As Boolean
        Dim v As Variable
        Dim cCol As Spread.Column
        Dim I As Integer
        Dim bChange As Boolean

        If lstFromColumn.SelectedItems.Count = 0 Then
            MsgBox(VST.mainres.GetString("field.missing"), MsgBoxStyle.Exclamation)
            lstFromColumn.Focus()
            Return False
        End If

        Try
            Cursor.Current = Cursors.WaitCursor
            ' The list holds columns in sheet order with the row header last, so going backwards
            ' handles the row header first and then the rightmost columns leftwards.
            For I = lstFromColumn.SelectedItems.Count - 1 To 0 Step -1
                v = CType(lstFromColumn.SelectedItems(I), Variable)
                cCol = v.Column
                Select Case Effect
                    Case DataEffects.Clear
                        If v Is m_fromRowHeader Then
                            fromSheetView.RowHeader.Cells(0, 0, fromSheetView.RowCount - 1, 0).Text = ""
                            fromSheetView.ActiveColumnIndex = 0
                        Else
                            ' The range starts at row 0 and spans RowCount rows, so it covers the
                            ' whole column.
                            fromSheetView.ClearRange(0, cCol.Index, fromSheetView.RowCount, 1, False)
                            If chkDataOnly.Checked = False Then
                                cCol.CellType = Nothing
                                cCol.Label = ""
                            End If
                            fromSheetView.ActiveColumnIndex = cCol.Index
                        End If
                        bChange = True

                    Case DataEffects.Delete
                        If v Is m_fromRowHeader Then
                            fromSheetView.RowHeader.Visible = False
                            fromSheetView.ActiveColumnIndex = 0
                        Else
                            ' A sheet keeps at least one column. When only one is left, the user
                            ' is told and that item is skipped, while the other items still
                            ' proceed.
                            If fromSheetView.ColumnCount > 1 Then
                                fromSheetView.ActiveColumnIndex = cCol.Index
                                cCol.Remove()
                            Else
                                MsgBox(VST.mainres.GetString("variable.count>0"), MsgBoxStyle.Exclamation)
                                Continue For
                            End If
                        End If
                        bChange = True

                End Select
            Next
            ' Book state and counts are refreshed only when something changed, so not when every
            ' deletion was refused.
            If bChange = True Then
                fromBook.SetChange(True, fromBook, fromSheetView)
                VST.fMainForm.UpdateSheetRowCount(fromBook, fromSheetView)
                fromBook.UpdateTextFormula(fromSheetView, False)
            End If
            Return True

        Catch ex As Exception
            VST.SetMessage(ex)
            Cursor.Current = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Copies or moves each selected source column to the chosen destination: into the destination
    ''' row header, after the last filled column (m_toEnd), or at a chosen column, either inserted
    ''' there or overwriting it as chkOverwrite says. The source row header can be a source too, and
    ''' its labels are then written as a column. Move differs from Copy by emptying or removing the
    ''' source, and only Move marks the source book changed.
    ''' </summary>
    Private Function fntMoveCopy() As Boolean
        Dim cCol As Spread.Column
        Dim I As Integer
        Dim sText As String
        Dim dropEffect As DragDropEffects = DragDropEffects.Copy
        Dim bChange As Boolean
        Dim lSelect As ArrayList
        Dim bOverwrite As Boolean
        Dim row As Integer
        Dim v1 As Variable
        Dim vTarget As Variable

        If lstFromColumn.SelectedItems.Count = 0 Then
            MsgBox(VST.mainres.GetString("field.missing"), MsgBoxStyle.Exclamation)
            lstFromColumn.Focus()
            Return False
        End If

        Cursor.Current = Cursors.WaitCursor
        lSelect = New ArrayList

        'preparing for the move
        Dim srcSheet As New Sheet(m_toSheetView, m_toBook)
        ' When the destination list is empty, as for a book or sheet just created by cmdOK_Click,
        ' the target is the destination's current column wrapped as a Variable on the destination
        ' sheet.
        If lstToColumn.Items.Count = 0 Then
            vTarget = New Variable(m_toColumn, srcSheet)
        Else
            vTarget = CType(lstToColumn.SelectedItem, Variable)
        End If

        Try
            bOverwrite = chkOverwrite.Checked
            ' Move is passed on as DragDropEffects.Move to STAT.ColumnMoveCopy, and it also
            ' decides here whether source cells are emptied or removed.
            If Effect = DataEffects.Move Then dropEffect = DragDropEffects.Move
            For I = lstFromColumn.SelectedItems.Count - 1 To 0 Step -1
                v1 = CType(lstFromColumn.SelectedItems(I), Variable)
                cCol = v1.Column
                With m_toSheetView
                    ' The source is the row header: its labels are taken as clip text and written
                    ' as one column of the destination.
                    If v1 Is m_fromRowHeader Then
                        sText = fromSheetView.RowHeader.GetClipValue(-1, 0, -1, 1)
                        If dropEffect = DragDropEffects.Move Then fromSheetView.RowHeader.Cells(0, 0, fromSheetView.RowCount - 1, 0).Text = ""
                        If vTarget Is m_toRowHeader Then
                            row = 0
                            .RowHeader.SetClipValue(-1, row, -1, 1, sText)
                        ElseIf vTarget Is m_toEnd Then
                            ' Growing the sheet when every column is filled leaves one empty
                            ' column after the last filled one to append into. Here and below, row
                            ' holds a destination column index.
                            If .ColumnCount = .NonEmptyColumnCount Then .ColumnCount += 1
                            row = .NonEmptyColumnCount
                            .SetClipValue(-1, row, -1, 1, sText)
                        Else
                            ' At a chosen column, overwriting resets that column's cell type
                            ' before writing over its cells; otherwise a column is inserted at its
                            ' index first.
                            If bOverwrite = True Then
                                m_toColumn.CellType = Nothing
                            Else
                                m_toColumn.Add()
                            End If
                            row = m_toColumn.Index
                            .SetClipValue(-1, row, -1, 1, sText)
                        End If
                        If dropEffect = DragDropEffects.Move Then
                            fromSheetView.RowHeader.Cells(0, 0, fromSheetView.RowCount - 1, 0).Text = ""
                            bChange = True
                        End If
                    Else
                        If vTarget Is m_toRowHeader Then
                            row = 0
                            ' A data column written into the row header turns its values into row
                            ' labels; on Move the source column is then removed.
                            .RowHeader.SetClipValue(-1, row, -1, 1, fromSheetView.GetClipValue(-1, cCol.Index, -1, 1))
                            If dropEffect = DragDropEffects.Move Then cCol.Remove()
                        ElseIf vTarget Is m_toEnd Then
                            If .ColumnCount = .NonEmptyColumnCount Then .ColumnCount += 1
                            ' Taken backwards, each column goes in before those already placed at
                            ' the end, so they keep the selection order.
                            row = .NonEmptyColumnCount - lSelect.Count
                            ' Example: 4 filled columns and selection A, B, C. C goes first to
                            ' column 4 - 0 = 4, with the fourth argument True only while lSelect
                            ' is empty. B then goes to 5 - 1 = 4 and A to 6 - 2 = 4, which leaves
                            ' A, B, C in columns 4 to 6.
                            STAT.ColumnMoveCopy(v1, New Variable(.Columns(row), srcSheet), dropEffect, lSelect.Count = 0)
                        Else
                            row = m_toColumn.Index
                            ' A False result from STAT.ColumnMoveCopy ends the function at once,
                            ' returning False without refreshing either book.
                            If Not STAT.ColumnMoveCopy(v1, vTarget, dropEffect, bOverwrite) Then Exit Function
                        End If
                        If dropEffect = DragDropEffects.Move Then bChange = True
                    End If
                    ' Row header targets are not recorded, so nothing is selected for them
                    ' afterwards.
                    If vTarget IsNot m_toRowHeader Then lSelect.Add(row)
                End With
            Next

            If bChange = True Then
                fromBook.SetChange(True, fromBook, fromSheetView)
                VST.fMainForm.UpdateSheetRowCount(fromBook, fromSheetView)
                fromBook.UpdateTextFormula(fromSheetView, False)
            End If

            m_toBook.vspBook.ActiveSheet = m_toSheetView
            ' The selection starts at the first recorded column and spans as many columns as were
            ' chosen. With the end target every entry is the same index, as in the example above.
            If lSelect.Count > 0 Then
                m_toSheetView.ActiveColumnIndex = lSelect(lSelect.Count - 1)
                m_toSheetView.AddSelection(-1, lSelect(0), -1, lstFromColumn.SelectedItems.Count)
            End If
            m_toBook.Activate()
            m_toBook.Show()
            m_toBook.SetChange(True, m_toBook, m_toSheetView)

            VST.fMainForm.UpdateSheetRowCount(m_toBook, m_toSheetView)
            m_toBook.UpdateTextFormula(m_toSheetView, False)

            Return True
        Catch ex As Exception
            VST.SetMessage(ex)
            Cursor.Current = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Stacks the selected source columns into one destination column, one after another in list
    ''' order, optionally with a group column beside it holding each value's source label. The
    ''' target is either after the last filled column or a chosen column, where one or two columns
    ''' are inserted. Example: sources A and B on a sheet with 10 filled rows fill rows 0 to 9 from
    ''' A and 10 to 19 from B, and the group column reads A, then B.
    ''' </summary>
    Private Function fntStack() As Boolean
        Dim v As Variable
        Dim sLabel As String
        Dim I As Integer
        Dim J As Integer
        Dim R As Integer
        Dim sLevels() As String
        Dim cb As CellType.ComboBoxCellType

        If lstFromColumn.SelectedIndex = -1 Then
            MsgBox(VST.mainres.GetString("field.missing"), MsgBoxStyle.Exclamation)
            lstFromColumn.Focus()
            Return False
        End If

        ' The target must be chosen whenever the combo has entries; an empty combo means a new
        ' book or sheet, whose current column is used.
        If cboToColumn.SelectedIndex = -1 AndAlso cboToColumn.Items.Count > 0 Then
            MsgBox(VST.mainres.GetString("field.missing"), MsgBoxStyle.Exclamation)
            cboToColumn.Focus()
            Return False
        End If

        Cursor.Current = Cursors.WaitCursor

        Dim BAddGroup As Boolean = chkGroupColumn.Checked
        Dim vTarget As Variable
        If cboToColumn.Items.Count = 0 Then
            vTarget = New Variable(m_toColumn, New Sheet(m_toSheetView, m_toBook))
        Else
            vTarget = CType(cboToColumn.SelectedItem, Variable)
        End If

        Try
            Dim column As Integer
            With m_toSheetView
                ' When appending, the code makes sure there is an empty column after the filled
                ' ones, or two when a group column is wanted, and stacks into the first of them.
                If vTarget Is m_toEnd Then
                    If .ColumnCount = .NonEmptyColumnCount Then .ColumnCount += 1
                    column = .NonEmptyColumnCount
                    If BAddGroup AndAlso .ColumnCount = .NonEmptyColumnCount + 1 Then .ColumnCount += 1

                Else
                    ' At a chosen column, empty columns are inserted at its index, one for the
                    ' data and one more for the group, so the existing column moves right.
                    column = vTarget.ColumnIndex
                    vTarget.Column.Add()
                    If BAddGroup Then vTarget.Column.Add()
                End If

                STAT.ColumnSetLabel(txtStackColumnLabel.Text.Trim, .Columns(column), m_toSheetView)
                If BAddGroup Then
                    STAT.ColumnSetLabel(txtGroupColumnLabel.Text.Trim, .Columns(column + 1), m_toSheetView)
                    ' The group levels are the source column labels in list order. Only with two
                    ' or more sources does the group column become an editable combo offering
                    ' them.
                    ReDim sLevels(lstFromColumn.SelectedItems.Count - 1)
                    I = 0
                    For Each v In lstFromColumn.SelectedItems
                        sLevels(I) = v.ColumnLabel
                        I += 1
                    Next
                    If sLevels.Length > 1 Then
                        .Columns(column + 1).CellType = New CellType.ComboBoxCellType
                        cb = CType(.Columns(column + 1).CellType, CellType.ComboBoxCellType)
                        cb.Editable = True
                        cb.Items = sLevels
                    End If
                End If

                ' Every source contributes the same number of rows, the sheet's filled-row count,
                ' blanks included.
                Dim row As Integer = fromSheetView.NonEmptyRowCount
                For Each v In lstFromColumn.SelectedItems
                    I = v.ColumnIndex
                    ' On the source's sheet the inserted columns shift sources at or after the target right.
                    If m_toSheetView Is fromSheetView AndAlso I >= column Then I += If(BAddGroup, 2, 1)
                    sLabel = v.ColumnLabel
                    ' A source without a label is named in the group column by its automatic
                    ' column header text.
                    If sLabel = "" Then sLabel = fromSheetView.GetColumnAutoText(I)
                    ' J carries on across sources and is the next free output row. Rows grow to
                    ' fit before each source; with 10 rows per source that is 10, then 20, then
                    ' 30.
                    .RowCount = Math.Max(.RowCount, row + J)
                    For R = 0 To row - 1
                        .SetValue(J, column, fromSheetView.GetValue(R, I))
                        If BAddGroup Then .SetValue(J, column + 1, sLabel)
                        J += 1
                    Next
                Next

            End With

            ' The stacked column becomes active on the destination sheet, which is then brought to
            ' the front and refreshed.
            m_toSheetView.ActiveColumnIndex = column
            m_toBook.vspBook.ActiveSheet = m_toSheetView
            m_toBook.Activate()
            m_toBook.Show()
            m_toBook.SetChange(True, m_toBook, m_toSheetView)

            VST.fMainForm.UpdateSheetRowCount(m_toBook, m_toSheetView)
            m_toBook.UpdateTextFormula(m_toSheetView, False)

            Return True
        Catch ex As Exception
            VST.SetMessage(ex)
        Finally
            ' Here the cursor is reset in Finally, so it is also reset after success.
            Cursor.Current = Cursors.Default
        End Try

    End Function

    ''' <summary>
    ''' Splits the values of one column (cboColumnSplit) into one new column per level of a factor
    ''' column (cboColumnFactor). Each source row goes to the column of its factor level, filled
    ''' from the top without gaps, so the columns can end at different lengths. Example: factor Sex
    ''' with levels F and M and values F, M, F puts the split values of rows 0 and 2 in rows 0 to 1
    ''' of Sex_F and the value of row 1 in row 0 of Sex_M.
    ''' </summary>
    Private Function fntUnstack() As Boolean
        Dim I As Integer
        Dim K As Integer
        Dim sLevels() As String
        Dim aCount() As Integer
        Dim iFactor As Integer
        Dim iSplit As Integer
        Dim sLabel As String
        Dim nSplit As Integer
        Dim sSuffixe As String
        Dim vFactor As Variable
        Dim vTarget As Variable

        If cboColumnFactor.SelectedIndex = -1 Then
            MsgBox(VST.mainres.GetString("field.missing"), MsgBoxStyle.Exclamation)
            cboColumnFactor.Focus()
            Return False
        End If

        If cboColumnSplit.SelectedIndex = -1 Then
            MsgBox(VST.mainres.GetString("field.missing"), MsgBoxStyle.Exclamation)
            cboColumnSplit.Focus()
            Return False
        End If

        ' The suffix is fetched before any column is added, and it is appended to any new label
        ' that already exists as a column name.
        sSuffixe = STAT.ColumnGetFreeSuffixe(m_toSheetView)
        nSplit = CType(cboColumnSplit.SelectedItem, Variable).ColumnIndex
        sLabel = CType(cboColumnSplit.SelectedItem, Variable).ColumnLabel
        If lstToColumn.Items.Count = 0 Then
            vTarget = New Variable(m_toColumn, New Sheet(m_toSheetView, m_toBook))
        Else
            vTarget = CType(lstToColumn.SelectedItem, Variable)
        End If

        Try
            Cursor.Current = Cursors.WaitCursor
            vFactor = cboColumnFactor.SelectedItem
            iFactor = vFactor.ColumnIndex
            ' Levels come from the category definition when the factor is a category, and
            ' otherwise from the values in the factor column.
            If CType(cboColumnFactor.SelectedItem, Variable).IsCategory Then
                sLevels = CType(cboColumnFactor.SelectedItem, Variable).Levels
            Else
                sLevels = STAT.GetColumnLevels(fromSheetView, CType(cboColumnFactor.SelectedItem, Variable).ColumnIndex)
            End If
            ' From 2 to 1024 levels are accepted, since each level becomes its own column.
            If sLevels.Length > 1024 Then
                MsgBox(VST.mainres.GetString("list.overflow"), MsgBoxStyle.Critical)
                Return False
            ElseIf sLevels.Length < 2 Then
                MsgBox(VST.mainres.GetString("factor.levelcount.>2"), MsgBoxStyle.Critical)
                Return False
            End If
            ' aCount(K) is the next free row in the column for level K.
            ReDim aCount(sLevels.Length)

            With m_toSheetView
                If vTarget Is m_toEnd Then
                    ' When appending, the sheet grows by one column per level, and the new columns
                    ' start right after the filled ones.
                    .ColumnCount += sLevels.Length
                    iSplit = .NonEmptyColumnCount
                Else
                    iSplit = vTarget.ColumnIndex
                    ' At a chosen column, one column per level is inserted, starting at its index.
                    .Columns(iSplit, iSplit + sLevels.Length - 1).Add()
                    ' On the source's sheet the insert shifts source columns at or after iSplit right.
                    If m_toSheetView Is fromSheetView AndAlso iFactor >= iSplit Then iFactor += sLevels.Length
                    If m_toSheetView Is fromSheetView AndAlso nSplit >= iSplit Then nSplit += sLevels.Length
                End If
                ' Rows grow to the source's filled-row count, which is enough for a level that
                ' holds every row.
                .RowCount = Math.Max(.RowCount, fromSheetView.NonEmptyRowCount)
                For K = iSplit To iSplit + sLevels.Length - 1
                    ' New columns are labelled with the factor label, an underscore and the level,
                    ' e.g. Sex_F; a clash with an existing name gets the free suffix.
                    .Columns(K).Label = fromSheetView.Columns(iFactor).Label & "_" & sLevels(K - iSplit)
                    If STAT.ColumnNameExist(.Columns(K), False) Then .Columns(K).Label = .Columns(K).Label & sSuffixe
                Next
            End With

            With fromSheetView
                For I = 0 To .NonEmptyRowCount - 1
                    ' Rows whose factor value matches no level are skipped. The levels are
                    ' text, so the value is matched as text (a blank gives "", no level).
                    K = Array.IndexOf(sLevels, Convert.ToString(.GetValue(I, iFactor)))
                    If K <> -1 Then
                        ' The value goes to the next free row of its level's column, not to row I.
                        m_toSheetView.SetValue(aCount(K), iSplit + K, _
                            fromSheetView.GetValue(I, nSplit))
                        aCount(K) += 1
                    End If
                Next
            End With
            m_toBook.vspBook.ActiveSheet = m_toSheetView
            m_toBook.Activate()
            m_toBook.Show()
            m_toBook.SetChange(True, m_toBook, m_toSheetView)

            VST.fMainForm.UpdateSheetRowCount(m_toBook, m_toSheetView)
            m_toBook.UpdateTextFormula(m_toSheetView, False)

            Return True
        Catch ex As Exception
            VST.SetMessage(ex)
            Cursor.Current = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' Destination book, sheet and column, kept in step by the destination handlers; Nothing for
    ''' the book or sheet means cmdOK_Click must create one.
    ''' </summary>
    Dim m_toBook As frmBook = fromBook
    Dim m_toSheetView As SheetView
    Dim m_toColumn As Spread.Column
    ''' <summary>
    ''' Marker Variables built in Load. They are compared by reference to tell a row-header or
    ''' append-at-end choice apart from a real column.
    ''' </summary>
    Dim m_fromRowHeader As Variable
    Dim m_toRowHeader As Variable
    Dim m_toEnd As Variable
    Dim m_fromColumns As Spread.Columns
    ''' <summary>
    ''' Help page shown on a help request; Load replaces it for Transpose, Stack and Unstack.
    ''' </summary>
    Dim m_HelpTopic As String = "index.html"

    ''' <summary>
    ''' Switches the source to the picked book's active sheet and column, then lists its sheets.
    ''' Preselecting the active sheet fires cboFromSheet_SelectedIndexChanged, which fills the
    ''' column lists.
    ''' </summary>
    Private Sub cboFromDataBook_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFromDataBook.SelectedIndexChanged
        Dim I As Integer
        Dim oSheetView As Spread.SheetView

        fromBook = CType(CType(cboFromDataBook.SelectedItem, XData).Data, frmBook)
        fromSheetView = fromBook.vspBook.ActiveSheet
        fromColumn = fromSheetView.ActiveColumn()
        cboFromSheet.Items.Clear()

        For Each oSheetView In fromBook.vspBook.Sheets
            I = cboFromSheet.Items.Add(New XData(oSheetView, oSheetView.SheetName))
            If oSheetView Is fromSheetView Then cboFromSheet.SelectedIndex = I
        Next

    End Sub
    ''' <summary>
    ''' Lists the source sheet's columns up to the last filled one as Variables for the current
    ''' effect, preselecting the column whose label matches the active column.
    ''' </summary>
    Private Sub cboFromSheet_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFromSheet.SelectedIndexChanged
        Dim c As Spread.Column
        Dim I As Integer
        Dim K As Integer
        Dim v As Variable

        fromSheetView = CType(CType(cboFromSheet.SelectedItem, XData).Data, SheetView)
        fromColumn = fromSheetView.ActiveColumn
        Dim src As New Sheet(fromSheetView, fromBook)

        Select Case Effect
            Case DataEffects.UnStack
                ' Unstack fills both the factor combo and the split combo with the same Variable
                ' objects.
                cboColumnFactor.Items.Clear()
                cboColumnSplit.Items.Clear()
                With fromSheetView
                    For Each c In .Columns
                        If c.Index > .NonEmptyColumnCount - 1 Then Exit For
                        v = New Variable(c, src)
                        K = cboColumnSplit.Items.Add(v)
                        K = cboColumnFactor.Items.Add(v)
                        If c.Label = fromColumn.Label Then cboColumnSplit.SelectedIndex = K
                    Next

                End With

            Case Else

                lstFromColumn.Items.Clear()
                With fromSheetView
                    For Each c In .Columns
                        If c.Index > .NonEmptyColumnCount - 1 Then Exit For
                        K = lstFromColumn.Items.Add(New Variable(c, src))
                        If c.Label = fromColumn.Label Then lstFromColumn.SelectedIndex = K
                    Next

                    ' When the sheet's first selection is whole columns (Row -1) spanning more
                    ' than one, each column of that range is also selected in the list.
                    If .GetSelection(0) IsNot Nothing Then
                        If .GetSelection(0).Row = -1 AndAlso .GetSelection(0).ColumnCount > 1 Then
                            For I = 0 To .GetSelection(0).ColumnCount - 1
                                lstFromColumn.SelectedIndex = I + .GetSelection(0).Column
                            Next
                        End If
                    End If
                End With

                ' The row header can be a source for every list-based effect except Stack.
                If Effect <> DataEffects.Stack Then lstFromColumn.Items.Add(m_fromRowHeader)

        End Select

    End Sub
    ''' <summary>
    ''' Resets the destination and lists the chosen book's sheets, plus an end entry carrying
    ''' Nothing that stands for a new sheet. Picking the new-book entry leaves m_toBook and
    ''' m_toSheetView as Nothing for cmdOK_Click.
    ''' </summary>
    Private Sub cboToDataBook_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboToDataBook.SelectedIndexChanged
        Dim I As Integer
        Dim oSheetView As Spread.SheetView

        cboToSheet.Items.Clear()
        lstToColumn.Items.Clear()
        cboToColumn.Items.Clear()
        m_toSheetView = Nothing
        m_toColumn = Nothing
        m_toBook = CType(CType(cboToDataBook.SelectedItem, XData).Data, frmBook)

        If m_toBook IsNot Nothing Then
            m_toSheetView = m_toBook.vspBook.ActiveSheet
            m_toColumn = m_toSheetView.ActiveColumn
            For Each oSheetView In m_toBook.vspBook.Sheets
                I = cboToSheet.Items.Add(New XData(oSheetView, oSheetView.SheetName))
                If oSheetView Is m_toSheetView Then cboToSheet.SelectedIndex = I
            Next
            cboToSheet.Items.Add(New XData(Nothing, VST.mainres.GetString("data.destination.end")))
        End If

    End Sub
    ''' <summary>
    ''' Fills the destination column choices for the picked sheet. With the new-sheet entry
    ''' m_toSheetView stays Nothing and the lists stay empty.
    ''' </summary>
    Private Sub cboToSheet_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboToSheet.SelectedIndexChanged
        Dim oCol As Spread.Column

        m_toColumn = Nothing
        cboToColumn.Items.Clear()
        lstToColumn.Items.Clear()
        m_toSheetView = CType(CType(cboToSheet.SelectedItem, XData).Data, SheetView)

        If m_toSheetView IsNot Nothing Then
            m_toColumn = m_toSheetView.ActiveColumn
            Dim src As New Sheet(m_toSheetView, m_toBook)
            Select Case Effect
                ' Transpose targets rows typed in txttoRow, so no columns are listed.
                Case DataEffects.Transpose
                Case DataEffects.Stack
                    For Each oCol In m_toSheetView.Columns
                        ' Columns are listed up to the last one holding data.
                        If oCol.Index > m_toSheetView.GetLastNonEmptyColumn(NonEmptyItemFlag.Data) Then Exit For
                        cboToColumn.Items.Add(New Variable(oCol, src))
                    Next
                    ' No row header target: Stack writes a labelled column, and a group column.
                    cboToColumn.Items.Add(m_toEnd)
                    cboToColumn.SelectedItem = m_toEnd
                Case Else
                    For Each oCol In m_toSheetView.Columns
                        If oCol.Index > m_toSheetView.GetLastNonEmptyColumn(NonEmptyItemFlag.Data) Then Exit For
                        lstToColumn.Items.Add(New Variable(oCol, src))
                    Next

                    ' The end and row-header markers follow the real columns, and the end marker
                    ' is preselected; Unstack gets no row header target.
                    lstToColumn.Items.Add(m_toEnd)
                    If Effect <> DataEffects.UnStack Then lstToColumn.Items.Add(m_toRowHeader)
                    lstToColumn.SelectedItem = m_toEnd

            End Select
        End If

    End Sub
    ''' <summary>
    ''' Keeps m_toColumn on the picked target; an index of -1, as when nothing is selected, is
    ''' ignored.
    ''' </summary>
    Private Sub lstToColumn_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstToColumn.SelectedIndexChanged
        If lstToColumn.SelectedIndex = -1 Then Exit Sub
        m_toColumn = CType(lstToColumn.SelectedItem, Variable).Column
    End Sub
    Private Sub cboToColumn_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboToColumn.SelectedIndexChanged
        If cboToColumn.SelectedIndex = -1 Then Exit Sub
        m_toColumn = CType(cboToColumn.SelectedItem, Variable).Column
    End Sub
    ''' <summary>
    ''' Marks the request handled so it goes no further, and opens the help topic chosen in Load.
    ''' </summary>
    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub

End Class
