' Lets the user pick a source column (book, sheet, column) and a destination, then writes the
' ascending rank of each source value into the destination column. The combo boxes cascade:
' selecting a book fills its sheet list, and selecting a sheet fills its column list, each
' preselecting the active item. Every list item is an XData pairing an object with its display
' text, and an item whose object is Nothing in a destination list means a new book, a new sheet,
' or an appended column. On OK the source column is ranked with a RANK formula on a scratch sheet,
' and the resulting values are copied into the destination.
Partial Public Class frmSheetRank
    Inherits System.Windows.Forms.Form

    Private localres As Resources.ResourceManager = New Resources.ResourceManager(GetType(frmSheetRank))
    Private m_HelpTopic As String = "index.html"

    ''' <summary>
    ''' Book whose entry is preselected in both book lists during Load; if it matches no open book,
    ''' nothing is preselected and the sheet and column lists stay empty.
    ''' </summary>
    Public fromBook As frmBook

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub frmSheetRank_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboFromDataBook.DisplayMember = "Text"
        cboFromSheet.DisplayMember = "Text"
        cboFromColumn.DisplayMember = "Text"

        cboToDataBook.DisplayMember = "Text"
        cboToSheet.DisplayMember = "Text"
        cboToColumn.DisplayMember = "Text"

        Dim frmC As Form, i As Integer
        For Each frmC In VST.fMainForm.MdiChildren
            If TypeOf frmC Is frmBook Then

                ' Captions are listed with any asterisks removed. Setting SelectedIndex below
                ' raises SelectedIndexChanged, which fills the dependent sheet and column lists.
                i = cboFromDataBook.Items.Add(New XData(frmC, frmC.Text.Replace("*", "")))
                i = cboToDataBook.Items.Add(New XData(frmC, frmC.Text.Replace("*", "")))
                If frmC Is fromBook Then
                    cboFromDataBook.SelectedIndex = i
                    cboToDataBook.SelectedIndex = i
                End If
            End If
        Next frmC

        ' Added after the loop, so the new-book entry is always last; cmdOK_Click treats its
        ' Nothing object as a request for a new book.
        cboToDataBook.Items.Add(New XData(Nothing, VST.mainres.GetString("data.destination.new")))

        ' By now the book selection has cascaded into the destination column list, whose last item
        ' is the append entry, so appending is the default; an empty list gives -1.
        cboToColumn.SelectedIndex = cboToColumn.Items.Count - 1

    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            Cursor.Current = Cursors.WaitCursor

            Dim c1 As Integer
            Dim fromSheet As FarPoint.Win.Spread.SheetView, fromColumn As FarPoint.Win.Spread.Column
            fromSheet = CType(cboFromSheet.SelectedItem, XData).Data
            fromColumn = CType(cboFromColumn.SelectedItem, XData).Data

            Dim toBook As frmBook
            toBook = CType(cboToDataBook.SelectedItem, XData).Data
            If toBook Is Nothing Then
                ' new workbook
                toBook = VST.fMainForm.NewDataBook(False, 0)
            End If

            Dim toSheet As FarPoint.Win.Spread.SheetView
            ' The sheet list is empty when the new-book entry is chosen, so toSheet stays Nothing
            ' and a new sheet is added to the book.
            If cboToSheet.SelectedIndex <> -1 Then
                toSheet = CType(cboToSheet.SelectedItem, XData).Data
            End If
            If toSheet Is Nothing Then
                toSheet = New FarPoint.Win.Spread.SheetView
                toSheet.SheetName = STAT.SheetGetFreeName(toBook.vspBook.Sheets)
                toBook.vspBook.Sheets.Add(toSheet)
                toSheet.Tag = New Summary(True)
            End If
            ' Grows but never shrinks the destination, e.g. 10 rows with 25 non-empty source rows
            ' gives 25.
            toSheet.RowCount = Math.Max(toSheet.RowCount, fromSheet.NonEmptyRowCount)

            ' tempSheet will store the summary temporarily
            Dim tempSheet As New FarPoint.Win.Spread.SheetView

            Dim toColumn As FarPoint.Win.Spread.Column
            If cboToColumn.SelectedIndex <> -1 Then
                toColumn = CType(cboToColumn.SelectedItem, XData).Data
            End If
            If toColumn Is Nothing Then
                ' Index just past the last non-empty column; e.g. 5 columns, all non-empty, gives
                ' c1 = 5 and ColumnCount becomes 6 so that index exists.
                c1 = toSheet.NonEmptyColumnCount
                If c1 = toSheet.ColumnCount Then
                    toSheet.ColumnCount += 1

                End If
            Else
                ' Inserts a new column at the chosen position, so existing data there moves right
                ' instead of being overwritten.
                toColumn.Add()
                c1 = toColumn.Index
                ' On the source's sheet the insert shifts a source at or after c1 one place right.
                If toSheet Is fromSheet AndAlso fromColumn.Index >= c1 Then fromColumn = fromSheet.Columns(fromColumn.Index + 1)
            End If

            tempSheet.RowCount = fromSheet.NonEmptyRowCount
            tempSheet.ColumnCount = 2
            ' A row index of -1 with count -1 covers all rows, so the whole source column goes
            ' into column A of the scratch sheet.
            tempSheet.SetClipValue(-1, 0, -1, 1, fromSheet.GetClipValue(-1, fromColumn.Index, -1, 1))
            ' clipValues are a bunch of strings
            tempSheet.Columns(1).Formula = "RANK(A1,$A$1:$A$" & tempSheet.RowCount.ToString & ",1)"
            ' Only column B is copied, so the destination receives the computed ranks as values
            ' rather than the formula or the source data.
            toSheet.SetClipValue(-1, c1, -1, 1, tempSheet.GetClipValue(-1, 1, -1, 1))

            toBook.vspBook.ActiveSheet = toSheet
            toBook.Show()
            toBook.Activate()
            ' Marks the destination book as changed before the right pane is refreshed.
            toBook.SetChange(True, toBook)
            STAT.UpdateRightPane(Nothing)
            Me.DialogResult = DialogResult.OK
        Catch ex As Exception
            VST.SetMessage(ex)
            Me.DialogResult = DialogResult.Cancel
        Finally
            ' Runs on success and failure alike, so the dialog always closes and the wait cursor
            ' is reset.
            Me.Close()
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both dependent lists are cleared first; preselecting the active sheet then raises the sheet
    ''' handler, which refills the columns.
    ''' </summary>
    Private Sub cboFromDataBook_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFromDataBook.SelectedIndexChanged
        cboFromSheet.Items.Clear()
        cboFromColumn.Items.Clear()

        Dim fromBook As frmBook
        fromBook = CType(cboFromDataBook.SelectedItem, XData).Data

        Dim activeSheet As FarPoint.Win.Spread.SheetView
        activeSheet = fromBook.vspBook.ActiveSheet

        Dim i As Integer, sv As FarPoint.Win.Spread.SheetView
        For Each sv In fromBook.vspBook.Sheets
            i = cboFromSheet.Items.Add(New XData(sv, sv.SheetName))
            If sv Is activeSheet Then
                cboFromSheet.SelectedIndex = i
            End If
        Next sv
    End Sub

    Private Sub cboFromSheet_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFromSheet.SelectedIndexChanged
        cboFromColumn.Items.Clear()

        Dim fromBook As frmBook
        fromBook = CType(cboFromDataBook.SelectedItem, XData).Data

        Dim sv As FarPoint.Win.Spread.SheetView
        sv = CType(cboFromSheet.SelectedItem, XData).Data

        Dim activeColumn As FarPoint.Win.Spread.Column
        activeColumn = sv.ActiveColumn

        Dim vsheet As New Sheet(sv, fromBook)

        Dim i As Integer, col As FarPoint.Win.Spread.Column
        With sv
            For Each col In .Columns
                ' Listing stops at the first column past the last non-empty one.
                If col.Index > .NonEmptyColumnCount - 1 Then Exit For
                i = cboFromColumn.Items.Add(New XData(col, STAT.GetColumnText(col)))
                ' The active column is matched by its label, not by object identity.
                If col.Label = activeColumn.Label Then
                    cboFromColumn.SelectedIndex = i
                End If
            Next col
        End With
    End Sub

    Private Sub cboToDataBook_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboToDataBook.SelectedIndexChanged
        cboToSheet.Items.Clear()
        cboToColumn.Items.Clear()

        Dim toBook As frmBook
        toBook = CType(cboToDataBook.SelectedItem, XData).Data

        ' For the new-book entry the sheet list stays empty.
        If toBook IsNot Nothing Then
            Dim i As Integer, sv As FarPoint.Win.Spread.SheetView
            For Each sv In toBook.vspBook.Sheets
                i = cboToSheet.Items.Add(New XData(sv, sv.SheetName))
                If sv Is toBook.vspBook.ActiveSheet Then
                    cboToSheet.SelectedIndex = i
                End If
            Next
            ' Trailing entry with no sheet, which cmdOK_Click turns into a new sheet.
            cboToSheet.Items.Add(New XData(Nothing, VST.mainres.GetString("data.destination.end")))
        End If
    End Sub

    Private Sub cboToSheet_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboToSheet.SelectedIndexChanged
        cboToColumn.Items.Clear()

        Dim toBook As frmBook
        toBook = CType(cboToDataBook.SelectedItem, XData).Data
        Dim sv As FarPoint.Win.Spread.SheetView
        sv = CType(cboToSheet.SelectedItem, XData).Data
        ' For the new-sheet entry the column list stays empty, so cmdOK_Click appends a column.
        If sv Is Nothing Then Exit Sub

        Dim activeColumn As FarPoint.Win.Spread.Column
        activeColumn = sv.ActiveColumn

        Dim i As Integer
        With sv
            For Each col As FarPoint.Win.Spread.Column In .Columns
                If col.Index > .NonEmptyColumnCount - 1 Then Exit For
                i = cboToColumn.Items.Add(New XData(col, STAT.GetColumnText(col)))
                If col.Label = activeColumn.Label Then
                    cboToColumn.SelectedIndex = i
                End If
            Next
        End With
        ' Trailing entry with no column, meaning append after the last non-empty column.
        cboToColumn.Items.Add(New XData(Nothing, VST.mainres.GetString("data.destination.end")))
    End Sub

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Marking the event handled stops it from being passed on to the parent control.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub

End Class
