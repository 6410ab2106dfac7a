Imports GaldaNex.Win
Imports FarPoint.Win.Spread
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree

''' <summary>
''' The data book's Data-menu and sheet jobs, each through its menu command and dialog as a user
''' does them, checked against the sheet the job should give.
''' </summary>
<Collection("Program")>
Public Class DataSheetTests
    ''' <summary>
    ''' The shared fixture of the "Program" collection. Every test sends the steps that touch the
    ''' program's forms through P.Run, and keeps xdotool and xclip calls outside it.
    ''' </summary>
    Private ReadOnly P As ProgramFixture

    ''' <summary>
    ''' xUnit passes the collection's fixture to the constructor. Keeping it in P lets every test in
    ''' the class drive the same running program.
    ''' </summary>
    Public Sub New(ByVal fixture As ProgramFixture)
        P = fixture
    End Sub

    ''' <summary>A new data book whose first sheet holds the rows given (a column per item).</summary>
    Private Shared Function NewBook(ByVal ParamArray rows()() As Object) As frmBook
        ' The second argument is the sheet count: a 3 here gives a three-sheet book, as the
        ' Sheets.Count asserts further down show. Only the first sheet is filled.
        Dim book As frmBook = VST.fMainForm.NewDataBook(True, 1)
        ' Row r of the arguments becomes sheet row r, and item c becomes column c. Rows may differ
        ' in length. With no arguments the book stays empty. For example, NewBook({1.0, 4.0},
        ' {2.0, 5.0}) puts 1 in A1, 4 in B1, 2 in A2 and 5 in B2.
        For r As Integer = 0 To rows.Length - 1
            For c As Integer = 0 To rows(r).Length - 1
                book.vspBook.ActiveSheet.SetValue(r, c, rows(r)(c))
            Next
        Next
        Return book
    End Function

    ''' <summary>Clicks a command of the book; an error the command records fails the test.</summary>
    Private Shared Sub Click(ByVal book As frmBook, ByVal key As String, Optional ByVal sender As Object = Nothing)
        ' Clearing the Messages pane first means the check below sees only what this one command
        ' wrote.
        VST.fMainForm.rtfMessages.Clear()
        ' A key the toolbar manager does not hold still reaches the handler, through a fresh
        ' ButtonTool carrying that key. The handler therefore chooses its action from the key
        ' alone.
        Dim tool As ToolBase = If(book.tlbChildManager.Tools.Exists(key), book.tlbChildManager.Tools(key), New ButtonTool(key))
        ' The sender defaults to the book's own toolbar manager. A test can pass another object
        ' instead, such as a session Variable, to make the command start from that item.
        book.tlbChildManager_ToolClick(If(sender, book.tlbChildManager), New ToolClickEventArgs(tool, Nothing))
        ' Any text left in the pane becomes the failure message, so a command that records an
        ' error fails the test even when its dialog closed normally.
        If VST.fMainForm.rtfMessages.Text <> "" Then Assert.Fail(VST.fMainForm.rtfMessages.Text)
    End Sub

    ''' <summary>The values of one column of a sheet, down to its last non-empty row.</summary>
    Private Shared Function ColumnValues(ByVal sv As SheetView, ByVal column As Integer) As Object()
        ' The last non-empty row is taken over the whole sheet, not this column. A shorter column
        ' is therefore padded with Nothing. With x = 1, 2 in column C and three data rows in the
        ' sheet, the result is {1, 2, Nothing}.
        Dim last As Integer = sv.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
        ' Rows 0 to last are read in order, so blank cells between values come back as Nothing in
        ' their place.
        Return Enumerable.Range(0, last + 1).Select(Function(r) sv.GetValue(r, column)).ToArray()
    End Function

    <Fact>
    Public Sub SortOrdersRowsByKeyColumn()
        P.Run(Sub()
                  ' Dates in column A and letters in column B. The letters show whether each whole
                  ' row moved with its key.
                  Dim book As frmBook = NewBook({#3/1/2020#, "c"}, {#1/1/2020#, "a"}, {#2/1/2020#, "b"})
                  ' The answer is set before Click because the dialog is opened by the command
                  ' itself. It picks one key, takes column 0 in the key list and asks for
                  ' descending order.
                  ProgramFixture.Answer(Of frmSort)(Sub(f)
                                                        f.lstVariable.ClearSelected()
                                                        f.lstVariable.SelectedIndex = 1
                                                        f.cmdInsertData.PerformClick()
                                                        f.lstColumn.SelectedIndex = 0
                                                        f.rdbOrderDescending.Checked = True
                                                        f.cmdOK.PerformClick()
                                                    End Sub)
                  Click(book, "mnuDataSort")
                  Dim sv As SheetView = book.vspBook.ActiveSheet
                  ' Descending by date gives 3/1, 2/1, 1/1, and column B follows its rows: c, b,
                  ' a.
                  Assert.Equal(New Object() {#3/1/2020#, #2/1/2020#, #1/1/2020#}, ColumnValues(sv, 0))
                  Assert.Equal(New Object() {"c", "b", "a"}, ColumnValues(sv, 1))
                  ' Two keys: the first listed is the primary one, the second breaks its ties.
                  Dim book2 As frmBook = NewBook({1.0, "b"}, {2.0, "a"}, {1.0, "a"})
                  ' Index 0 is picked and inserted twice. The result below is sorted by A and then
                  ' by B, which shows the two inserts gave two different keys in the order A, B.
                  ProgramFixture.Answer(Of frmSort)(Sub(f)
                                                        f.lstVariable.ClearSelected()
                                                        f.lstVariable.SelectedIndex = 0
                                                        f.cmdInsertData.PerformClick()
                                                        f.lstVariable.ClearSelected()
                                                        f.lstVariable.SelectedIndex = 0
                                                        f.cmdInsertData.PerformClick()
                                                        f.cmdOK.PerformClick()
                                                    End Sub)
                  Click(book2, "mnuDataSort")
                  sv = book2.vspBook.ActiveSheet
                  ' Rows (1, b), (2, a), (1, a) sorted by A and then by B in the default ascending
                  ' order: (1, a), (1, b), (2, a).
                  Assert.Equal(New Object() {1.0, 1.0, 2.0}, ColumnValues(sv, 0))
                  Assert.Equal(New Object() {"a", "b", "a"}, ColumnValues(sv, 1))
              End Sub)
    End Sub

    ''' <summary>A book with labelled columns x = 1, 2, 3 and y = 4, 5, 6, column x active.</summary>
    Private Shared Function NewXYBook() As frmBook
        ' Three rows of two numbers: x holds 1, 2, 3 and y holds 4, 5, 6.
        Dim book As frmBook = NewBook({1.0, 4.0}, {2.0, 5.0}, {3.0, 6.0})
        book.vspBook.ActiveSheet.Columns(0).Label = "x"
        book.vspBook.ActiveSheet.Columns(1).Label = "y"
        ' A1 is made active so that dialogs opening on the active column start on x.
        book.vspBook.ActiveSheet.SetActiveCell(0, 0)
        Return book
    End Function

    ''' <summary>Picks the items of a list box whose text is one of those given, and only those.</summary>
    Private Shared Sub Pick(ByVal lst As ListBox, ByVal ParamArray texts() As String)
        ' Clearing first makes the selection exactly the texts given, whatever the dialog had
        ' selected when it opened.
        lst.ClearSelected()
        For i As Integer = 0 To lst.Items.Count - 1
            ' Item text is trimmed before comparing, so list entries padded with spaces still
            ' match a bare label such as "x".
            If texts.Contains(lst.GetItemText(lst.Items(i)).Trim) Then lst.SetSelected(i, True)
        Next
    End Sub

    <Fact>
    Public Sub ColumnCopyToEndRepeatsValues()
        P.Run(Sub()
                  Dim book As frmBook = NewXYBook()
                  ' Only the source columns are picked, with no destination, so the copies go
                  ' after the last used column.
                  ProgramFixture.Answer(Of frmColumnMoveCopy)(Sub(f)
                                                                  Pick(f.lstFromColumn, "x", "y")
                                                                  f.cmdOK.PerformClick()
                                                              End Sub)
                  Click(book, "mnuDataColumnCopy")
                  Dim sv As SheetView = book.vspBook.ActiveSheet
                  ' The copies keep the order of the columns picked.
                  Assert.Equal(New Object() {1.0, 2.0, 3.0}, ColumnValues(sv, 2))
                  Assert.Equal(New Object() {4.0, 5.0, 6.0}, ColumnValues(sv, 3))
                  ' The source y is still in column B: a copy leaves its sources in place.
                  Assert.Equal(New Object() {4.0, 5.0, 6.0}, ColumnValues(sv, 1))
                  ' Only the start of the label is checked, so a copy's label may carry something
                  ' after the source label.
                  Assert.StartsWith("x", sv.Columns(2).Label)
                  Assert.StartsWith("y", sv.Columns(3).Label)
              End Sub)
    End Sub

    <Fact>
    Public Sub ColumnMoveToEndShiftsOthers()
        P.Run(Sub()
                  Dim book As frmBook = NewXYBook()
                  ProgramFixture.Answer(Of frmColumnMoveCopy)(Sub(f)
                                                                  ' With just x and y in the sheet, moving x to the
                                                                  ' end puts it in column B and shifts y left into A.
                                                                  Pick(f.lstFromColumn, "x")
                                                                  f.cmdOK.PerformClick()
                                                              End Sub)
                  Click(book, "mnuDataColumnMove")
                  Dim sv As SheetView = book.vspBook.ActiveSheet
                  Assert.Equal({"y", "x"}, {sv.Columns(0).Label, sv.Columns(1).Label})
                  Assert.Equal(New Object() {4.0, 5.0, 6.0}, ColumnValues(sv, 0))
                  Assert.Equal(New Object() {1.0, 2.0, 3.0}, ColumnValues(sv, 1))
              End Sub)
    End Sub

    <Fact>
    Public Sub ColumnClearAndDelete()
        P.Run(Sub()
                  Dim book As frmBook = NewXYBook()
                  Dim sv As SheetView = book.vspBook.ActiveSheet
                  ProgramFixture.Answer(Of frmColumnMoveCopy)(Sub(f)
                                                                  Pick(f.lstFromColumn, "x")
                                                                  ' Data only: the clear empties the cells but keeps
                                                                  ' the column and its label, as the asserts below
                                                                  ' check.
                                                                  f.chkDataOnly.Checked = True
                                                                  f.cmdOK.PerformClick()
                                                              End Sub)
                  Click(book, "mnuDataColumnClear")
                  ' B column of row 2 aside, cell A2 (value 2) is now empty, while label x stays
                  ' on column A.
                  Assert.Null(sv.GetValue(1, 0))
                  Assert.Equal("x", sv.Columns(0).Label)
                  ProgramFixture.Answer(Of frmColumnMoveCopy)(Sub(f)
                                                                  ' The same dialog, without Data only, for the delete
                                                                  ' command. It removes column x, so y moves into
                                                                  ' column A with its values.
                                                                  Pick(f.lstFromColumn, "x")
                                                                  f.cmdOK.PerformClick()
                                                              End Sub)
                  Click(book, "mnuDataColumnDelete")
                  Assert.Equal("y", sv.Columns(0).Label)
                  Assert.Equal(New Object() {4.0, 5.0, 6.0}, ColumnValues(sv, 0))
              End Sub)
    End Sub

    <Fact>
    Public Sub ColumnTransposeToNewBookGivesLabelledRows()
        P.Run(Sub()
                  Dim book As frmBook = NewXYBook()
                  ProgramFixture.Answer(Of frmColumnMoveCopy)(Sub(f)
                                                                  ' The last book in the destination list leads to a
                                                                  ' new book. The asserts below find it as the active
                                                                  ' MDI child, a different form from the source.
                                                                  f.cboToDataBook.SelectedIndex = f.cboToDataBook.Items.Count - 1
                                                                  Pick(f.lstFromColumn, "x", "y")
                                                                  f.cmdOK.PerformClick()
                                                              End Sub)
                  Click(book, "mnuDataColumnTranspose")
                  Dim target As frmBook = DirectCast(VST.fMainForm.ActiveMdiChild, frmBook)
                  Assert.NotSame(book, target)
                  Dim sv As SheetView = target.vspBook.ActiveSheet
                  ' Each transposed column becomes a row labelled with the column's label, in the
                  ' order picked: x and then y.
                  Assert.Equal({"x", "y"}, {sv.Rows(0).Label, sv.Rows(1).Label})
                  For r As Integer = 0 To 1
                      ' Row 0 holds x (1, 2, 3) and row 1 holds y (4, 5, 6). The first value is
                      ' chosen from r and the next two follow from it.
                      Dim first As Double = If(r = 0, 1.0, 4.0)
                      Assert.Equal({first, first + 1, first + 2}, {CDbl(sv.GetValue(r, 0)), CDbl(sv.GetValue(r, 1)), CDbl(sv.GetValue(r, 2))})
                  Next
              End Sub)
    End Sub

    ''' <summary>Columns B and C transposed into another sheet of 10 rows and 2 columns: the sheet keeps
    ''' its rows, the new rows come after them with all 5 values; C again with To row 3 goes in as
    ''' row 3.</summary>
    <Fact>
    Public Sub ColumnTransposeIntoExistingSheetKeepsItsRows()
        P.Run(Sub()
                  ' A two-sheet book. Sheet 1 is the source and sheet 2 the destination.
                  Dim book As frmBook = VST.fMainForm.NewDataBook(True, 2)
                  Dim src As SheetView = book.vspBook.Sheets(0), sv As SheetView = book.vspBook.Sheets(1)
                  For r As Integer = 0 To 9
                      ' Source rows 1 to 5: column A holds one letter each of "abacb", column B
                      ' holds 5, 3, 8, 3, 10 and column C holds 1.5, 2.5, 0.5, 4, 3. The
                      ' destination gets 1 to 10 in column A.
                      If r < 5 Then src.SetValue(r, 0, "abacb"(r).ToString) : src.SetValue(r, 1, {5.0, 3.0, 8.0, 3.0, 10.0}(r)) : src.SetValue(r, 2, {1.5, 2.5, 0.5, 4.0, 3.0}(r))
                      sv.SetValue(r, 0, r + 1.0)
                  Next
                  ' The destination is cut to two columns, yet each transposed row carries five
                  ' values. The row 11 check below shows the sheet widens to take all five.
                  sv.ColumnCount = 2
                  ' First pass: B and C with a blank To row, so they land at the end. Second pass:
                  ' only C, with To row 3.
                  For Each toRow As String In {"", "3"}
                      ProgramFixture.Answer(Of frmColumnMoveCopy)(Sub(f)
                                                                      f.cboFromSheet.SelectedIndex = 0
                                                                      f.cboToSheet.SelectedIndex = 1
                                                                      Pick(f.lstFromColumn, If(toRow = "", {"B", "C"}, {"C"}))
                                                                      f.txttoRow.Text = toRow
                                                                      f.cmdOK.PerformClick()
                                                                  End Sub)
                      Click(book, "mnuDataColumnTranspose")
                  Next
                  ' After pass 1, rows hold 1..10, then B's row (first value 5) and C's row (first
                  ' value 1.5). Pass 2 inserts C as row 3, pushing 3..10 and both end rows down by
                  ' one. Column A reads 1, 2, 1.5, 3 … 10, 5, 1.5.
                  Assert.Equal(New Object() {1.0, 2.0, 1.5, 3.0, 4.0, 5.0, 6.0, 7.0, 8.0, 9.0, 10.0, 5.0, 1.5}, ColumnValues(sv, 0))
                  ' The labels follow that trace: C at index 2 from pass 2, then B and C at
                  ' indexes 11 and 12 from pass 1.
                  Assert.Equal({"C", "B", "C"}, {sv.Rows(2).Label, sv.Rows(11).Label, sv.Rows(12).Label})
                  ' Row 11 holds all five values of column B across columns A to E.
                  Assert.Equal(New Object() {5.0, 3.0, 8.0, 3.0, 10.0}, Enumerable.Range(0, 5).Select(Function(c) sv.GetValue(11, c)).ToArray())
              End Sub)
    End Sub

    <Fact>
    Public Sub ColumnStackWithGroupColumn()
        P.Run(Sub()
                  Dim book As frmBook = NewXYBook()
                  Dim targets As String() = Nothing
                  ProgramFixture.Answer(Of frmColumnMoveCopy)(Sub(f)
                                                                  ' The destination column list is read before
                                                                  ' anything is picked, so the check below sees the
                                                                  ' choices the dialog first offers.
                                                                  targets = f.cboToColumn.Items.Cast(Of Object).Select(Function(o) f.cboToColumn.GetItemText(o).Trim).ToArray
                                                                  Pick(f.lstFromColumn, "x", "y")
                                                                  ' The stacked values go into a column labelled v.
                                                                  ' The group column, labelled g, records which source
                                                                  ' each value came from.
                                                                  f.txtStackColumnLabel.Text = "v"
                                                                  f.chkGroupColumn.Checked = True
                                                                  f.txtGroupColumnLabel.Text = "g"
                                                                  f.cmdOK.PerformClick()
                                                              End Sub)
                  Click(book, "mnuDataColumnStack")
                  Dim sv As SheetView = book.vspBook.ActiveSheet
                  ' With no destination chosen, the two new columns follow x and y, in C and D.
                  Assert.Equal({"v", "g"}, {sv.Columns(2).Label, sv.Columns(3).Label})
                  Assert.Equal(New Object() {1.0, 2.0, 3.0, 4.0, 5.0, 6.0}, ColumnValues(sv, 2))
                  ' Each value's group cell holds its source column's label: three x rows, then
                  ' three y rows.
                  Assert.Equal(New Object() {"x", "x", "x", "y", "y", "y"}, ColumnValues(sv, 3))
                  ' The stack and group columns have no place in the row header, which is no target.
                  Assert.DoesNotContain(VST.mainres.GetString("sheet.row.header"), targets)
                  ' Before its own sources: they move right and are still what is stacked.
                  book = NewXYBook()
                  ProgramFixture.Answer(Of frmColumnMoveCopy)(Sub(f)
                                                                  Pick(f.lstFromColumn, "x", "y")
                                                                  ' Index 0 of the destination list is column A, so
                                                                  ' the stack goes in before x and y.
                                                                  f.cboToColumn.SelectedIndex = 0
                                                                  f.cmdOK.PerformClick()
                                                              End Sub)
                  Click(book, "mnuDataColumnStack")
                  sv = book.vspBook.ActiveSheet
                  ' The stack starts in column A with x's values and then y's.
                  Assert.Equal(New Object() {1.0, 2.0, 3.0, 4.0, 5.0, 6.0}, ColumnValues(sv, 0))
                  ' x has moved to column C. The sheet's data now runs six rows deep because of
                  ' the stack, so ColumnValues pads x with Nothing, and Take(3) keeps just its own
                  ' rows.
                  Assert.Equal(New Object() {1.0, 2.0, 3.0}, ColumnValues(sv, 2).Take(3).ToArray)
                  ' Into a new book, which has no target column to pick: its first column.
                  book = NewXYBook()
                  ProgramFixture.Answer(Of frmColumnMoveCopy)(Sub(f)
                                                                  ' The last book entry again means a new book, which
                                                                  ' then becomes the active MDI child.
                                                                  f.cboToDataBook.SelectedIndex = f.cboToDataBook.Items.Count - 1
                                                                  Pick(f.lstFromColumn, "x", "y")
                                                                  f.cmdOK.PerformClick()
                                                              End Sub)
                  Click(book, "mnuDataColumnStack")
                  Dim target As frmBook = DirectCast(VST.fMainForm.ActiveMdiChild, frmBook)
                  Assert.NotSame(book, target)
                  Assert.Equal(New Object() {1.0, 2.0, 3.0, 4.0, 5.0, 6.0}, ColumnValues(target.vspBook.ActiveSheet, 0))
              End Sub)
    End Sub

    <Fact>
    Public Sub ColumnUnstackByFactor()
        P.Run(Sub()
                  Dim book As frmBook = NewBook({1.0, "a"}, {2.0, "b"}, {3.0, "a"}, {4.0, "b"})
                  Dim sv As SheetView = book.vspBook.ActiveSheet
                  sv.Columns(0).Label = "v"
                  sv.Columns(1).Label = "g"
                  ' One answer reused for two books: the split column is list item 0 (v) and the
                  ' factor is item 1 (g). No destination is picked, so the result goes after the
                  ' data.
                  Dim unstack As Action(Of frmColumnMoveCopy) = Sub(f)
                                                                    f.cboColumnSplit.SelectedIndex = 0
                                                                    f.cboColumnFactor.SelectedIndex = 1
                                                                    f.cmdOK.PerformClick()
                                                                End Sub
                  ProgramFixture.Answer(unstack)
                  Click(book, "mnuDataColumnUnstack")
                  ' Each new column is named factor label, underscore, level, in the order the
                  ' levels first appear: a, then b.
                  Assert.Equal({"g_a", "g_b"}, {sv.Columns(2).Label, sv.Columns(3).Label})
                  ' Level a's values (rows 1 and 3) are packed from the top of column C, and level
                  ' b's (rows 2 and 4) from the top of column D.
                  Assert.Equal({1.0, 3.0, 2.0, 4.0}, {CDbl(sv.GetValue(0, 2)), CDbl(sv.GetValue(1, 2)), CDbl(sv.GetValue(0, 3)), CDbl(sv.GetValue(1, 3))})
                  ' Each level has two values, so row 3 of the new columns stays empty.
                  Assert.Null(sv.GetValue(2, 2))
                  ' A numeric factor: its levels are matched as text.
                  book = NewBook({1.0, 1.0}, {2.0, 2.0}, {3.0, 1.0})
                  sv = book.vspBook.ActiveSheet
                  ProgramFixture.Answer(unstack)
                  Click(book, "mnuDataColumnUnstack")
                  Assert.Equal({1.0, 3.0, 2.0}, {CDbl(sv.GetValue(0, 2)), CDbl(sv.GetValue(1, 2)), CDbl(sv.GetValue(0, 3))})
                  ' Into its own sheet before both source columns, which move right.
                  book = NewBook({1.0, "a"}, {2.0, "b"}, {3.0, "a"})
                  sv = book.vspBook.ActiveSheet
                  sv.Columns(0).Label = "v"
                  sv.Columns(1).Label = "g"
                  ProgramFixture.Answer(Of frmColumnMoveCopy)(Sub(f)
                                                                  f.cboColumnSplit.SelectedIndex = 0
                                                                  f.cboColumnFactor.SelectedIndex = 1
                                                                  ' Index 0 of the destination list puts the unstacked
                                                                  ' columns before v, so v and g shift right past
                                                                  ' them.
                                                                  f.lstToColumn.SelectedIndex = 0
                                                                  f.cmdOK.PerformClick()
                                                              End Sub)
                  Click(book, "mnuDataColumnUnstack")
                  ' The two level columns take A and B, and v has moved to C.
                  Assert.Equal({"g_a", "g_b", "v"}, {sv.Columns(0).Label, sv.Columns(1).Label, sv.Columns(2).Label})
                  Assert.Equal({1.0, 3.0, 2.0}, {CDbl(sv.GetValue(0, 0)), CDbl(sv.GetValue(1, 0)), CDbl(sv.GetValue(0, 1))})
              End Sub)
    End Sub

    ''' <summary>Runs a Rows command of the data menu on the rows typed (destination: toRow, Overwrite off; blank: end of the sheet).</summary>
    Private Shared Sub RowCommand(ByVal book As frmBook, ByVal key As String, ByVal rows As String, Optional ByVal newBook As Boolean = False, Optional ByVal toRow As String = "")
        ProgramFixture.Answer(Of frmRowMoveCopy)(Sub(f)
                                                     ' When asked for, the last entry of the book list
                                                     ' sends the rows to a new book.
                                                     If newBook Then f.cboToDataBook.SelectedIndex = f.cboToDataBook.Items.Count - 1
                                                     ' Rows are typed as the user would, with 1-based
                                                     ' numbers: "3" for one row, "1:2" for a range.
                                                     f.txtfromRow.Text = rows
                                                     f.txttoRow.Text = toRow
                                                     ' With Overwrite off, the rows are inserted at the
                                                     ' destination rather than written over what is
                                                     ' there.
                                                     f.chkOverwrite.Checked = False
                                                     ' The destination column is left blank, so the rows
                                                     ' keep their own columns.
                                                     f.txttoColumn.Text = ""
                                                     f.cmdOK.PerformClick()
                                                 End Sub)
        Click(book, key)
    End Sub

    <Fact>
    Public Sub RowCopyRangeToEnd()
        P.Run(Sub()
                  Dim book As frmBook = NewXYBook()
                  ' Rows 1 and 2 (x = 1, 2 and y = 4, 5) are copied after row 3, giving five rows.
                  RowCommand(book, "mnuDataRowCopy", "1:2")
                  Dim sv As SheetView = book.vspBook.ActiveSheet
                  Assert.Equal(New Object() {1.0, 2.0, 3.0, 1.0, 2.0}, ColumnValues(sv, 0))
                  Assert.Equal(New Object() {4.0, 5.0, 6.0, 4.0, 5.0}, ColumnValues(sv, 1))
              End Sub)
    End Sub

    <Fact>
    Public Sub RowMoveClearDelete()
        P.Run(Sub()
                  Dim book As frmBook = NewXYBook()
                  Dim sv As SheetView = book.vspBook.ActiveSheet
                  ' Reads the labels of the first four rows. Row 4 has no label of its own, so it
                  ' shows its automatic text "4".
                  Dim labels As Func(Of String()) = Function() Enumerable.Range(0, 4).Select(Function(r) sv.Rows(r).Label).ToArray()
                  sv.Rows(0).Label = "a" : sv.Rows(1).Label = "b" : sv.Rows(2).Label = "c"
                  ' Row 1 moved to the end: x reads 2, 3, 1.
                  RowCommand(book, "mnuDataRowMove", "1")
                  Assert.Equal(New Object() {2.0, 3.0, 1.0}, ColumnValues(sv, 0))
                  ' Row labels go with the moved rows; none lands on the row below them.
                  Assert.Equal({"b", "c", "a", "4"}, labels())
                  ' Row 3 moved to row 1, then row 3 copied to row 1, inserted above it.
                  RowCommand(book, "mnuDataRowMove", "3", toRow:="1")
                  ' Row 3 (value 1) moved back to row 1 restores 1, 2, 3 and the labels a, b, c.
                  Assert.Equal(New Object() {1.0, 2.0, 3.0}, ColumnValues(sv, 0))
                  Assert.Equal({"a", "b", "c", "4"}, labels())
                  RowCommand(book, "mnuDataRowCopy", "3", toRow:="1")
                  ' Row 3 (x = 3, y = 6) copied with insertion at row 1: the rows below move down,
                  ' giving 3, 1, 2, 3.
                  Assert.Equal(New Object() {3.0, 1.0, 2.0, 3.0}, ColumnValues(sv, 0))
                  Assert.Equal(New Object() {6.0, 4.0, 5.0, 6.0}, ColumnValues(sv, 1))
                  RowCommand(book, "mnuDataRowClear", "1")
                  ' Clearing row 1 empties its cells without removing the row, so the column
                  ' starts with Nothing.
                  Assert.Equal(New Object() {Nothing, 1.0, 2.0, 3.0}, ColumnValues(sv, 0))
                  Assert.Equal(New Object() {Nothing, 4.0, 5.0, 6.0}, ColumnValues(sv, 1))
                  RowCommand(book, "mnuDataRowDelete", "2")
                  ' Deleting row 2 (value 1) removes the row, so 2 and 3 move up under the blank
                  ' row 1.
                  Assert.Equal(New Object() {Nothing, 2.0, 3.0}, ColumnValues(sv, 0))
              End Sub)
    End Sub

    <Fact>
    Public Sub RowTransposeToNewBook()
        P.Run(Sub()
                  Dim book As frmBook = NewXYBook()
                  ' Rows 2 and 3 go to a new book. Each row becomes a column there.
                  RowCommand(book, "mnuDataRowTranspose", "2:3", True)
                  Dim target As frmBook = DirectCast(VST.fMainForm.ActiveMdiChild, frmBook)
                  Assert.NotSame(book, target)
                  Dim sv As SheetView = target.vspBook.ActiveSheet
                  ' Row 2 (2, 5) becomes column A and row 3 (3, 6) becomes column B.
                  Assert.Equal(New Object() {2.0, 5.0}, ColumnValues(sv, 0))
                  Assert.Equal(New Object() {3.0, 6.0}, ColumnValues(sv, 1))
                  ' Into the source sheet itself: row 2 is read as it was, not with row 1's copy.
                  RowCommand(book, "mnuDataRowTranspose", "1:2")
                  Dim src As SheetView = book.vspBook.ActiveSheet
                  ' Transposed into its own sheet, each new column is labelled with its source
                  ' row's number, "1" and "2", after x and y.
                  Assert.Equal({"1", "2"}, {src.Columns(2).Label, src.Columns(3).Label})
                  ' The sheet still has three data rows, so each two-value column is padded with
                  ' Nothing at row 3.
                  Assert.Equal(New Object() {1.0, 4.0, Nothing}, ColumnValues(src, 2))
                  Assert.Equal(New Object() {2.0, 5.0, Nothing}, ColumnValues(src, 3))
              End Sub)
    End Sub

    <Fact>
    Public Sub SheetMoveToEndAndCopyToNewBook()
        P.Run(Sub()
                  ' A three-sheet book. A value is put in the first sheet so that sheet can be
                  ' traced later.
                  Dim book As frmBook = VST.fMainForm.NewDataBook(True, 3)
                  Dim first As SheetView = book.vspBook.Sheets(0)
                  first.SetValue(0, 0, 7.0)
                  ' The move command works on the active sheet, so the first sheet is made active.
                  book.vspBook.ActiveSheet = first
                  ProgramFixture.Answer(Of frmSheetMove)(Sub(f)
                                                             ' The last item of the position list moves the sheet
                                                             ' to the end. The count stays 3, and index 2 holds
                                                             ' the very same SheetView object.
                                                             f.lstSheet.SelectedIndex = f.lstSheet.Items.Count - 1
                                                             f.cmdOK.PerformClick()
                                                         End Sub)
                  Click(book, "mnuDataSheetMove")
                  Assert.Equal(3, book.vspBook.Sheets.Count)
                  Assert.Same(first, book.vspBook.Sheets(2))
                  ProgramFixture.Answer(Of frmSheetMove)(Sub(f)
                                                             ' Copy to the last book entry: a new book with one
                                                             ' sheet holding the 7. The source book keeps all
                                                             ' three sheets.
                                                             f.cboBook.SelectedIndex = f.cboBook.Items.Count - 1
                                                             f.chkCopy.Checked = True
                                                             f.cmdOK.PerformClick()
                                                         End Sub)
                  Click(book, "mnuDataSheetMove")
                  Dim target As frmBook = DirectCast(VST.fMainForm.ActiveMdiChild, frmBook)
                  Assert.NotSame(book, target)
                  Assert.Equal(1, target.vspBook.Sheets.Count)
                  Assert.Equal(7.0, CDbl(target.vspBook.Sheets(0).GetValue(0, 0)))
                  Assert.Equal(3, book.vspBook.Sheets.Count)
              End Sub)
    End Sub

    <Fact>
    Public Sub SheetMergeByRowsAndByColumns()
        ' A file name in the temp folder with a random eight-character part, so concurrent or
        ' repeated runs do not share a file. It is deleted after the run.
        Dim file As String = IO.Path.Combine(IO.Path.GetTempPath, "merge" & Guid.NewGuid.ToString("N").Substring(0, 8) & ".vst")
        P.Run(Sub()
                  Dim book As frmBook = VST.fMainForm.NewDataBook(True, 2)
                  Dim s1 As SheetView = book.vspBook.Sheets(0), s2 As SheetView = book.vspBook.Sheets(1)
                  ' Sheet 1 has columns a, b over two rows. Sheet 2 has b, c over one row, so b is
                  ' the only shared label.
                  s1.Columns(0).Label = "a" : s1.Columns(1).Label = "b"
                  s1.SetValue(0, 0, 1.0) : s1.SetValue(0, 1, 2.0) : s1.SetValue(1, 0, 3.0) : s1.SetValue(1, 1, 4.0)
                  s2.Columns(0).Label = "b" : s2.Columns(1).Label = "c"
                  s2.SetValue(0, 0, 5.0) : s2.SetValue(0, 1, 6.0)
                  book.vspBook.ActiveSheet = s1
                  ProgramFixture.Answer(Of frmSheetMerge)(Sub(f)
                                                              f.cboSheet2.SelectedIndex = 1
                                                              ' Merge by rows. Sheet 2's row is appended under
                                                              ' sheet 1's rows, matched by label.
                                                              f.exbMerge.SelectedGroup = f.exbMerge.Groups("grpMergeByRow")
                                                              f.cmdOK.PerformClick()
                                                          End Sub)
                  Click(book, "mnuDataSheetMerge")
                  Dim m As SheetView = book.vspBook.ActiveSheet
                  ' The merge adds a third sheet, which becomes the active one.
                  Assert.Equal(3, book.vspBook.Sheets.Count)
                  Assert.Equal({"a", "b", "c"}, {m.Columns(0).Label, m.Columns(1).Label, m.Columns(2).Label})
                  ' The union of labels gives a, b, c. Row 3 comes from sheet 2, which has no a,
                  ' so A3 is blank. Sheet 1 has no c, so C1 and C2 are blank.
                  Assert.Equal(New Object() {1.0, 3.0, Nothing}, ColumnValues(m, 0))
                  Assert.Equal(New Object() {2.0, 4.0, 5.0}, ColumnValues(m, 1))
                  Assert.Equal(New Object() {Nothing, Nothing, 6.0}, ColumnValues(m, 2))
                  book.vspBook.ActiveSheet = s1
                  ProgramFixture.Answer(Of frmSheetMerge)(Sub(f)
                                                              f.cboSheet2.SelectedIndex = 1
                                                              ' Merge by columns. Each sheet's columns are placed
                                                              ' side by side and labelled with a suffix for their
                                                              ' sheet: .1 or .2.
                                                              f.exbMerge.SelectedGroup = f.exbMerge.Groups("grpMergeByColumns")
                                                              f.cmdOK.PerformClick()
                                                          End Sub)
                  Click(book, "mnuDataSheetMerge")
                  m = book.vspBook.ActiveSheet
                  Assert.Equal({"a.1", "b.1", "b.2", "c.2"}, Enumerable.Range(0, 4).Select(Function(c) m.Columns(c).Label).ToArray())
                  Assert.Equal(New Object() {1.0, 2.0, 5.0, 6.0}, Enumerable.Range(0, 4).Select(Function(c) m.GetValue(0, c)).ToArray())
                  ' Sheet 2 has one row only, so its two columns are blank in row 2.
                  Assert.Equal(New Object() {3.0, 4.0, Nothing, Nothing}, Enumerable.Range(0, 4).Select(Function(c) m.GetValue(1, c)).ToArray())
                  ' The merged sheets are in the session tree and the book saves.
                  Assert.NotNull(STAT.GetSheetViewNodeFrom(book, m))
                  ' The Save As dialog is answered with the temp file name, so the save writes
                  ' there.
                  DataBookTests.AnswerFile(file)
                  Click(book, "mnuFileSaveAs")
                  Assert.True(IO.File.Exists(file))
                  book.Close()
              End Sub)
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub SheetSplitByGroupColumn()
        P.Run(Sub()
                  Dim book As frmBook = NewBook({1.0, "a"}, {2.0, "b"}, {3.0, "a"})
                  Dim sv As SheetView = book.vspBook.ActiveSheet
                  sv.Columns(0).Label = "v" : sv.Columns(1).Label = "g"
                  ' The answer picks no column, and the split follows g, the column of the active
                  ' cell B1.
                  sv.SetActiveCell(0, 1)
                  ProgramFixture.Answer(Of frmSheetSplit)(Sub(f)
                                                              ' The last item of the sheet position list places
                                                              ' the new sheets after the source sheet.
                                                              f.cboToSheet.SelectedIndex = f.cboToSheet.Items.Count - 1
                                                              f.cmdOK.PerformClick()
                                                          End Sub)
                  Click(book, "mnuDataSheetSplit")
                  ' After the source sheet, in the order of the groups, each with its session node.
                  Assert.Equal({sv.SheetName, sv.SheetName & ".a", sv.SheetName & ".b"}, book.vspBook.Sheets.Cast(Of SheetView).Select(Function(s) s.SheetName).ToArray())
                  ' One session node for each of the book's three sheets.
                  Assert.Equal(3, STAT.GetBookNodeFrom(book).Nodes.Count)
                  Dim sa As SheetView = book.vspBook.Sheets.Cast(Of SheetView).Single(Function(s) s.SheetName = sv.SheetName & ".a")
                  Dim sb As SheetView = book.vspBook.Sheets.Cast(Of SheetView).Single(Function(s) s.SheetName = sv.SheetName & ".b")
                  Assert.Equal(New Object() {1.0, 3.0}, ColumnValues(sa, 0))
                  Assert.Equal(New Object() {"a", "a"}, ColumnValues(sa, 1))
                  Assert.Equal(New Object() {2.0}, ColumnValues(sb, 0))
                  ' Each split sheet keeps the source's columns and labels.
                  Assert.Equal("g", sb.Columns(1).Label)
                  ' A row with a blank group cell goes to no sheet, and the others split as before.
                  sv.SetValue(3, 0, 4.0)
                  sv.SetValue(4, 0, 5.0) : sv.SetValue(4, 1, "b")
                  book.vspBook.ActiveSheet = sv
                  ' The dialog is accepted with its defaults this time.
                  ProgramFixture.Answer(Of frmSheetSplit)(Sub(f) f.cmdOK.PerformClick())
                  Click(book, "mnuDataSheetSplit")
                  ' Single shows that only one sheet is named ".b" after the second split. That
                  ' sheet now holds both b rows: 2 and 5.
                  sb = book.vspBook.Sheets.Cast(Of SheetView).Single(Function(s) s.SheetName = sv.SheetName & ".b")
                  Assert.Equal(New Object() {2.0, 5.0}, ColumnValues(sb, 0))
              End Sub)
    End Sub

    ''' <summary>
    ''' An event the window system raises on a control (OnDoubleClick: the mouse; OnLeave: the Tab
    ''' key; OnActivated: the window becoming active, which a bare X server without a window
    ''' manager never reports).
    ''' </summary>
    Private Shared Sub Raise(ByVal c As Control, ByVal onEvent As String)
        ' Calls the control's protected On… method by reflection, as the window system would. An
        ' inherited protected method is found. A name with no such instance method makes GetMethod
        ' return Nothing, so the Invoke fails.
        c.GetType.GetMethod(onEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub SheetSubsetRowsWhereFormulaFromEditor()
        P.Run(Sub()
                  Dim book As frmBook = NewXYBook()
                  Dim sheets As Integer = book.vspBook.Sheets.Count
                  ProgramFixture.Answer(Of frmSheetSubset)(Sub(f)
                                                               ' The formula editor opens from inside the subset
                                                               ' dialog, so its answer is set inside the subset
                                                               ' answer, before the button that opens it.
                                                               ProgramFixture.Answer(Of frmFormula)(Sub(fe)
                                                                                                        Pick(fe.lstVariable, "y")
                                                                                                        ' The formula box is emptied so the editor's inserts
                                                                                                        ' start from nothing.
                                                                                                        fe.txtFormula.Text = ""
                                                                                                        ' A double-click on the picked variable inserts y.
                                                                                                        ' The operator button and the typed 4 follow it.
                                                                                                        Raise(fe.lstVariable, "OnDoubleClick")
                                                                                                        fe.cmdOperatorGreatThan.PerformClick()
                                                                                                        fe.txtFormula.SelectedText = "4"
                                                                                                        fe.cmdOK.PerformClick()
                                                                                                    End Sub)
                                                               f.cmdFormulaEditor.PerformClick()
                                                               ' The editor returns "y > 4" with spaces around the
                                                               ' operator. Returning a formula also selects the
                                                               ' "rows with" option.
                                                               Assert.Equal("y > 4", f.txtSubset.Text)
                                                               Assert.True(f.rdbSubsetRowsWith.Checked)
                                                               f.cmdOK.PerformClick()
                                                           End Sub)
                  Click(book, "mnuDataSheetSubset")
                  ' The subset goes into one new sheet, which becomes the active one.
                  Assert.Equal(sheets + 1, book.vspBook.Sheets.Count)
                  Dim sv As SheetView = book.vspBook.ActiveSheet
                  Assert.NotNull(STAT.GetSheetViewNodeFrom(book, sv))
                  Assert.Equal({"x", "y"}, {sv.Columns(0).Label, sv.Columns(1).Label})
                  ' Only rows with y above 4 remain: (2, 5) and (3, 6).
                  Assert.Equal(New Object() {2.0, 3.0}, ColumnValues(sv, 0))
                  Assert.Equal(New Object() {5.0, 6.0}, ColumnValues(sv, 1))
                  ' No columns beyond x and y are added.
                  Assert.Equal(2, sv.ColumnCount)
              End Sub)
    End Sub

    <Fact>
    Public Sub SheetTransposeSwapsRowsAndColumns()
        P.Run(Sub()
                  Dim book As frmBook = NewXYBook()
                  For r As Integer = 0 To 2
                      ' The rows are labelled r0, r1 and r2, so the test can see where row labels
                      ' end up.
                      book.vspBook.ActiveSheet.Rows(r).Label = "r" & r
                  Next
                  ProgramFixture.Answer(Of frmSheetTranspose)(Sub(f) f.cmdOK.PerformClick())
                  Click(book, "mnuDataSheetTranspose")
                  Dim sv As SheetView = book.vspBook.ActiveSheet
                  ' The 3-by-2 sheet becomes 2 by 3.
                  Assert.Equal({2, 3}, {sv.RowCount, sv.ColumnCount})
                  Assert.Equal({"x", "y"}, {sv.Rows(0).Label, sv.Rows(1).Label})
                  ' Each row label heads its own column.
                  Assert.Equal({"r0", "r1", "r2"}, {sv.Columns(0).Label, sv.Columns(1).Label, sv.Columns(2).Label})
                  ' Column A is the first source row (1, 4), and column C the third (3, 6).
                  Assert.Equal(New Object() {1.0, 4.0}, ColumnValues(sv, 0))
                  Assert.Equal(New Object() {3.0, 6.0}, ColumnValues(sv, 2))
              End Sub)
    End Sub

    ''' <summary>Sheets > Transpose into another book's "Data destination end": the new sheet comes
    ''' last, and the session tree lists it under that book.</summary>
    <Fact>
    Public Sub SheetTransposeToEndOfOtherBookIsLastWithItsNode()
        P.Run(Sub()
                  Dim other As frmBook = VST.fMainForm.NewDataBook(True, 2)
                  Dim book As frmBook = NewXYBook()
                  ProgramFixture.Answer(Of frmSheetTranspose)(Sub(f)
                                                                  ' Selects the destination entry whose Data is the
                                                                  ' other book itself, found by reference rather than
                                                                  ' by name.
                                                                  f.cboToDataBook.SelectedIndex = f.cboToDataBook.Items.IndexOf(f.cboToDataBook.Items.Cast(Of XData).Single(Function(x) x.Data Is other))
                                                                  ' The last item of the sheet list is the end
                                                                  ' position.
                                                                  f.cboToSheet.SelectedIndex = f.cboToSheet.Items.Count - 1
                                                                  f.cmdOK.PerformClick()
                                                              End Sub)
                  Click(book, "mnuDataSheetTranspose")
                  Dim names As String() = other.vspBook.Sheets.Cast(Of SheetView).Select(Function(s) s.SheetName).ToArray()
                  ' The other book had two sheets, and the transposed sheet makes three.
                  Assert.Equal(3, names.Length)
                  Assert.Equal({"x", "y"}, {other.vspBook.Sheets(2).Rows(0).Label, other.vspBook.Sheets(2).Rows(1).Label})
                  ' The tree lists the book's sheets in the same order as the book, so the new
                  ' node comes last.
                  Assert.Equal(names, STAT.GetBookNodeFrom(other).Nodes.Cast(Of UltraTreeNode).Select(Function(n) n.Text).ToArray())
              End Sub)
    End Sub

    <Fact>
    Public Sub RankOfColumnToNewColumn()
        P.Run(Sub()
                  ' Values 30, 10, 20, 10. The ranks follow in the same row order.
                  Dim book As frmBook = NewBook({30.0}, {10.0}, {20.0}, {10.0})
                  ' With the defaults, the ranks go to a new column after the data.
                  ProgramFixture.Answer(Of frmSheetRank)(Sub(f) f.cmdOK.PerformClick())
                  Click(book, "mnuDataRank")
                  Dim sv As SheetView = book.vspBook.ActiveSheet
                  ' The two 10s share rank 1, 20 gets 3 and 30 gets 4. The tie takes the lowest
                  ' rank, and the next rank skips past it.
                  Assert.Equal(New Object() {4.0, 1.0, 3.0, 1.0}, ColumnValues(sv, 1))
                  ' The source column itself as destination: the new column goes before it and gets its ranks.
                  ProgramFixture.Answer(Of frmSheetRank)(Sub(f)
                                                             ' Index 0 of the destination list is the source
                                                             ' column A, so the new rank column is inserted
                                                             ' before it.
                                                             f.cboToColumn.SelectedIndex = 0
                                                             f.cmdOK.PerformClick()
                                                         End Sub)
                  Click(book, "mnuDataRank")
                  ' The ranks are now in A and the source values have moved to B.
                  Assert.Equal(New Object() {4.0, 1.0, 3.0, 1.0}, ColumnValues(sv, 0))
                  Assert.Equal(New Object() {30.0, 10.0, 20.0, 10.0}, ColumnValues(sv, 1))
              End Sub)
    End Sub

    <Fact>
    Public Sub FormulaToNewNamedColumn()
        P.Run(Sub()
                  Dim book As frmBook = NewXYBook()
                  ProgramFixture.Answer(Of frmFormula)(Sub(f)
                                                           ' With no list item selected and new text typed, the
                                                           ' result goes to a new column named z.
                                                           f.cboTargetColumn.SelectedIndex = -1
                                                           f.cboTargetColumn.Text = "z"
                                                           f.txtFormula.Text = "x * 2 + y"
                                                           f.cmdOK.PerformClick()
                                                       End Sub)
                  Click(book, "mnuDataFormula")
                  Dim sv As SheetView = book.vspBook.ActiveSheet
                  Assert.Equal("z", sv.Columns(2).Label)
                  ' x * 2 + y row by row: 1·2+4 = 6, 2·2+5 = 9, 3·2+6 = 12.
                  Assert.Equal(New Object() {6.0, 9.0, 12.0}, ColumnValues(sv, 2))
                  ' Unlabelled columns, the formula made with the editor: A, "*", B.
                  Dim plain As frmBook = NewBook({2.0, 3.0}, {4.0, 5.0})
                  ProgramFixture.Answer(Of frmFormula)(Sub(f)
                                                           ' The formula box is emptied so the editor's inserts
                                                           ' build the whole formula.
                                                           f.txtFormula.Text = ""
                                                           Pick(f.lstVariable, "A")
                                                           Raise(f.lstVariable, "OnDoubleClick")
                                                           f.cmdOperatorMultiply.PerformClick()
                                                           Pick(f.lstVariable, "B")
                                                           Raise(f.lstVariable, "OnDoubleClick")
                                                           f.cmdOK.PerformClick()
                                                       End Sub)
                  Click(plain, "mnuDataFormula")
                  ' A * B row by row: 2·3 = 6 and 4·5 = 20, in the new column C.
                  Assert.Equal(New Object() {6.0, 20.0}, ColumnValues(plain.vspBook.ActiveSheet, 2))
              End Sub)
    End Sub

    ''' <summary>
    ''' Dialogs as they open read in order, their controls inside their frames: the two-sample t test
    ''' by factor and Kolmogorov-Smirnov two samples have sample 1 first, each box beside its caption;
    ''' Data Book Properties' split box captions each head their options; Rank's Column caption stands
    ''' beside the column box; Zoom lists 25% to 200% downwards; the Formula dialog's operator buttons
    ''' are of one size.
    ''' </summary>
    <Fact>
    Public Sub DialogLayoutsReadInOrder()
        ' Layout problems are collected rather than asserted one by one, so a single run reports
        ' them all.
        Dim faults As New List(Of String)
        ' A caption is beside its box when its right edge does not pass the box's left edge, and
        ' its top is within one box height of the box's top.
        Dim beside = Sub(caption As Control, box As Control)
                         If caption.Right > box.Left OrElse Math.Abs(caption.Top - box.Top) >= box.Height Then faults.Add(caption.Text & " not beside " & box.Name)
                     End Sub
        ' Checks only the frame's direct children: each one's bounds must lie within the frame's
        ' client rectangle.
        Dim inside = Sub(frame As Control)
                         For Each c As Control In frame.Controls
                             If Not frame.ClientRectangle.Contains(c.Bounds) Then faults.Add(c.Name & " outside " & frame.Name)
                         Next
                     End Sub
        ' The factor box's sample captions and boxes: captions, then whether sample 1 stands above sample 2.
        Dim sampleBoxes = Function(l1 As Label, c1 As ComboBox, l2 As Label, c2 As ComboBox, frame As Control) As String()
                              beside(l1, c1)
                              beside(l2, c2)
                              inside(frame)
                              Return {l1.Text, l2.Text, CStr(c1.Top < c2.Top)}
                          End Function
        ' These values are filled inside the P.Run steps and asserted after it, outside the
        ' dialogs.
        Dim samples As String() = Nothing, ksSamples As String() = Nothing, zooms As String() = Nothing, sizes As Integer
        P.Run(Sub()
                  Dim book As frmBook = NewBook({2.0, 1.0}, {4.0, 2.0})
                  ProgramFixture.Answer(Of frmParamTTestTwo)(Sub(f)
                                                                 samples = sampleBoxes(f.lblSample1, f.cboSample1, f.lblSample2, f.cboSample2, f.grpFactor)
                                                                 ' The dialog is closed without OK, so the command
                                                                 ' runs nothing and Click finds no message.
                                                                 f.Close()
                                                             End Sub)
                  Click(book, "mnuStatTTestTwo")
                  ProgramFixture.Answer(Of frmNonParamKSInd)(Sub(f)
                                                                 ksSamples = sampleBoxes(f.lblSample1, f.cboSample1, f.lblSample2, f.cboSample2, f.grpFactor)
                                                                 f.Close()
                                                             End Sub)
                  Click(book, "mnuStatNonParamKSInd")
                  ProgramFixture.Answer(Of frmBookProperty)(Sub(f)
                                                                For Each g As GroupBox In {f.grpRowSplitBox, f.grpColumnSplitBox}
                                                                    For Each l As Label In g.Controls.OfType(Of Label)
                                                                        ' Each label must have a Panel directly under it:
                                                                        ' same Left, top no more than 8 px below the label,
                                                                        ' and bottom within the group box.
                                                                        If Not g.Controls.OfType(Of Panel).Any(Function(o) o.Left = l.Left AndAlso o.Top >= l.Bottom AndAlso o.Top - l.Bottom < 8 AndAlso o.Bottom <= g.Height) Then faults.Add(l.Text & " heads no options")
                                                                    Next
                                                                Next
                                                                f.Close()
                                                            End Sub)
                  Click(book, "mnuFormatDocument")
                  ProgramFixture.Answer(Of frmSheetRank)(Sub(f)
                                                             beside(f.lblColumn, f.cboFromColumn)
                                                             inside(f.grpSource)
                                                             ' inside(f) checks the form's own direct children
                                                             ' against its client area.
                                                             inside(f)
                                                             f.Close()
                                                         End Sub)
                  Click(book, "mnuDataRank")
                  ProgramFixture.Answer(Of frmZoom)(Sub(f)
                                                        ' Only radio buttons ending in "%" are taken, sorted
                                                        ' by their Top, so the list reads them top to
                                                        ' bottom.
                                                        zooms = f.grpZoom.Controls.OfType(Of RadioButton).Where(Function(o) o.Text.EndsWith("%")).OrderBy(Function(o) o.Top).Select(Function(o) o.Text).ToArray
                                                        inside(f.grpZoom)
                                                        inside(f)
                                                        f.Close()
                                                    End Sub)
                  Click(book, "mnuViewZoom")
                  ProgramFixture.Answer(Of frmFormula)(Sub(f)
                                                           ' Counts the distinct sizes among the operator
                                                           ' buttons. One size gives 1.
                                                           sizes = f.Controls.OfType(Of Button).Where(Function(b) b.Name.StartsWith("cmdOperator")).Select(Function(b) b.Size).Distinct.Count
                                                           inside(f)
                                                           f.Close()
                                                       End Sub)
                  Click(book, "mnuDataFormula")
              End Sub)
        ' Both sample dialogs must show Sample 1, then Sample 2, with sample 1 above.
        Assert.Equal({"Sample 1", "Sample 2", "True"}, samples)
        Assert.Equal(samples, ksSamples)
        Assert.Equal({"25%", "50%", "75%", "100%", "125%", "150%", "200%"}, zooms)
        Assert.Equal(1, sizes)
        ' Any collected problems become the failure message, one per line.
        Assert.True(faults.Count = 0, String.Join(Environment.NewLine, faults))
    End Sub

    ''' <summary>Closes the message box the next step shows (as its OK would).</summary>
    Private Shared Sub CloseMessageBox()
        ' The timer polls every 50 ms. It is started before the step that shows the message box,
        ' because that box blocks the step until it closes.
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms
                                     ' A form counts as the message box when it is visible and its
                                     ' type name contains "MessageBox".
                                     If f.Visible AndAlso f.GetType.Name.Contains("MessageBox") Then
                                         ' The timer is disposed before closing, so it stops after
                                         ' the first box it finds.
                                         tmr.Dispose()
                                         f.Close()
                                         ' Closing the form changes OpenForms, so the loop ends
                                         ' here instead of going on over the changed collection.
                                         Exit For
                                     End If
                                 Next
                             End Sub
        tmr.Start()
    End Sub

    <Fact>
    Public Sub PasteCopiedBlockAsNewSheet()
        P.Run(Sub()
                  Dim book As frmBook = NewXYBook()
                  Dim sv As SheetView = book.vspBook.ActiveSheet
                  sv.ClearSelection()
                  ' Rows 2 and 3 of columns A and B: the block 2, 5 / 3, 6.
                  sv.AddSelection(1, 0, 2, 2)
                  Click(book, "mnuEditCopy")
                  ProgramFixture.Answer(Of frmSheetPaste)(Sub(f)
                                                              ' The first name given is the sheet's own name. The
                                                              ' message box about it is closed, and the dialog
                                                              ' stays open for another try.
                                                              f.txtSheetName.Text = sv.SheetName
                                                              CloseMessageBox()
                                                              f.cmdOK.PerformClick()
                                                              Assert.True(f.Visible)
                                                              f.txtSheetName.Text = "pasted"
                                                              ' The second try uses a new name and values only.
                                                              ' The sheet made is named "pasted" and holds the
                                                              ' copied block.
                                                              f.rdbPasteValues.Checked = True
                                                              f.cmdOK.PerformClick()
                                                          End Sub)
                  Click(book, "mnuEditPasteSheet")
                  Dim pasted As SheetView = book.vspBook.ActiveSheet
                  Assert.Equal("pasted", pasted.SheetName)
                  Assert.Equal(New Object() {2.0, 3.0}, ColumnValues(pasted, 0))
                  Assert.Equal(New Object() {5.0, 6.0}, ColumnValues(pasted, 1))
              End Sub)
    End Sub

    <Fact>
    Public Sub PasteSpecialTakesFirstLineAsLabels()
        P.Run(Sub()
                  ' An empty book. B1 is made active, so the paste starts in column B and A stays
                  ' empty.
                  Dim book As frmBook = NewBook()
                  Dim sv As SheetView = book.vspBook.ActiveSheet
                  sv.SetActiveCell(0, 1)
                  ' Tab-separated text with CRLF line ends: a header line h, w and two data lines.
                  ' The True argument keeps the data on the clipboard after this program exits.
                  Clipboard.SetDataObject("h" & vbTab & "w" & vbCrLf & "1.5" & vbTab & "60" & vbCrLf & "1.8" & vbTab & "75", True)
                  ProgramFixture.Answer(Of frmPasteSpecial)(Sub(f)
                                                                f.chkIncludeHeader.Checked = True
                                                                f.rdbPasteValues.Checked = True
                                                                f.cmdOK.PerformClick()
                                                            End Sub)
                  Click(book, "mnuEditPasteSpecial")
                  ' The header line becomes the labels of B and C instead of a row of data.
                  Assert.Equal({"h", "w"}, {sv.Columns(1).Label, sv.Columns(2).Label})
                  ' The text "1.5" arrives as the number 1.5, not as text.
                  Assert.Equal(New Object() {1.5, 1.8}, ColumnValues(sv, 1))
                  Assert.Equal(New Object() {60.0, 75.0}, ColumnValues(sv, 2))
                  Assert.Null(sv.GetValue(0, 0))
              End Sub)
    End Sub


    <Fact>
    Public Sub OutsideTextPastesAfterTheProgramsOwnCopies()
        ' A report copies its text, the Messages pane its text and the book A1; another program (xclip) then puts 7 TAB 8 on
        ' the clipboard; Edit > Paste at D1 pastes it. Then a copy in the formula bar (a text box of Mono's), another outside
        ' copy and Ctrl+V at D11, which Mono cannot read: the program goes on (its error dialog answered Continue), and A1
        ' copied by Ctrl+V pastes at D11.
        Dim book As frmBook = Nothing, a1, d11, bar As Drawing.Point, answered As New Threading.ManualResetEvent(False)
        P.Run(Sub()
                  Dim report As frmReport = VST.fMainForm.NewReport(True)
                  report.rtfReport.Text = "Mean"
                  report.rtfReport.SelectAll()
                  ' The report's Copy is run through its own toolbar handler, with the report text
                  ' selected.
                  report.tlbChildManager_ToolClick(report.tlbChildManager, New ToolClickEventArgs(report.tlbChildManager.Tools("mnuEditCopy"), Nothing))
                  ' The report is marked unchanged so it closes without asking to save.
                  report.ChangeMade = False
                  report.Close()
                  VST.fMainForm.rtfMessages.Text = "Messages"
                  VST.fMainForm.rtfMessages.SelectAll()
                  ' The main window's toolbar handler is private, so it is reached by reflection,
                  ' with the pane's Copy tool as the clicked item.
                  GetType(frmMain).GetMethod("tlbManager_ToolClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(VST.fMainForm, New Object() {VST.fMainForm.tlbManager, New ToolClickEventArgs(VST.fMainForm.tlbManager.Tools("mnuEditPaneCopy"), Nothing)})
                  ' Edit > Messages Pane > Delete of the whole text leaves the pane empty, no error in it.
                  GetType(frmMain).GetMethod("tlbManager_ToolClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(VST.fMainForm, New Object() {VST.fMainForm.tlbManager, New ToolClickEventArgs(VST.fMainForm.tlbManager.Tools("mnuEditPaneDelete"), Nothing)})
                  Assert.Equal("", VST.fMainForm.rtfMessages.Text)
                  book = NewXYBook()
                  ' A1 of the new book is active, so this copies the value 1.
                  Click(book, "mnuEditCopy")
              End Sub)
        ' xclip with -quiet stays running to serve the clipboard text it reads from standard
        ' input. Closing the input ends that text, and the sleep gives xclip time to take the
        ' clipboard.
        Dim xclip As Process = Process.Start(New ProcessStartInfo("xclip", "-quiet -selection clipboard") With {.UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardError = True})
        xclip.StandardInput.Write("7" & vbTab & "8")
        xclip.StandardInput.Close()
        Threading.Thread.Sleep(500)
        Try
            P.Run(Sub()
                      book.vspBook.ActiveSheet.SetActiveCell(0, 3)
                      ' Paste at D1, the active cell set just above.
                      Click(book, "mnuEditPaste")
                  End Sub)
        Finally
            ' xclip keeps running while it holds the clipboard, so it is stopped here even if the
            ' paste step throws.
            xclip.Kill()
        End Try
        P.Run(Sub()
                  ' The outside text 7 TAB 8 fills D1 and E1.
                  Assert.Equal({"7", "8"}, {book.vspBook.ActiveSheet.GetText(0, 3), book.vspBook.ActiveSheet.GetText(0, 4)})
                  ' Screen points are computed inside P.Run, where the grid can be read, and used
                  ' later by xdotool outside it.
                  a1 = CellOnScreen(book, 0, 0) : d11 = CellOnScreen(book, 10, 3)
                  Dim strips As Func(Of Control, IEnumerable(Of ToolStrip)) = Nothing
                  ' strips is declared before it is assigned so the lambda can call itself. It
                  ' collects the ToolStrips of a control and of every control nested in it.
                  strips = Function(c) c.Controls.OfType(Of ToolStrip)().Concat(c.Controls.Cast(Of Control)().SelectMany(Function(x) strips(x)))
                  ' The formula bar's box is the ToolStripTextBox whose tooltip is "Formula".
                  Dim box = strips(VST.fMainForm).SelectMany(Function(t) t.Items.OfType(Of ToolStripTextBox)()).First(Function(i) i.ToolTipText = "Formula")
                  ' A point 10 px into the box, halfway down, for the xdotool click.
                  bar = box.TextBox.PointToScreen(New Drawing.Point(10, box.Height \ 2))
                  ' Set in case the paste raises the program's error dialog. Continue keeps the
                  ' program running, and answered records that it happened.
                  ProgramFixture.Answer(Of frmException)(Sub(f)
                                                             f.cmdContinue.PerformClick()
                                                             answered.Set()
                                                         End Sub)
              End Sub)
        ' A1 is clicked first, so the formula bar shows its text. The bar is then clicked, and its
        ' text is selected and copied.
        ProgramFixture.Xdotool(String.Format("mousemove {0} {1} click 1 sleep 0.3 mousemove {2} {3} click 1 sleep 0.3 key ctrl+a ctrl+c", a1.X, a1.Y, bar.X, bar.Y))
        ' A second outside copy replaces the clipboard before the Ctrl+V below.
        xclip = Process.Start(New ProcessStartInfo("xclip", "-quiet -selection clipboard") With {.UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardError = True})
        xclip.StandardInput.Write("out1" & vbTab & "out2" & vbCrLf)
        xclip.StandardInput.Close()
        Threading.Thread.Sleep(500)
        Try
            ProgramFixture.Xdotool(String.Format("mousemove {0} {1} click 1 sleep 0.3 key ctrl+v", d11.X, d11.Y))
        Finally
            xclip.Kill()
        End Try
        ' The program still runs once its error dialog, if shown, is answered; with no window manager, the keyboard goes back to
        ' its main window only when it is activated.
        answered.WaitOne(5000)
        ' The activation runs through P.Run on another task. If it does not finish within 10 s,
        ' the program is taken to have stopped at Ctrl+V.
        Assert.True(Task.Run(Sub() P.Run(Sub() VST.fMainForm.Activate())).Wait(10000), "The program ended at Ctrl+V.")
        ' A1 copied with Ctrl+C and pasted at D11 with Ctrl+V, both by keystrokes in the grid.
        ProgramFixture.Xdotool(String.Format("mousemove {0} {1} click 1 sleep 0.3 key ctrl+c sleep 0.3 mousemove {2} {3} click 1 sleep 0.3 key ctrl+v", a1.X, a1.Y, d11.X, d11.Y))
        P.Run(Sub()
                  ' D11 now shows A1's 1.
                  Assert.Equal("1", book.vspBook.ActiveSheet.GetText(10, 3))
                  ' Marked unchanged so the close does not stop at a save prompt.
                  book.SetChange(False)
                  book.Close()
              End Sub)
    End Sub

    <Fact>
    Public Sub RecodeNumbersIntoEqualRangeBins()
        P.Run(Sub()
                  Dim book As frmBook = NewBook({0.0}, {2.0}, {4.0}, {6.0}, {8.0}, {10.0})
                  Dim sv As SheetView = book.vspBook.ActiveSheet
                  sv.Columns(0).Label = "x"
                  ' A number cell type marks x as numeric, which the numeric-to-categories recode
                  ' works on.
                  sv.Columns(0).CellType = New CellType.NumberCellType
                  ProgramFixture.Answer(Of frmRecode)(Sub(f)
                                                          ' The dialog's OnActivated is raised by hand, since
                                                          ' the window system here does not report activation.
                                                          Raise(f, "OnActivated")
                                                          f.lstVariable.SetItemChecked(0, True)
                                                          f.lstVariable.SelectedIndex = 0
                                                          f.exbRecode.SelectedGroup = f.exbRecode.Groups("Num2Cat")
                                                          f.tabNum2Cat.SelectedTab = f.tbpNum2CatBinning
                                                          ' Two bins. OnLeave is raised so the typed count is
                                                          ' taken in as it would be when Tab leaves the box.
                                                          f.txtNum2CatNumberOfBins.Text = "2"
                                                          Raise(f.txtNum2CatNumberOfBins, "OnLeave")
                                                          f.rdbNum2CatEqualOnRange.Checked = True
                                                          f.cmdOK.PerformClick()
                                                      End Sub)
                  Click(book, "mnuDataRecode")
                  Assert.Equal("C_x", sv.Columns(1).Label)
                  ' Equal ranges over 0..10 give two bins of width 5. The first, [0 ; 5[, excludes
                  ' 5 and holds 0, 2, 4. The last, [5 ; 10], includes 10 and holds 6, 8, 10. The
                  ' new column C_x is named after x.
                  Assert.Equal(New Object() {"[0 ; 5[", "[0 ; 5[", "[0 ; 5[", "[5 ; 10]", "[5 ; 10]", "[5 ; 10]"}, ColumnValues(sv, 1))
                  ' Equal counts: 4 values in 2 bins put 2 values in each.
                  Dim book2 As frmBook = NewBook({1.0}, {2.0}, {3.0}, {4.0})
                  Dim sv2 As SheetView = book2.vspBook.ActiveSheet
                  sv2.Columns(0).Label = "x"
                  sv2.Columns(0).CellType = New CellType.NumberCellType
                  ProgramFixture.Answer(Of frmRecode)(Sub(f)
                                                          Raise(f, "OnActivated")
                                                          f.lstVariable.SetItemChecked(0, True)
                                                          f.lstVariable.SelectedIndex = 0
                                                          f.exbRecode.SelectedGroup = f.exbRecode.Groups("Num2Cat")
                                                          f.tabNum2Cat.SelectedTab = f.tbpNum2CatBinning
                                                          f.txtNum2CatNumberOfBins.Text = "2"
                                                          Raise(f.txtNum2CatNumberOfBins, "OnLeave")
                                                          f.rdbNum2CatEqualOnCount.Checked = True
                                                          f.cmdOK.PerformClick()
                                                      End Sub)
                  Click(book2, "mnuDataRecode")
                  ' Values 1 to 4 split two per bin: 1 and 2 in [1 ; 3[, and 3 and 4 in [3 ; 4].
                  Assert.Equal(New Object() {"[1 ; 3[", "[1 ; 3[", "[3 ; 4]", "[3 ; 4]"}, ColumnValues(sv2, 1))
                  ' Fuzzy scores: a blank cell stays blank and the other rows are scored.
                  Dim book3 As frmBook = NewBook({"b"}, {Nothing}, {"a"})
                  Dim sv3 As SheetView = book3.vspBook.ActiveSheet
                  sv3.Columns(0).Label = "c"
                  ProgramFixture.Answer(Of frmRecode)(Sub(f)
                                                          Raise(f, "OnActivated")
                                                          f.lstVariable.SetItemChecked(0, True)
                                                          f.lstVariable.SelectedIndex = 0
                                                          f.exbRecode.SelectedGroup = f.exbRecode.Groups("Cat2Num")
                                                          f.tabCat2Num.SelectedTab = f.tbpCat2NumFuzzy
                                                          f.cmdOK.PerformClick()
                                                          ' A recode that fails leaves the dialog open.
                                                          If f.Visible Then f.Close()
                                                      End Sub)
                  Click(book3, "mnuDataRecode")
                  ' Row 2 stays blank in the new column, while b and a are scored 1 and 0.
                  Assert.Equal(New Object() {1.0, Nothing, 0.0}, ColumnValues(sv3, 1))
              End Sub)
    End Sub

    <Fact>
    Public Sub ChangeDataTypeToFactorFromSession()
        P.Run(Sub()
                  ' Column A holds "u" in every row. Column B holds b, a, b.
                  Dim book As frmBook = NewBook({"u", "b"}, {"u", "a"}, {"u", "b"})
                  Dim sv As SheetView = book.vspBook.ActiveSheet
                  ProgramFixture.Answer(Of frmDataType)(Sub(f)
                                                            ' The dialog starts on column B, the column of the
                                                            ' Variable passed as the command's sender below.
                                                            Assert.Equal(1, f.CurrentColumn.Index)
                                                            f.cboNewType.SelectedItem = STAT.ColumnType.Factor
                                                            ' Factor for column A first. The refusal is answered
                                                            ' by closing its message box, and the dialog stays
                                                            ' open.
                                                            f.cboColumn.SelectedIndex = 0
                                                            CloseMessageBox()
                                                            f.cmdOK.PerformClick()
                                                            Assert.True(f.Visible)
                                                            ' Then column B, which is converted.
                                                            f.cboColumn.SelectedIndex = 1
                                                            f.cmdOK.PerformClick()
                                                        End Sub)
                  Click(book, "mnuDataChangeDataTypeSession", New Variable(sv.Columns(1), New Sheet(sv, book)))
                  ' Column A keeps no cell type at all: the refused change left it alone.
                  Assert.Null(sv.Columns(0).CellType)
                  Dim factor As CellType.ComboBoxCellType = Assert.IsType(Of CellType.ComboBoxCellType)(sv.Columns(1).CellType)
                  ' The factor's levels are the distinct values of B. Sorted, they are a and b.
                  Assert.Equal({"a", "b"}, factor.Items.OrderBy(Function(s) s).ToArray())
              End Sub)
    End Sub

    ''' <summary>A double-click on a header of the book's grid (the first click made that column or row active).</summary>
    Private Shared Sub HeaderDoubleClick(ByVal book As frmBook, ByVal row As Integer, ByVal column As Integer)
        Dim sv As SheetView = book.vspBook.ActiveSheet
        ' Negative indexes mark a header and are clamped to 0 for the active cell. For example,
        ' row -1, column 1 makes B1 active.
        sv.SetActiveCell(Math.Max(row, 0), Math.Max(column, 0))
        ' The last two flags say whether the click is on the column header (row < 0) or the row
        ' header (column < 0).
        Dim e As New CellClickEventArgs(sv, Math.Max(row, 0), Math.Max(column, 0), 0, 0, MouseButtons.Left, row < 0, column < 0)
        ' The book's double-click handler is private, so it is reached by reflection, with the
        ' grid as sender.
        GetType(frmBook).GetMethod("vspBook_CellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(book, {book.vspBook, e})
        ' The handler must mark the event as handled by setting Cancel.
        Assert.True(e.Cancel)
    End Sub

    <Fact>
    Public Sub ColumnPropertiesFromHeaderDoubleClick()
        P.Run(Sub()
                  Dim book As frmBook = NewXYBook()
                  Dim sv As SheetView = book.vspBook.ActiveSheet
                  ' B1 becomes -2.5, so the negative format shows. B2 stays 5.
                  sv.SetValue(0, 1, -2.5)
                  ProgramFixture.Answer(Of frmColumnProperty)(Sub(f)
                                                                  Raise(f, "OnActivated")
                                                                  ' The dialog opened on column B, whose label is y.
                                                                  Assert.Equal("y", f.txtColumnText.Text)
                                                                  f.txtColumnText.Text = "weight"
                                                                  ' List index 2 is the currency type, as the cast of
                                                                  ' the property grid's object below shows.
                                                                  f.lstCellType.SelectedIndex = 2
                                                                  ' Currency, symbol before, sign after: as the user picks them in the grid.
                                                                  With DirectCast(f.PropertyGrid.SelectedObject, CellTypeCurrency)
                                                                      .CurrencySymbol = "$"
                                                                      .PositiveFormat = CellType.CurrencyPositiveFormat.CurrencySymbolBefore
                                                                      .NegativeFormat = CellType.CurrencyNegativeFormat.SymbolBeforeSignAfter
                                                                  End With
                                                                  f.cmdOK.PerformClick()
                                                              End Sub)
                  HeaderDoubleClick(book, -1, 1)
                  Assert.Equal("weight", sv.Columns(1).Label)
                  ' The bottom row of the column header shows the new label.
                  Assert.Equal("weight", sv.ColumnHeader.Cells(sv.ColumnHeader.RowCount - 1, 1).Text)
                  Assert.IsType(Of CellType.CurrencyCellType)(sv.Columns(1).CellType)
                  ' Symbol first and sign after: -2.5 shows as "$2.50-" and 5 as "$5.00".
                  Assert.Equal({"$2.50-", "$5.00"}, {sv.GetText(0, 1), sv.GetText(1, 1)})
                  Assert.Equal("x", sv.Columns(0).Label)
                  ' Alt+Right on the last column while a factor without levels is pending: the
                  ' move is refused and no column is added.
                  sv.ColumnCount = 2
                  ' The option is saved and put back in Finally, so other tests see its value
                  ' unchanged even when this step fails.
                  Dim autoAdd As Boolean = VST.optAutoAddColumn
                  VST.optAutoAddColumn = True
                  Try
                      ProgramFixture.Answer(Of frmColumnProperty)(Sub(f)
                                                                      Raise(f, "OnActivated")
                                                                      f.lstCellType.SelectedIndex = 6
                                                                      ' Alt+Right is sent through the form's protected
                                                                      ' OnKeyDown, as the keyboard would send it.
                                                                      f.GetType.GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {New KeyEventArgs(Keys.Alt Or Keys.Right)})
                                                                      f.cmdCancel.PerformClick()
                                                                  End Sub)
                      HeaderDoubleClick(book, -1, 1)
                  Finally
                      VST.optAutoAddColumn = autoAdd
                  End Try
                  Assert.Equal(2, sv.ColumnCount)
              End Sub)
    End Sub

    <Fact>
    Public Sub RowPropertiesFromMenuAndHeaderDoubleClick()
        P.Run(Sub()
                  Dim book As frmBook = NewXYBook()
                  Dim sv As SheetView = book.vspBook.ActiveSheet
                  ' Row 2 is made active, so the menu command edits row 2.
                  sv.SetActiveCell(1, 0)
                  ProgramFixture.Answer(Of frmRowProperty)(Sub(f)
                                                               Raise(f, "OnActivated")
                                                               f.txtRowText.Text = "second"
                                                               f.cmdOK.PerformClick()
                                                           End Sub)
                  Click(book, "mnuFormatRowProperty")
                  Assert.Equal("second", sv.Rows(1).Label)
                  ProgramFixture.Answer(Of frmRowProperty)(Sub(f)
                                                               Raise(f, "OnActivated")
                                                               f.txtRowText.Text = "third"
                                                               f.cmdOK.PerformClick()
                                                           End Sub)
                  ' A double-click on row 3's header edits row 3 and leaves row 2's label as set.
                  HeaderDoubleClick(book, 2, -1)
                  Assert.Equal({"second", "third"}, {sv.Rows(1).Label, sv.Rows(2).Label})
              End Sub)
    End Sub

    <Fact>
    Public Sub RowHeightZoomAndNarrowExponentAsShownInGrid()
        P.Run(Sub()
                  Dim book As frmBook = NewXYBook()
                  Dim sv As SheetView = book.vspBook.ActiveSheet
                  ' The sheet is shown through a DataGridView inside the spread control. The test
                  ' reads displayed sizes and texts from it.
                  Dim grid As DataGridView = book.vspBook.Controls.OfType(Of DataGridView).First
                  ' A very small number put in C1 for the exponent check below.
                  sv.SetValue(0, 2, 2.64954724826794E-13)
                  sv.SetActiveCell(1, 0)
                  ProgramFixture.Answer(Of frmRowProperty)(Sub(f)
                                                               Raise(f, "OnActivated")
                                                               ' Height is set late-bound through CallByName, on
                                                               ' whatever object the dialog's format grid shows.
                                                               CallByName(f.PropertyGridFormat.SelectedObject, "Height", CallType.Let, 30)
                                                               f.txtRowText.Text = "tall"
                                                               f.cmdOK.PerformClick()
                                                           End Sub)
                  Click(book, "mnuFormatRowProperty")
                  Application.DoEvents()
                  ' Row 1 keeps the default 20 px. Row 2 is 30 both in the grid and in the sheet.
                  Assert.Equal({20, 30, 30}, {grid.Rows(0).Height, grid.Rows(1).Height, CInt(sv.Rows(1).Height)})
                  ' A General number too wide for its column keeps its exponent, with fewer digits.
                  Assert.EndsWith("E-13", CStr(grid(2, 0).FormattedValue))
                  ' At 150 % every displayed height scales: 20 becomes 30 and 30 becomes 45.
                  book.UpdateZoomText(1.5F)
                  Application.DoEvents()
                  Assert.Equal({30, 45}, {grid.Rows(0).Height, grid.Rows(1).Height})
                  book.SetChange(False)
                  book.Close()
              End Sub)
    End Sub

    <Fact>
    Public Sub ZoomOutKeepsHeaderCaptionsAndCtrlWheelZoomsAtOnce()
        ' At 75 % (Zoom Out) column A's header still shows its caption, in a font scaled with the
        ' cells; a notch of Ctrl+wheel over the grid zooms it to 85 % at once, and the zoom box says so.
        Dim book As frmBook = Nothing, cell As Drawing.Point
        Dim grid As Func(Of DataGridView) = Function() book.vspBook.Controls.OfType(Of DataGridView).First
        P.Run(Sub()
                  book = NewXYBook()
                  Click(book, "mnuViewZoomOut")
                  Application.DoEvents()
                  ' Row -1 gives column A's header cell.
                  Dim h As Drawing.Rectangle = grid().GetCellDisplayRectangle(0, -1, False)
                  Using shot As New Drawing.Bitmap(grid().Width, grid().Height)
                      grid().DrawToBitmap(shot, New Drawing.Rectangle(0, 0, shot.Width, shot.Height))
                      ' The header counts as showing text if any pixel at least 2 px inside its
                      ' edges is dark, with brightness below 0.4.
                      Assert.True(Enumerable.Range(h.Left + 2, h.Width - 4).Any(Function(x) Enumerable.Range(h.Top + 2, h.Height - 4).Any(Function(y) shot.GetPixel(x, y).GetBrightness < 0.4)))
                  End Using
                  ' The header font is the grid's font times 0.75, compared to 2 decimal places.
                  Assert.Equal(grid().Font.Size * 0.75, grid().ColumnHeadersDefaultCellStyle.Font.Size, 2)
                  cell = CellOnScreen(book, 1, 1)
              End Sub)
        ' With Ctrl held, X button 4 is one notch of the wheel upwards.
        ProgramFixture.Xdotool(String.Format("mousemove {0} {1} click 1 sleep 0.3 keydown ctrl click 4 keyup ctrl sleep 0.3", cell.X, cell.Y))
        P.Run(Sub()
                  ' One notch raises 75 % to 85 %.
                  Assert.Equal(0.85F, book.vspBook.ActiveSheet.ZoomFactor)
                  ' Row height 20 × 0.85 = 17.
                  Assert.Equal(17, grid().Rows(0).Height)
                  Assert.Equal("85%", DirectCast(book.tlbChildManager.Tools("mnuViewZoomFactor"), ComboBoxTool).Text)
                  book.SetChange(False)
                  book.Close()
              End Sub)
    End Sub

    <Fact>
    Public Sub BookPropertiesSetEnterActionAndReplaceMode()
        Dim book As frmBook = Nothing, cell As Drawing.Point
        P.Run(Sub()
                  book = NewXYBook()
                  ' The current mode is read so the test flips it whichever way it starts.
                  Dim replace As Boolean = book.vspBook.EditModeReplace
                  ProgramFixture.Answer(Of frmBookProperty)(Sub(f)
                                                                ' Index 3 of the Enter actions is Move to next row,
                                                                ' as the input map and summary asserts below check.
                                                                f.cboEnterAction.SelectedIndex = 3
                                                                f.chkEditModeReplace.Checked = Not replace
                                                                f.cmdOK.PerformClick()
                                                            End Sub)
                  Click(book, "mnuFormatDocument")
                  Assert.Equal(Not replace, book.vspBook.EditModeReplace)
                  ' Enter on the focused grid now maps to the MoveToNextRow action.
                  Assert.Same(SpreadActions.MoveToNextRow, book.vspBook.GetInputMap(InputMapMode.WhenAncestorOfFocused).Get(New Keystroke(Keys.Enter, Keys.None)))
                  Assert.Equal(STAT.EditEnterAction.MoveToNextRow, book.Summary.GetEnterAction())
                  ' Three rows, so A3 is the last row. A3's value 3 is cleared to take the typed
                  ' 40.
                  book.vspBook.ActiveSheet.RowCount = 3
                  book.vspBook.ActiveSheet.SetValue(2, 0, Nothing)
                  ' The keys go to the book again once its dialog has closed.
                  VST.fMainForm.Activate()
                  book.vspBook.Focus()
                  Application.DoEvents()
                  ' A3's screen point, read once the book has focus again.
                  cell = CellOnScreen(book, 2, 0)
              End Sub)
        ' Typed in the last row, 40 and Enter add a row and move into it, so 50 goes below 40.
        ProgramFixture.Xdotool(String.Format("mousemove {0} {1} click 1 sleep 0.3 type 40", cell.X, cell.Y))
        ProgramFixture.Xdotool("key Return")
        ProgramFixture.Xdotool("type 50")
        ProgramFixture.Xdotool("key Return")
        ' The highlight has followed the active cell into the new row, so Delete clears that cell, not 40.
        ProgramFixture.Xdotool("key Delete")
        P.Run(Sub()
                  ' After 40 and Enter, row 4 is added and active. After 50 and Enter, row 5 is
                  ' added. Delete then cleared A5, not A3 with its 40.
                  Assert.True(book.vspBook.ActiveSheet.IsSelected(4, 0) AndAlso Not book.vspBook.ActiveSheet.IsSelected(2, 0))
                  ' Data ends at row 4, so A5, emptied, is not in the list.
                  Assert.Equal(New Object() {1.0, 2.0, 40.0, 50.0}, ColumnValues(book.vspBook.ActiveSheet, 0))
              End Sub)
    End Sub

    <Fact>
    Public Sub GoToMovesActiveCell()
        P.Run(Sub()
                  Dim book As frmBook = NewXYBook()
                  Dim sv As SheetView = book.vspBook.ActiveSheet
                  ProgramFixture.Answer(Of frmGoto)(Sub(f)
                                                        ' One entry for each column (x, y) and each row (1
                                                        ' to 3).
                                                        Assert.Equal(2, f.cboColumn.Items.Count)
                                                        Assert.Equal(3, f.cboRow.Items.Count)
                                                        f.cboColumn.SelectedIndex = 1
                                                        ' Column index 1 and row index 2: cell B3.
                                                        f.cboRow.SelectedIndex = 2
                                                        f.cmdOK.PerformClick()
                                                    End Sub)
                  Click(book, "mnuEditFindGoto")
                  Assert.Equal({2, 1}, {sv.ActiveRowIndex, sv.ActiveColumnIndex})
                  ' A typed row number is the row of that number; the highlight and the name box follow.
                  ProgramFixture.Answer(Of frmGoto)(Sub(f)
                                                        f.cboRow.SelectedIndex = -1
                                                        ' "5" goes past the three listed rows. It is taken
                                                        ' as row 5, index 4.
                                                        f.cboRow.Text = "5"
                                                        f.cmdOK.PerformClick()
                                                    End Sub)
                  Click(book, "mnuEditFindGoto")
                  Assert.Equal({4, 1}, {sv.ActiveRowIndex, sv.ActiveColumnIndex})
                  Assert.True(sv.IsSelected(4, 1) AndAlso Not sv.IsSelected(2, 1))
                  ' The name box shows B5: column B, row 5.
                  Assert.Equal("B5", VST.fMainForm.tlbManager.Tools("cbtFormulaCellRef").SharedProps.Caption)
                  ' A typed column is read as the list shows it (y), or as its number counted from 1.
                  For Each typed As String In {"y", "2"}
                      ' The active cell is reset to A1 on each pass, so column 1 can only come
                      ' from the typed text.
                      sv.SetActiveCell(0, 0)
                      ProgramFixture.Answer(Of frmGoto)(Sub(f)
                                                            f.cboColumn.SelectedIndex = -1
                                                            f.cboColumn.Text = typed
                                                            f.cmdOK.PerformClick()
                                                        End Sub)
                      Click(book, "mnuEditFindGoto")
                      Assert.Equal(1, sv.ActiveColumnIndex)
                  Next
              End Sub)
    End Sub

    <Fact>
    Public Sub CommentIsSignedAndSavedOnClose()
        P.Run(Sub()
                  Dim book As frmBook = NewXYBook()
                  Dim sv As SheetView = book.vspBook.ActiveSheet
                  sv.SetActiveCell(1, 1)
                  ProgramFixture.Answer(Of frmComment)(Sub(f)
                                                           ' SelectedText inserts at the caret. Closing the
                                                           ' dialog stores the note, which starts with the user
                                                           ' name, a colon and a line break.
                                                           f.txtComment.SelectedText = "checked twice"
                                                           f.Close()
                                                       End Sub)
                  Click(book, "mnuInsertComment")
                  Assert.Equal(Environment.UserName & ":" & vbCrLf & "checked twice", sv.Cells(1, 1).Note)
                  ' Opened again on that cell and closed at once, the note stays as it was.
                  ProgramFixture.Answer(Of frmComment)(Sub(f) f.Close())
                  Click(book, "mnuInsertComment")
                  Assert.Equal(Environment.UserName & ":" & vbCrLf & "checked twice", sv.Cells(1, 1).Note)
                  ' Only B2 got the note. A1 has none.
                  Assert.True(String.IsNullOrEmpty(sv.Cells(0, 0).Note))
              End Sub)
    End Sub

    <Fact>
    Public Sub SessionDropOfVariableOnSheetNodeCopiesColumn()
        P.Run(Sub()
                  Dim book As frmBook = VST.fMainForm.NewDataBook(True, 3)
                  Dim s1 As SheetView = book.vspBook.Sheets(0), s2 As SheetView = book.vspBook.Sheets(1)
                  s1.Columns(0).Label = "x"
                  s1.SetValue(0, 0, 1.0) : s1.SetValue(1, 0, 2.0)
                  s2.Columns(0).Label = "w"
                  s2.SetValue(0, 0, 9.0)
                  ' Cleared so the check after the drop sees only the drop's messages.
                  VST.fMainForm.rtfMessages.Clear()
                  ' A click selects the target node alone.
                  VST.fMainForm.treSession.SelectedNodes.Clear()
                  ' The selected sheet node is the drop target.
                  STAT.GetSheetViewNodeFrom(book, s2).Selected = True
                  ' A drag of column x of sheet 1, wrapped in a session Variable, with Copy as the
                  ' effect.
                  Dim e As New DragEventArgs(New DataObject(New Variable(s1.Columns(0), New Sheet(s1, book))), 0, 0, 0, DragDropEffects.All, DragDropEffects.Copy)
                  ' The tree's DragDrop handler is private, so it is reached by reflection with
                  ' the session tree as sender.
                  GetType(frmMain).GetMethod("treSession_DragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(VST.fMainForm, {VST.fMainForm.treSession, e})
                  Assert.Equal("", VST.fMainForm.rtfMessages.Text)
                  ' The column is copied after w, into column B of sheet 2, with its label.
                  Assert.Equal("x", s2.Columns(1).Label)
                  Assert.Equal(New Object() {1.0, 2.0}, ColumnValues(s2, 1))
                  ' Copying leaves the source column as it was.
                  Assert.Equal(New Object() {1.0, 2.0}, ColumnValues(s1, 0))
                  ' The first sheet, from the list of the selected book, copied onto the third sheet's
                  ' node: the copy takes its place in the book and in the tree.
                  Dim bookNode As UltraTreeNode = STAT.GetBookNodeFrom(book)
                  VST.fMainForm.treData.Expanded = True
                  bookNode.Expanded = True
                  VST.fMainForm.treSession.SelectedNodes.Clear()
                  bookNode.Selected = True
                  Application.DoEvents()
                  ' The target is the book's third sheet node.
                  Dim target As UltraTreeNode = bookNode.Nodes(2)
                  ' The drop-highlight filter is a private property of the main form, read by
                  ' reflection.
                  Dim filter As Object = GetType(frmMain).GetProperty("treSession_DropHightLight_DrawFilter", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(VST.fMainForm)
                  ' The highlight is set on the third node at a point 5 px inside its left edge,
                  ' halfway down. This is the node the drop goes to.
                  DirectCast(filter, UltraTree_DropHightLight_DrawFilter_Class).SetDropHighlightNode(target, New Drawing.Point(target.Bounds.Left + 5, target.Bounds.Top + target.Bounds.Height \ 2))
                  e = New DragEventArgs(New DataObject(New Sheet(s1, book)), 0, 0, 0, DragDropEffects.All, DragDropEffects.Copy)
                  GetType(frmMain).GetMethod("treSession_DragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(VST.fMainForm, {VST.fMainForm.treSession, e})
                  Assert.Equal("", VST.fMainForm.rtfMessages.Text)
                  ' The copy takes the third sheet's place, so the book still has three sheets and
                  ' the third now holds x's values.
                  Assert.Equal(3, book.vspBook.Sheets.Count)
                  Assert.Equal(New Object() {1.0, 2.0}, ColumnValues(book.vspBook.Sheets(2), 0))
                  Assert.Equal(book.vspBook.Sheets.Cast(Of SheetView).Select(Function(s) s.SheetName).ToArray(), bookNode.Nodes.Cast(Of UltraTreeNode).Select(Function(n) n.Text).ToArray())
              End Sub)
    End Sub

    ''' <summary>A sheet moved (not copied) onto a sheet node takes that sheet's place in the book and in
    ''' the tree: from the list onto another book's last sheet, then within the tree onto the first;
    ''' the moved sheet's node lists its columns.</summary>
    <Fact>
    Public Sub SessionSheetMovedOntoSheetNodeReplacesIt()
        P.Run(Sub()
                  ' Book one has two sheets and book two has three.
                  Dim one As frmBook = VST.fMainForm.NewDataBook(True, 2), two As frmBook = VST.fMainForm.NewDataBook(True, 3)
                  Dim moved As SheetView = one.vspBook.Sheets(0)
                  moved.Columns(0).Label = "m" : moved.SetValue(0, 0, 1.0)
                  VST.fMainForm.treData.Expanded = True
                  STAT.GetBookNodeFrom(two).Expanded = True
                  VST.fMainForm.treSession.SelectedNodes.Clear()
                  STAT.GetBookNodeFrom(one).Selected = True
                  Application.DoEvents()
                  Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                  Dim filter As Object = GetType(frmMain).GetProperty("treSession_DropHightLight_DrawFilter", flags).GetValue(VST.fMainForm)
                  ' Pass 1 drops the Sheet object, as from the list, onto two's last node. Pass 2
                  ' has no data and drags the moved sheet's own node onto two's first node.
                  For Each data As Object In {New Sheet(moved, one), Nothing}
                      Dim target As UltraTreeNode = STAT.GetBookNodeFrom(two).Nodes(If(data Is Nothing, 0, 2))
                      If data Is Nothing Then
                          ' The moved sheet's node pressed in the tree and dragged.
                          Dim node As UltraTreeNode = STAT.GetSheetViewNodeFrom(two, moved)
                          VST.fMainForm.treSession.SelectedNodes.Clear()
                          node.Selected = True
                          ' The press is sent through the tree's private MouseDown handler. The
                          ' selected nodes then become the drag data.
                          GetType(frmMain).GetMethod("treSession_MouseDown", flags).Invoke(VST.fMainForm, {VST.fMainForm.treSession, New MouseEventArgs(MouseButtons.Left, 1, node.Bounds.Left + 5, node.Bounds.Top + 5, 0)})
                          data = VST.fMainForm.treSession.SelectedNodes
                      End If
                      DirectCast(filter, UltraTree_DropHightLight_DrawFilter_Class).SetDropHighlightNode(target, New Drawing.Point(target.Bounds.Left + 5, target.Bounds.Top + target.Bounds.Height \ 2))
                      VST.fMainForm.rtfMessages.Clear()
                      ' Move, not Copy: the source sheet leaves its old place.
                      GetType(frmMain).GetMethod("treSession_DragDrop", flags).Invoke(VST.fMainForm, {VST.fMainForm.treSession, New DragEventArgs(New DataObject(data), 0, 0, 0, DragDropEffects.All, DragDropEffects.Move)})
                      Assert.Equal("", VST.fMainForm.rtfMessages.Text)
                      ' After each pass, the tree's node names match the book's sheet names, in
                      ' order.
                      Assert.Equal(two.vspBook.Sheets.Cast(Of SheetView).Select(Function(s) s.SheetName).ToArray(), STAT.GetBookNodeFrom(two).Nodes.Cast(Of UltraTreeNode).Select(Function(n) n.Text).ToArray())
                  Next
                  ' Pass 1 replaced two's third sheet and kept the count at 3. Pass 2 moved that
                  ' sheet onto the first, so two has 2 sheets, with the moved one first.
                  Assert.Equal(2, two.vspBook.Sheets.Count)
                  Assert.Same(moved, two.vspBook.Sheets(0))
                  ' Book one gave its sheet away and keeps one node.
                  Assert.Single(STAT.GetBookNodeFrom(one).Nodes)
                  STAT.UpdateRightPane(STAT.GetSheetViewNodeFrom(two, moved))
                  ' The right pane, shown for the moved sheet's node, lists its single column m.
                  Assert.Equal({"m"}, VST.fMainForm.lvwSession.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
              End Sub)
    End Sub

    <Fact>
    Public Sub RefusedInputsLeaveSheetUnchanged()
        P.Run(Sub()
                  Dim book As frmBook = NewXYBook()
                  Dim sv As SheetView = book.vspBook.ActiveSheet
                  ' A formula the parser rejects: told, and no sheet is made.
                  ProgramFixture.Answer(Of frmSheetSubset)(Sub(f)
                                                               ' An incomplete formula. The message box about it is
                                                               ' closed before OK.
                                                               f.txtSubset.Text = "y >"
                                                               CloseMessageBox()
                                                               f.cmdOK.PerformClick()
                                                           End Sub)
                  Click(book, "mnuDataSheetSubset")
                  Assert.Equal(1, book.vspBook.Sheets.Count)
                  Assert.Same(sv, book.vspBook.ActiveSheet)
                  ' The only sheet of a book is not moved away.
                  ProgramFixture.Answer(Of frmSheetMove)(Sub(f)
                                                             ' The last book entry is a new book. Moving the
                                                             ' book's only sheet away is refused.
                                                             f.cboBook.SelectedIndex = f.cboBook.Items.Count - 1
                                                             CloseMessageBox()
                                                             f.cmdOK.PerformClick()
                                                         End Sub)
                  Click(book, "mnuDataSheetMove")
                  Assert.Equal(1, book.vspBook.Sheets.Count)
                  Assert.Equal(New Object() {1.0, 2.0, 3.0}, ColumnValues(book.vspBook.Sheets(0), 0))
              End Sub)
    End Sub

    ''' <summary>The screen point at the middle of a cell of the book's grid (row -1 = column header).</summary>
    Private Shared Function CellOnScreen(ByVal book As frmBook, ByVal row As Integer, ByVal column As Integer) As Drawing.Point
        Dim grid As DataGridView = book.vspBook.Controls.OfType(Of DataGridView).First
        ' The arguments are column first, then row. The false asks for the whole cell rectangle,
        ' not only the visible part. A row of -1 gives the column header.
        Dim r As Drawing.Rectangle = grid.GetCellDisplayRectangle(column, row, False)
        ' The middle of the cell, in screen coordinates, for xdotool.
        Return grid.PointToScreen(New Drawing.Point(r.Left + r.Width \ 2, r.Top + r.Height \ 2))
    End Function

    <Fact>
    Public Sub ScoresSheetOfPrincipalComponentsReplacesScrolledGrid()
        ' The grid scrolled to column J, the cell A13 current and the mouse over column K: the
        ' scores sheet the analysis adds to the book (a column per axis) becomes the one shown,
        ' and the mouse moves on over it.
        P.Run(Sub()
                  ' Fourteen rows of i, (i·7) mod 5 and (i·i) mod 11. For example, i = 3 gives 3,
                  ' 1, 9.
                  Dim book As frmBook = NewBook(Enumerable.Range(1, 14).Select(Function(i) New Object() {i, (i * 7) Mod 5, (i * i) Mod 11}).ToArray)
                  Dim grid As DataGridView = book.vspBook.Controls.OfType(Of DataGridView).First
                  ' Moves are sent through the grid's protected OnMouseMove with no button
                  ' pressed, in the grid's own coordinates.
                  Dim mouseMove = Sub(x As Integer, y As Integer) GetType(DataGridView).GetMethod("OnMouseMove", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {New MouseEventArgs(MouseButtons.None, 0, x, y, 0)})
                  book.vspBook.ActiveSheet.SetActiveCell(12, 0)
                  Application.DoEvents()
                  ' Scrolled so column J (index 9) is the first shown. A13 is the current cell.
                  grid.FirstDisplayedScrollingColumnIndex = 9
                  ' The point over column K, row 3 of the grid.
                  Dim cell As Drawing.Rectangle = grid.GetCellDisplayRectangle(10, 2, False)
                  mouseMove(cell.X + 5, cell.Y + 5)
                  ProgramFixture.Answer(Of frmMultivariatePCA)(Sub(f)
                                                                   For i As Integer = 0 To f.lstVariable.Items.Count - 1 : f.lstVariable.SetSelected(i, True) : Next
                                                                   ' All variables are selected, and the main-variable
                                                                   ' button's OnClick is raised through Control by
                                                                   ' reflection.
                                                                   GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.cmdVariableMain, {EventArgs.Empty})
                                                                   f.chkSaveRow.Checked = True
                                                                   ' The scores are stored in this book, chosen by
                                                                   ' reference among the storage entries.
                                                                   f.cboStorage.SelectedItem = f.cboStorage.Items.Cast(Of XData).First(Function(x) x.Data Is book)
                                                                   f.cmdOK.PerformClick()
                                                               End Sub)
                  Click(book, "mnuStatMultivariatePCA")
                  ' A mouse move over the grid after the new sheet appears, 40 px further right.
                  mouseMove(cell.X + 45, cell.Y + 5)
                  Dim scores As SheetView = book.vspBook.ActiveSheet
                  ' The scores sheet is the last sheet and the active one.
                  Assert.Equal(book.vspBook.Sheets.Count - 1, book.vspBook.ActiveSheetIndex)
                  ' One score row for each of the 14 data rows.
                  Assert.Equal(14, scores.RowCount)
                  ' The grid shows the scores sheet's columns, not the scrolled columns of the old
                  ' sheet.
                  Assert.Equal(scores.ColumnCount, grid.ColumnCount)
                  book.SetChange(False)
                  book.Close()
              End Sub)
    End Sub

    <Fact>
    Public Sub DragOfSelectedColumnByItsHeaderMovesIt()
        Dim book As frmBook = Nothing, fromPt, toPt As Drawing.Point
        P.Run(Sub()
                  book = NewXYBook()
                  ProgramFixture.Answer(Of frmBookProperty)(Sub(f)
                                                                ' Drag and drop in the grid is off until set in the
                                                                ' book's properties.
                                                                f.chkAllowDragDrop.Checked = True
                                                                f.cmdOK.PerformClick()
                                                            End Sub)
                  Click(book, "mnuFormatDocument")
                  book.vspBook.ActiveSheet.ClearSelection()
                  ' A row of -1 with a count of -1 selects the whole of column A.
                  book.vspBook.ActiveSheet.AddSelection(-1, 0, -1, 1)
                  fromPt = CellOnScreen(book, -1, 0)
                  toPt = CellOnScreen(book, -1, 3)
              End Sub)
        ' Column x dragged by its header to column D (a copy would need Ctrl, which Mono does not
        ' always see from xdotool).
        ProgramFixture.Xdotool(String.Format("mousemove {0} {1} mousedown 1 sleep 0.3 mousemove {2} {1} sleep 0.3 mousemove {3} {4} sleep 0.3 mouseup 1",
                              fromPt.X, fromPt.Y, (fromPt.X + toPt.X) \ 2, toPt.X, toPt.Y))
        P.Run(Sub()
                  Dim sv As SheetView = book.vspBook.ActiveSheet
                  Assert.Equal("x", sv.Columns(3).Label)
                  Assert.Equal(New Object() {1.0, 2.0, 3.0}, ColumnValues(sv, 3))
                  ' Column A is left with its automatic label and no values: the column was moved,
                  ' not copied.
                  Assert.Equal(sv.GetColumnAutoText(0), sv.Columns(0).Label)
                  Assert.Equal(New Object() {Nothing, Nothing, Nothing}, ColumnValues(sv, 0))
                  ' y stays in column B. The moved x went to D, past the empty column C.
                  Assert.Equal("y", sv.Columns(1).Label)
              End Sub)
    End Sub

    <Fact>
    Public Sub ClickOnActiveCellThenCopyPasteAndDeleteKeys()
        ' A click on the active cell A1 selects it; Ctrl+C copies it, Ctrl+V pastes it at D1 and
        ' leaves no cell editor open; the formula bar shows what is pasted, and after Delete nothing.
        Dim book As frmBook = Nothing, a1, d1 As Drawing.Point
        P.Run(Sub()
                  book = NewXYBook()
                  Application.DoEvents()
                  ' The screen points are read after DoEvents, once the grid is laid out.
                  a1 = CellOnScreen(book, 0, 0) : d1 = CellOnScreen(book, 0, 3)
              End Sub)
        Dim grid As Func(Of DataGridView) = Function() book.vspBook.Controls.OfType(Of DataGridView).First
        Dim formulaBar As Func(Of String) = Function() DirectCast(VST.fMainForm.tlbManager.Tools("cbtFormulaBar"), TextBoxTool).Text
        ProgramFixture.Xdotool(String.Format("mousemove {0} {1} click 1", a1.X, a1.Y))
        ' A single click on the active cell selects it without opening an editor.
        P.Run(Sub() Assert.False(grid().IsCurrentCellInEditMode))
        ProgramFixture.Xdotool(String.Format("key ctrl+c sleep 0.3 mousemove {0} {1} click 1 sleep 0.3 key ctrl+v", d1.X, d1.Y))
        P.Run(Sub()
                  Assert.False(grid().IsCurrentCellInEditMode)
                  ' D1 shows A1's 1, and so does the formula bar for the pasted cell.
                  Assert.Equal({"1", "1"}, {book.vspBook.ActiveSheet.GetText(0, 3), formulaBar()})
              End Sub)
        ProgramFixture.Xdotool("key Delete")
        P.Run(Sub()
                  Assert.Null(book.vspBook.ActiveSheet.GetValue(0, 3))
                  ' After Delete, the cell is empty and the formula bar is too.
                  Assert.Equal("", formulaBar())
                  book.SetChange(False)
                  book.Close()
              End Sub)
    End Sub

    <Fact>
    Public Sub EscapeCancelsTheEditAndTheNextKeysEditAgain()
        ' C1 holds =A1+B1 (5): 7 typed there and Escape leave 5 shown and no editor; 9 typed next
        ' and Enter put 9 in C1.
        Dim book As frmBook = Nothing, c1 As Drawing.Point
        Dim grid As Func(Of DataGridView) = Function() book.vspBook.Controls.OfType(Of DataGridView).First
        P.Run(Sub()
                  book = NewXYBook()
                  ' C1 is A1 + B1 = 1 + 4 = 5.
                  book.vspBook.ActiveSheet.SetFormula(0, 2, "A1+B1")
                  Application.DoEvents()
                  c1 = CellOnScreen(book, 0, 2)
              End Sub)
        ProgramFixture.Xdotool(String.Format("mousemove {0} {1} click 1 sleep 0.3 type 7", c1.X, c1.Y))
        ProgramFixture.Xdotool("key Escape")
        ' After Escape, no editor is open and C1 still shows 5, not the 7 typed.
        P.Run(Sub() Assert.Equal({"False", "5"}, {CStr(grid().IsCurrentCellInEditMode), CStr(grid()(2, 0).FormattedValue)}))
        ProgramFixture.Xdotool("type 9")
        ProgramFixture.Xdotool("key Return")
        P.Run(Sub()
                  ' The next keys open a fresh edit: 9 and Enter replace the formula's 5 with 9.
                  Assert.Equal("9", book.vspBook.ActiveSheet.GetText(0, 2))
                  book.SetChange(False)
                  book.Close()
              End Sub)
    End Sub

    <Fact>
    Public Sub HeaderClicksShowTheColumnAndRowClicked()
        ' Column headers C, A and B clicked in turn: the property pane shows column B (y); then
        ' row header 4: the name box says B4.
        Dim book As frmBook = Nothing, at() As Drawing.Point = Nothing
        P.Run(Sub()
                  book = NewXYBook()
                  Application.DoEvents()
                  ' Headers of columns C, A and B, then the header of row 4 (index 3).
                  at = {CellOnScreen(book, -1, 2), CellOnScreen(book, -1, 0), CellOnScreen(book, -1, 1), CellOnScreen(book, 3, -1)}
              End Sub)
        For i As Integer = 0 To 2
            ' 0.6 s between clicks, so two clicks at different headers are not taken as a
            ' double-click.
            ProgramFixture.Xdotool(String.Format("sleep 0.6 mousemove {0} {1} click 1", at(i).X, at(i).Y))
        Next
        ' After header B, the property pane's object is column B, labelled y.
        P.Run(Sub() Assert.Equal("y", CallByName(VST.fMainForm.PropertyGrid.SelectedObject, "Label", CallType.Get)))
        ProgramFixture.Xdotool(String.Format("sleep 0.6 mousemove {0} {1} click 1", at(3).X, at(3).Y))
        P.Run(Sub()
                  ' The row header click keeps column B active and moves to row 4: B4.
                  Assert.Equal("B4", VST.fMainForm.tlbManager.Tools("cbtFormulaCellRef").SharedProps.Caption)
                  book.SetChange(False)
                  book.Close()
              End Sub)
    End Sub

    <Fact>
    Public Sub WidthAndHeightDraggedByHeaderBordersAreKept()
        ' Column A's header border dragged 20 px to the left, row 1's 10 px down: the sheet keeps
        ' 40 and 30, and the grid shows them at 150 %.
        Dim book As frmBook = Nothing, colBorder, rowBorder As Drawing.Point
        Dim grid As Func(Of DataGridView) = Function() book.vspBook.Controls.OfType(Of DataGridView).First
        P.Run(Sub()
                  book = NewXYBook()
                  Application.DoEvents()
                  Dim c As Drawing.Rectangle = grid().GetCellDisplayRectangle(0, -1, False), r As Drawing.Rectangle = grid().GetCellDisplayRectangle(-1, 0, False)
                  ' 2 px inside the header cell's right edge, where the grid resizes the column.
                  colBorder = grid().PointToScreen(New Drawing.Point(c.Right - 2, c.Top + c.Height \ 2))
                  ' 2 px above the row header's bottom edge, the row's resize border.
                  rowBorder = grid().PointToScreen(New Drawing.Point(r.Left + r.Width \ 2, r.Bottom - 2))
              End Sub)
        ProgramFixture.Xdotool(String.Format("mousemove {0} {1} mousedown 1 sleep 0.3 mousemove {2} {1} sleep 0.3 mouseup 1", colBorder.X, colBorder.Y, colBorder.X - 20))
        ProgramFixture.Xdotool(String.Format("mousemove {0} {1} mousedown 1 sleep 0.3 mousemove {0} {2} sleep 0.3 mouseup 1", rowBorder.X, rowBorder.Y, rowBorder.Y + 10))
        P.Run(Sub()
                  Dim sv As SheetView = book.vspBook.ActiveSheet
                  book.UpdateZoomText(1.5F)
                  Application.DoEvents()
                  ' The sheet keeps width 40 and height 30, the 20 px row dragged 10 px down. At
                  ' 150 % the grid shows 60 and 45.
                  Assert.Equal({40, 30, 60, 45}, {CInt(sv.Columns(0).Width), CInt(sv.Rows(0).Height), grid().Columns(0).Width, grid().Rows(0).Height})
                  book.SetChange(False)
                  book.Close()
              End Sub)
    End Sub

    <Fact>
    Public Sub PressOnColumnHeaderBorderKeepsTheBlock()
        ' With A1:C3 selected, a press on the G|H header border (where the grid resizes) leaves
        ' the block and the active cell A1.
        Dim book As frmBook = Nothing, border As Drawing.Point
        Dim grid As Func(Of DataGridView) = Function() book.vspBook.Controls.OfType(Of DataGridView).First
        P.Run(Sub()
                  book = NewXYBook()
                  book.vspBook.ActiveSheet.ClearSelection()
                  ' A1:C3, starting at row 0, column 0, three rows by three columns.
                  book.vspBook.ActiveSheet.AddSelection(0, 0, 3, 3)
                  Application.DoEvents()
                  ' Column G (index 6). Its header's right edge is the G|H border.
                  Dim c As Drawing.Rectangle = grid().GetCellDisplayRectangle(6, -1, False)
                  border = grid().PointToScreen(New Drawing.Point(c.Right - 2, c.Top + c.Height \ 2))
              End Sub)
        ProgramFixture.Xdotool(String.Format("mousemove {0} {1} mousedown 1 sleep 0.3 mouseup 1", border.X, border.Y))
        P.Run(Sub()
                  Dim sv As SheetView = book.vspBook.ActiveSheet, s As Model.CellRange = sv.GetSelection(0)
                  ' The block and the active cell are unchanged: start A1, 3 by 3, active A1.
                  Assert.Equal({0, 0, 3, 3, 0, 0}, {s.Row, s.Column, s.RowCount, s.ColumnCount, sv.ActiveRowIndex, sv.ActiveColumnIndex})
                  book.SetChange(False)
                  book.Close()
              End Sub)
    End Sub

    <Fact>
    Public Sub FactorLevelPickedFromDropDownListIsKeptAsText()
        ' Levels "1", "2", "3": typed, "1" would be taken as the index of level "2"; picked from
        ' the cell's drop-down list it stays level "1".
        Dim book As frmBook = Nothing, cell As Drawing.Point
        P.Run(Sub()
                  book = NewBook({"1"}, {"2"}, {"3"})
                  Dim sv As SheetView = book.vspBook.ActiveSheet
                  ' An editable drop-down cell type whose levels are the texts "1", "2" and "3".
                  sv.Columns(0).CellType = New CellType.ComboBoxCellType With {.Items = {"1", "2", "3"}, .Editable = True}
                  ' A2, holding "2", is the cell edited.
                  sv.SetActiveCell(1, 0)
                  cell = CellOnScreen(book, 1, 0)
              End Sub)
        ' Two clicks 80 ms apart open the cell's editor.
        ProgramFixture.Xdotool(String.Format("mousemove {0} {1} click --repeat 2 --delay 80 1", cell.X, cell.Y))
        Dim arrow, first As Drawing.Point
        P.Run(Sub()
                  ' The open editor must be a ComboBox.
                  Dim editor As ComboBox = Assert.IsAssignableFrom(Of ComboBox)(book.vspBook.Controls.OfType(Of DataGridView).First.EditingControl)
                  ' The arrow button, 8 px in from the editor's right edge.
                  arrow = editor.PointToScreen(New Drawing.Point(editor.Width - 8, editor.Height \ 2))
                  ' The first list entry, just under the editor: the editor's height plus half an
                  ' item height plus 2 px.
                  first = editor.PointToScreen(New Drawing.Point(editor.Width \ 2, editor.Height + editor.ItemHeight \ 2 + 2))
              End Sub)
        ' The first entry, "1", is picked from the list and confirmed with Return.
        ProgramFixture.Xdotool(String.Format("mousemove {0} {1} click 1 sleep 0.5 mousemove {2} {3} click 1 sleep 0.3 key Return", arrow.X, arrow.Y, first.X, first.Y))
        P.Run(Sub()
                  ' A2 now holds level "1".
                  Assert.Equal("1", book.vspBook.ActiveSheet.GetText(1, 0))
              End Sub)
    End Sub
End Class
