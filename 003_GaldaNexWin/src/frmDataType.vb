' Lets the user pick an open book window, one of its sheets and a column, then gives that column a
' new cell type. Choices cascade: loading the form fills the book list, and each selection fills
' the next list down (book to sheets, sheet to columns, column to current type text),
' pre-selecting the active sheet and column. CurrentBook, CurrentSheetView and CurrentColumn are
' shared by all handlers and are rewritten at each step. The OK handler checks the column and
' type, builds the matching cell type, and marks the book as changed.
Imports System.Globalization.CultureInfo
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports Microsoft.Win32.Registry
Public Class frmDataType
    Private m_HelpTopic As String = "DataBookCellType.html"
    Public CurrentBook As frmBook
    Public CurrentSheetView As SheetView
    Public CurrentColumn As FarPoint.Win.Spread.Column
#Region " Data Type Setting "
    Private Sub frmDataType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboDataBook.DisplayMember = "Text"
        cboSheet.DisplayMember = "Text"
        cboColumn.DisplayMember = "Text"
        Dim Selected As Integer
        Dim Frm As Form
        For Each Frm In fMainForm.MdiChildren
            If TypeOf Frm Is frmBook Then
                ' Any asterisk in the window caption is stripped before the book is listed.
                Selected = cboDataBook.Items.Add(New XData(Frm, Frm.Text.Replace("*", "")))
                ' Setting SelectedIndex raises cboDataBook_SelectedIndexChanged, which fills the
                ' sheet list. If CurrentBook matches no open window, nothing is selected and the
                ' lower lists stay empty.
                If Frm Is CurrentBook Then cboDataBook.SelectedIndex = Selected
            End If
        Next
        With cboNewType.Items
            .Add(STAT.ColumnType.Currency)
            .Add(STAT.ColumnType.DateTime)
            .Add(STAT.ColumnType.Empty)
            .Add(STAT.ColumnType.Factor)
            .Add(STAT.ColumnType.General)
            .Add(STAT.ColumnType.None)
            .Add(STAT.ColumnType.Number)
            .Add(STAT.ColumnType.Percent)
            .Add(STAT.ColumnType.Text)
        End With
    End Sub
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim field As Variable
        Cursor.Current = Cursors.WaitCursor
        If cboColumn.SelectedIndex = -1 Then
            MsgBox(mainres.GetString("field.missing"), MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            cboColumn.Focus()
            Exit Sub
        End If
        ' The column is read from the combo rather than trusted from CurrentColumn, so the column
        ' chosen last is the one changed.
        field = cboColumn.SelectedItem
        CurrentColumn = field.Column
        If cboNewType.SelectedIndex = -1 Then
            MsgBox(localres.GetString("require.NewType"), MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            cboNewType.Focus()
            Exit Sub
        End If
        Dim NewType As STAT.ColumnType = CType(cboNewType.SelectedItem, STAT.ColumnType)
        Select Case NewType
            Case STAT.ColumnType.Currency
                CurrentColumn.CellType = New CurrencyCellType
            Case STAT.ColumnType.DateTime
                CurrentColumn.CellType = New DateTimeCellType
            Case STAT.ColumnType.Empty
                CurrentColumn.CellType = New EmptyCellType
            Case STAT.ColumnType.Factor
                ' A factor column must have between 2 and 1024 levels. A column yielding 1 level
                ' or 1025 levels is rejected and the dialog stays open.
                Dim Levels As String() = STAT.GetColumnLevels(CurrentSheetView, CurrentColumn.Index)
                If Levels.Length > 1024 Then
                    MsgBox(mainres.GetString("factor.levelcount.overflow"), MsgBoxStyle.Critical + MsgBoxStyle.OKOnly)
                    Exit Sub
                ElseIf Levels.Length < 2 Then
                    MsgBox(mainres.GetString("factor.levelcount.>2"), MsgBoxStyle.Critical + MsgBoxStyle.OKOnly)
                    Exit Sub
                End If
                CurrentColumn.CellType = New ComboBoxCellType
                ' The cell type just assigned is read back so its level list and editability can
                ' be set on the object the column now holds.
                Dim factor As ComboBoxCellType = CurrentColumn.CellType
                factor.Editable = True
                factor.Items = Levels
            Case STAT.ColumnType.General
                CurrentColumn.CellType = New GeneralCellType
            Case STAT.ColumnType.None
                ' None leaves the column with no cell type of its own.
                CurrentColumn.CellType = Nothing
            Case STAT.ColumnType.Number
                CurrentColumn.CellType = New NumberCellType
            Case STAT.ColumnType.Percent
                CurrentColumn.CellType = New PercentCellType
            Case STAT.ColumnType.Text
                CurrentColumn.CellType = New TextCellType
        End Select
        ' The book is flagged as changed only after a cell type was actually assigned; every
        ' rejected path above exits before this.
        CurrentBook.SetChange(True, CurrentBook, CurrentSheetView)
        Cursor.Current = Cursors.Default
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cboColumn_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboColumn.SelectedIndexChanged
        ' Keeps CurrentColumn in step with the combo and shows that column's existing type for
        ' comparison.
        Dim v As Variable = cboColumn.SelectedItem
        CurrentColumn = v.Column
        txtCurrentType.Text = v.ColumnTypeName
    End Sub
    Private Sub cboSheet_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSheet.SelectedIndexChanged
        CurrentSheetView = CType(cboSheet.SelectedItem, XData).Data
        CurrentColumn = CurrentSheetView.ActiveColumn
        Dim Column As FarPoint.Win.Spread.Column, Selected As Integer
        ' One Sheet wrapper is shared by every Variable built for this sheet.
        Dim Sht As New Sheet(CurrentSheetView, CurrentBook)
        cboColumn.Items.Clear()
        txtCurrentType.Text = ""
        For Each Column In CurrentSheetView.Columns
            ' Columns are listed only up to the last one holding data. For example, if that column
            ' has index 4, columns 0 to 4 are listed and the loop stops at 5.
            If Column.Index > CurrentSheetView.GetLastNonEmptyColumn(NonEmptyItemFlag.Data) Then Exit For
            Selected = cboColumn.Items.Add(New Variable(Column, Sht))
            ' Matching by label pre-selects the sheet's active column, which raises
            ' cboColumn_SelectedIndexChanged and fills txtCurrentType.
            If Column.Label = CurrentColumn.Label Then cboColumn.SelectedIndex = Selected
        Next
    End Sub
    Private Sub cboDataBook_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDataBook.SelectedIndexChanged
        CurrentBook = CType(cboDataBook.SelectedItem, XData).Data
        ' Defaults to the book's active sheet and column, so selecting a book pre-selects where
        ' the user was working.
        CurrentSheetView = CurrentBook.vspBook.ActiveSheet
        CurrentColumn = CurrentSheetView.ActiveColumn
        cboSheet.Items.Clear()
        Dim s As SheetView, Selected As Integer
        For Each s In CurrentBook.vspBook.Sheets
            Selected = cboSheet.Items.Add(New XData(s, s.SheetName))
            If s Is CurrentSheetView Then cboSheet.SelectedIndex = Selected
        Next
    End Sub
#End Region
    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Marking the event handled stops it from reaching parent controls, so only this dialog's
        ' topic is shown.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)

    End Sub

End Class
