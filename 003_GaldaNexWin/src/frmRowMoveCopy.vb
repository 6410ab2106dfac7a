' Runs a dialog that copies, moves, transposes, clears or deletes a block of rows in the Spread
' sheets of open books. On load, the source and destination book lists are filled from the main
' window's MDI children. Picking a book fills its sheet list, and picking a source sheet fills the
' row field from that sheet's active row and selection. The OK handler resolves the destination,
' creating a new book or sheet when the chosen entry carries no data. It then turns the row and
' column fields into zero-based indexes, checks them, applies the effect and marks the touched
' books changed. The selection handlers set the from and to sheet fields that OK reads, so they
' must run before it.
Option Strict Off
Option Explicit On
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread
Partial Public Class frmRowMoveCopy
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resource strings for this form: the window title for each effect and the out-of-range
    ''' messages shown by OK.
    ''' </summary>
    Private localres As New Resources.ResourceManager(GetType(frmRowMoveCopy))

    ''' <summary>
    ''' Set by the caller, then replaced by the source combo handlers whenever a book or sheet is
    ''' picked.
    ''' </summary>
    Public fromBook As frmBook
    Public fromSheetView As SheetView
    Public fromRow As FarPoint.Win.Spread.Row

    ''' <summary>
    ''' Chooses the title, which controls are visible on load and which branch OK takes; defaults to
    ''' Copy.
    ''' </summary>
    Public Effect As DataEffects = DataEffects.Copy

    ''' <summary>
    ''' The initializer runs when the form is constructed, so the value OK uses is the one set by
    ''' cboToDataBook_SelectedIndexChanged; Nothing means the new-book entry.
    ''' </summary>
    Private m_toBook As frmBook = fromBook
    ''' <summary>
    ''' Nothing means the end entry of the sheet list, for which OK appends a new sheet.
    ''' </summary>
    Private m_toSheetView As SheetView
    ''' <summary>
    ''' Help topic key - Default=index.html
    ''' </summary>
    Private m_HelpTopic As String = "index.html"
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

    Private Sub frmRowMoveCopy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboFromDataBook.DisplayMember = "Text"
        cboFromSheet.DisplayMember = "Text"
        cboToDataBook.DisplayMember = "Text"
        cboToSheet.DisplayMember = "Text"

        ' Clear and Delete act only on the source, so destination controls are hidden; Transpose
        ' targets a column, so the destination row field is hidden.
        Select Case Effect
            Case DataEffects.Move
                Me.Text = localres.GetString("effect.Move")
            Case DataEffects.Clear : Me.Text = localres.GetString("effect.Clear")
                grpDestination.Visible = False
                chkOverwrite.Visible = False
            Case DataEffects.Delete : Me.Text = localres.GetString("effect.Delete")
                grpDestination.Visible = False
                chkOverwrite.Visible = False

            Case DataEffects.Transpose : Me.Text = localres.GetString("effect.Transpose")
                lblToRow.Visible = False
                txttoRow.Visible = False

        End Select
        Dim form As Form
        Dim i As Integer
        ' Each open frmBook goes into both lists with any asterisk removed from its caption;
        ' selecting fromBook's entry fires the SelectedIndexChanged handlers, which fill the sheet
        ' lists and the row field.
        For Each form In fMainForm.MdiChildren
            If TypeOf form Is frmBook Then
                i = cboFromDataBook.Items.Add(New XData(form, form.Text.Replace("*", "")))
                i = cboToDataBook.Items.Add(New XData(form, form.Text.Replace("*", "")))

                If form Is fromBook Then
                    cboFromDataBook.SelectedIndex = i
                    cboToDataBook.SelectedIndex = i
                End If
            End If
        Next form
        ' The last destination entry carries no book; OK creates a new book when it is chosen.
        cboToDataBook.Items.Add(New XData(Nothing, mainres.GetString("data.destination.new")))

    End Sub


    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim rowcopy As String
        Dim i As Integer
        Dim k As Integer
        Cursor.Current = Cursors.WaitCursor
        Dim AllFrom As Boolean
        Dim AllTo As Boolean
        Dim AppendColumn As Boolean
        Dim AppendRow As Boolean

        Dim fromStartIndex As Integer
        Dim fromEndIndex As Integer
        Dim toclm As Integer
        Dim toRowIndex As Integer
        Dim Overwrite As Boolean = chkOverwrite.Checked
        ' The destination is resolved first, because the destination parsing below reads the
        ' target sheet's counts and headers.
        If m_toBook Is Nothing Then
            m_toBook = fMainForm.NewDataBook(False, 1)
            m_toSheetView = m_toBook.vspBook.Sheets(0)
        ElseIf m_toSheetView Is Nothing Then
            m_toSheetView = New SheetView
            m_toBook.vspBook.Sheets.Add(m_toSheetView)
            m_toSheetView.SheetName = SheetGetFreeName(m_toBook.vspBook.Sheets)
        End If


        '========================================List of rows
        '-----------Copied Rows
        If txtfromRow.Text.Trim() = "" Then
            ' fromStartIndex keeps its default 0, so an empty field takes every row up to the last
            ' non-empty one.
            fromEndIndex = fromSheetView.NonEmptyRowCount - 1
        ElseIf txtfromRow.Text.Trim() = "0" Then
            ' "0" means the column header row, not a data row; both indexes stay 0, so later loops
            ' run once.
            AllFrom = True
        Else
            Dim arr() As String = txtfromRow.Text.Trim().Split(CType(":", Char))
            Dim sTmp As String = fromSheetView.RowHeader.GetClipValue(0, 0, fromSheetView.NonEmptyRowCount, 1)
            Dim ss() As String = sTmp.Split(CType(vbLf, Char))
            Dim start As String = arr(0)
            Dim [end] As String = start
            If arr.Length > 1 Then [end] = arr(1)
            ' Each bound is first matched as a row header label in the clipped header text, whose
            ' lines end in tab and carriage return after splitting on line feed; otherwise it is
            ' read as a 1-based number clamped to the non-empty rows. With 5 non-empty rows and no
            ' matching labels, "9:3" gives 4 and 2, which are swapped to 2..4.
            fromStartIndex = Array.IndexOf(ss, start & vbTab & vbCr)
            fromEndIndex = Array.IndexOf(ss, [end] & vbTab & vbCr)
            If fromStartIndex = -1 Then fromStartIndex = Math.Max(Math.Min(CVal(start) - 1, fromSheetView.NonEmptyRowCount - 1), 0)
            If fromEndIndex = -1 Then fromEndIndex = Math.Max(Math.Min(CVal([end]) - 1, fromSheetView.NonEmptyRowCount - 1), 0)
            If fromStartIndex > fromEndIndex Then
                k = fromStartIndex
                fromStartIndex = fromEndIndex
                fromEndIndex = k
            End If
        End If
        '-----------Destination Rows
        If Effect = DataEffects.Transpose Then
            ' Empty appends after the last non-empty column, "0" targets the row header column,
            ' and anything else is matched against column header labels, then read as a clamped
            ' 1-based number.
            If txttoColumn.Text.Trim() = "" Then
                AppendColumn = True
                toclm = m_toSheetView.NonEmptyColumnCount

            ElseIf txttoColumn.Text.Trim() = "0" Then
                AllTo = True
            Else
                Dim arr() As String = m_toSheetView.ColumnHeader.GetClipValue(0, -1, 1, -1).Split(CType(vbTab, Char))
                toclm = Array.IndexOf(arr, txttoColumn.Text.Trim())
                If toclm = -1 Then toclm = Math.Max(Math.Min(CVal(txttoColumn.Text.Trim) - 1, m_toSheetView.NonEmptyColumnCount - 1), 0)
            End If

        Else
            ' Empty appends after the last non-empty row and adds one row when the sheet has no
            ' spare row; Overwrite is cleared for the append.
            If txttoRow.Text.Trim = "" Then
                toRowIndex = m_toSheetView.NonEmptyRowCount
                If toRowIndex > m_toSheetView.RowCount - 1 Then
                    m_toSheetView.RowCount += 1
                    AppendRow = True
                End If
                Overwrite = False

            ElseIf txttoRow.Text.Trim() = "0" Then
                AllTo = True
            Else
                ' The row label lookup and clamping work as for the source.
                Dim arr() As String = m_toSheetView.RowHeader.GetClipValue(0, 0, m_toSheetView.NonEmptyRowCount, 1).Split(CType(vbLf, Char))

                toRowIndex = Array.IndexOf(arr, txttoRow.Text.Trim() & vbTab & vbCr)
                If toRowIndex = -1 Then toRowIndex = Math.Max(Math.Min(CVal(txttoRow.Text.Trim()) - 1, m_toSheetView.NonEmptyRowCount - 1), 0)
            End If

        End If

        '=====================================================
        If fromStartIndex < 0 OrElse fromEndIndex < 0 OrElse fromStartIndex > fromSheetView.RowCount - 1 OrElse fromEndIndex > fromSheetView.RowCount - 1 Then
            ' Source indexes are checked against the full RowCount, not the non-empty count.
            MsgBox(localres.GetString("row.Out-of-range"), MsgBoxStyle.Exclamation)
            txtfromRow.Focus()
            Exit Sub

        End If
        ' Each effect leaves the other one's index at 0, so the row check passes for Transpose,
        ' and the column check only matters there; an append column may equal ColumnCount because
        ' the loop grows the sheet first.
        If toRowIndex < 0 OrElse toRowIndex > m_toSheetView.RowCount - 1 Then
            MsgBox(localres.GetString("row.Out-of-range"), MsgBoxStyle.Exclamation)
            txttoRow.Focus()
            Exit Sub
        ElseIf toclm < 0 OrElse (Not AppendColumn And toclm > m_toSheetView.ColumnCount - 1) Then
            MsgBox(localres.GetString("column.Out-of-range"), MsgBoxStyle.Exclamation)
            txttoColumn.Focus()
            Exit Sub

        End If
        Select Case Effect
            '  -------------------------------------Transpose row to Column
            Case DataEffects.Transpose
                i = toclm
                ' Every source row is read before any is written, since the target may be the
                ' source sheet itself.
                Dim rowcopies(fromEndIndex - fromStartIndex) As String
                For k = 0 To fromEndIndex - fromStartIndex : rowcopies(k) = fromSheetView.GetClipValue(fromStartIndex + k, -1, 1, -1) : Next
                For k = 0 To fromEndIndex - fromStartIndex
                    If AllFrom Then
                        rowcopy = fromSheetView.ColumnHeader.GetClipValue(0, -1, 1, -1)
                    Else
                        rowcopy = rowcopies(k)
                    End If
                    ' Clip text separates cells with tabs and rows with line breaks, so swapping
                    ' tabs for CrLf turns one row's values into one column's.
                    rowcopy = rowcopy.Replace(vbTab, vbCrLf)
                    With m_toSheetView
                        If AllTo Then
                            ' With "0" as the destination, the row's values go into the row header
                            ' column.
                            .RowHeader.SetClipValue(-1, 0, -1, 1, rowcopy)
                            .ActiveColumnIndex = 0
                        Else
                            ' When appending, i is recomputed each pass from NonEmptyColumnCount
                            ' and a column is added when the sheet is full; otherwise a column is
                            ' inserted at i unless Overwrite, shifting existing columns right.
                            If AppendColumn Then
                                i = .NonEmptyColumnCount
                                If i > .ColumnCount - 1 Then .ColumnCount += 1
                            ElseIf Not Overwrite Then
                                .Columns(i).Add()
                            End If
                            .SetClipValue(-1, i, -1, 1, rowcopy)
                            If Not AllFrom Then .Columns(i).Label = fromSheetView.Rows(fromStartIndex + k).Label()
                            i += 1
                        End If
                    End With
                    ' A header row or header column is a single line, so only one pass is made.
                    If (AllFrom Or AllTo) Then Exit For
                Next
                ' With toclm 3 and source rows 2..4, columns 3..5 are selected and column 5
                ' becomes active.
                m_toSheetView.ActiveColumnIndex = toclm + fromEndIndex - fromStartIndex
                m_toSheetView.AddSelection(-1, toclm, -1, fromEndIndex - fromStartIndex + 1)
                m_toBook.vspBook.ActiveSheet = m_toSheetView
                m_toBook.Activate()
                m_toBook.Show()
                m_toBook.SetChange(True, m_toBook, m_toSheetView)
                m_toBook.UpdateTextFormula(m_toSheetView, False)
                fMainForm.UpdateSheetRowCount(m_toBook, m_toSheetView)

                '==================================================================================
            Case DataEffects.Clear

                With fromSheetView
                    If AllFrom Then
                        ' "0" clears the column header labels instead of data.
                        .ColumnHeader.Cells(0, 0, 0, .NonEmptyColumnCount - 1).Text = ""
                        .ActiveRowIndex = 0
                    Else
                        ' The rows stay in place; their cells across all columns and their row
                        ' header labels are emptied.
                        .ClearRange(fromStartIndex, 0, fromEndIndex - fromStartIndex + 1, .ColumnCount, False)
                        .RowHeader.Cells(fromStartIndex, 0, fromEndIndex, 0).Text = ""
                        .ActiveRowIndex = fromStartIndex
                    End If
                End With

                fromBook.SetChange(True, fromBook, fromSheetView)

                '==================================================================================
            Case DataEffects.Copy, DataEffects.Move
                If AllFrom Then
                    m_toBook.vspBook.ActiveSheet = m_toSheetView
                    If AllTo Then
                        ' Header to header: the source column labels replace the destination's.
                        m_toSheetView.ColumnHeader.SetClipValue(0, -1, 1, -1, fromSheetView.ColumnHeader.GetClipValue(0, -1, 1, -1))
                        m_toSheetView.ActiveRowIndex = 0
                    Else
                        ' The header labels are pasted as data into row toRowIndex, inserted there
                        ' unless Overwrite.
                        If Not Overwrite Then m_toSheetView.Rows(toRowIndex).Add()
                        m_toSheetView.SetClipValue(toRowIndex, -1, 1, -1, fromSheetView.ColumnHeader.GetClipValue(0, -1, 1, -1))
                        m_toSheetView.ActiveRowIndex = toRowIndex
                        m_toSheetView.AddSelection(toRowIndex, -1, fromEndIndex - fromStartIndex + 1, -1)
                    End If
                    If Effect = DataEffects.Move Then
                        ' Moving the header row hides the source column header rather than
                        ' emptying it.
                        fromSheetView.ColumnHeader.Visible = False
                    End If
                Else
                    ' RowMoveCopy does the row transfer; if it returns False the dialog stays open
                    ' and none of the refresh steps run.
                    If Not RowMoveCopy(fromStartIndex, fromEndIndex, fromSheetView, toRowIndex, m_toSheetView, Effect, Overwrite, AppendRow) Then
                        Exit Sub
                    End If

                    m_toBook.vspBook.ActiveSheet = m_toSheetView
                    ' With toRowIndex 10 and source rows 2..4, rows 10..12 are selected and row 12
                    ' becomes active.
                    m_toSheetView.ActiveRowIndex = toRowIndex + fromEndIndex - fromStartIndex
                    m_toSheetView.AddSelection(toRowIndex, -1, fromEndIndex - fromStartIndex + 1, -1)
                End If

                ' A move also changed the source sheet, so its formulas, row count and change flag
                ' are refreshed too.
                If Effect = DataEffects.Move Then
                    fromBook.UpdateTextFormula(fromSheetView, False)
                    fMainForm.UpdateSheetRowCount(fromBook, fromSheetView)
                    fromBook.SetChange(True, fromBook, fromSheetView)
                End If

                m_toBook.UpdateTextFormula(m_toSheetView, False)
                fMainForm.UpdateSheetRowCount(m_toBook, m_toSheetView)
                m_toBook.Activate()
                m_toBook.Show()
                m_toBook.SetChange(True, m_toBook, m_toSheetView)

            Case DataEffects.Delete
                If AllFrom Then
                    ' Deleting the header row hides the column header.
                    fromSheetView.ColumnHeader.Visible = False
                    fromSheetView.ActiveRowIndex = 0
                Else
                    ' Later rows shift up, so fromStartIndex then points at the row that followed
                    ' the deleted block.
                    fromSheetView.Rows(fromStartIndex, fromEndIndex).Remove()
                    fromSheetView.ActiveRowIndex = fromStartIndex
                    fromBook.UpdateTextFormula(fromSheetView, False)
                    fMainForm.UpdateSheetRowCount(fromBook, fromSheetView)
                End If
                fromBook.SetChange(True, fromBook, fromSheetView)
        End Select
        UpdateRightPane(Nothing)
        Cursor.Current = Cursors.Default
        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub


    ''' <summary>
    ''' Closes with Cancel and leaves every sheet untouched.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        Me.DialogResult = DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub cboFromDataBook_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFromDataBook.SelectedIndexChanged
        ' Rebuilds the source sheet list; selecting the active sheet's entry fires
        ' cboFromSheet_SelectedIndexChanged, which fills the row field.
        fromBook = CType(cboFromDataBook.SelectedItem, XData).Data
        fromSheetView = fromBook.vspBook.ActiveSheet
        fromRow = fromSheetView.ActiveRow
        cboFromSheet.Items.Clear()
        Dim i As Integer
        For Each sh As SheetView In fromBook.vspBook.Sheets
            i = cboFromSheet.Items.Add(New XData(sh, sh.SheetName))
            If sh Is fromSheetView Then cboFromSheet.SelectedIndex = i
        Next sh
    End Sub

    Private Sub cboFromSheet_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFromSheet.SelectedIndexChanged
        fromSheetView = CType(cboFromSheet.SelectedItem, XData).Data
        With fromSheetView
            fromRow = .ActiveRow
            ' The field is 1-based; with the active row at index 4 and a full-row selection of 3
            ' rows it becomes "5:7".
            txtfromRow.Text = (fromRow.Index + 1).ToString()
            If .GetSelection(0) IsNot Nothing AndAlso .GetSelection(0).Column = -1 Then
                If .GetSelection(0).RowCount > 1 Then
                    txtfromRow.Text = txtfromRow.Text & ":" & (fromRow.Index + .GetSelection(0).RowCount).ToString()
                End If
            End If
        End With
    End Sub

    Private Sub cboToDataBook_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboToDataBook.SelectedIndexChanged
        cboToSheet.Items.Clear()
        ' Reset before reading so the new-book entry, whose data is Nothing, leaves no stale sheet
        ' behind.
        m_toSheetView = Nothing
        m_toBook = CType(cboToDataBook.SelectedItem, XData).Data
        Dim i As Integer
        If m_toBook IsNot Nothing Then
            m_toSheetView = m_toBook.vspBook.ActiveSheet
            For Each sh As SheetView In m_toBook.vspBook.Sheets
                i = cboToSheet.Items.Add(New XData(sh, sh.SheetName))
                If sh Is m_toSheetView Then cboToSheet.SelectedIndex = i
            Next sh

            ' This entry carries no sheet; choosing it makes OK append a new sheet with a free
            ' name.
            cboToSheet.Items.Add(New XData(Nothing, mainres.GetString("data.destination.end")))

        End If
    End Sub

    Private Sub cboToSheet_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboToSheet.SelectedIndexChanged
        ' May be Nothing when the end entry is chosen.
        m_toSheetView = CType(cboToSheet.SelectedItem, XData).Data

    End Sub
    ''' <summary>
    ''' Displays help topic when F1 key was pressed
    ''' </summary>
    Private Sub frm_HelpRequested(ByVal sender As Object, _
    ByVal hlpevent As System.Windows.Forms.HelpEventArgs) _
    Handles MyBase.HelpRequested
        ' Marking the event handled stops the default help handling so only the form's own topic
        ' opens.
        hlpevent.Handled = True
        ShowHelpTopic(Me, m_HelpTopic)
    End Sub
End Class
