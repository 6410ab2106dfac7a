' Runs a cross-tabulation of every chosen row variable against every chosen column variable, over
' the data rows of the active sheet of the active book. For each pair it counts the data rows into
' a matrix that has one slot per level, plus slots for missing values, error values and totals.
' From that matrix it writes percentage tables, chi-square cell figures and the Pearson and
' likelihood-ratio tests into an off-screen rich-text log, and it can also copy the figures into
' new sheets of a storage book and build a chart. Pairs are walked with the row variable outside
' and the column variable inside. Two running offsets place each pair's block beside and below the
' earlier blocks, in sheets whose size was fixed beforehand from the same level lists. The
' finished log is appended to a chosen or new report, and the source grid's layout stays suspended
' from the start of the run until Finally.
#Region "Imports statements"

Option Strict On
Option Explicit On 

Imports System.Data
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.CellType
Imports Infragistics.Win.UltraWinTree
Imports EntisoftTools2_0

#End Region

Partial Public Class frmSummaryCrossTabulation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates both lists before anything changes, then does all the work inside one Try. On
    ''' success the dialog closes with OK. Any exception goes to the Catch, which sets Cancel and
    ''' leaves the form open. Finally always resumes the layout of the book that was suspended.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click

#Region "Declarations"

        ' For Each control variables over the two list boxes. Inside the processing loops they
        ' hold the pair being reported, and the log headings, chart axis titles and legend read
        ' their ColumnLabel.
        Dim CurrentRowCategory, CurrentColumnCategory As Variable
        ' bExcludeEmptyGroup drives only the text tables. The chart block reads
        ' chkExcludeEmptyGroup directly, and most code reads the missing and error check boxes
        ' directly rather than these copies.
        Dim bIncludeMissingValue, bIncludeErrorValue, bExcludeEmptyGroup As Boolean

        ' Level arrays of the current row and column variable, left unextended. Their lengths,
        ' called L for rows and CL for columns here, fix the slot layout used everywhere below: 0
        ' to L-1 are levels, L is missing, L+1 is error and L+2 is the total.
        Dim CurrentRowGroupLevels(), CurrentColumnGroupLevels() As String
        ' Count matrix for one pair, with rows indexed by row slot and columns by column slot.
        ' Column CL+2 holds row totals, row L+2 holds column totals and the corner holds the grand
        ' total.
        Dim CellContent(,) As Double
        ' r and c are shared by many loops in turn. The saving block depends on the value a
        ' finished For loop leaves behind, which is one past its upper bound. Moving statements
        ' between loops therefore changes which sheet cells are written.
        Dim RowIndex, DigitsAfterDecimal, SheetIndex, r, c As Integer
        ' Offsets of the current pair's block in the saved sheets. CurrentSerieCounter restarts at
        ' 0 for each row variable and moves right per column variable. CurrentRowCounter only
        ' grows, by one block height per row variable.
        Dim CurrentRowCounter, CurrentSerieCounter As Integer
        ' CurrentTotalRowCounter is the pair's grand total over included slots only, and
        ' CurrentTotalColumnCounter is set equal to it. CurrentTotalColumnCounterDouble is scratch
        ' space for expected counts, residuals, ratios and p-values.
        Dim CurrentTotalRowCounter, CurrentTotalColumnCounter, CurrentTotalColumnCounterDouble As Double
        ' The two ...FoundList values are the sheet column indexes of the current variables.
        ' CurrentRowFound and CurrentColumnFound are the matrix slots a data row falls into.
        ' CurrentLevel is the level count used when the label arrays are extended.
        Dim CurrentRowFoundList, CurrentColumnFoundList, CurrentRowFound, CurrentColumnFound, CurrentLevel As Integer
        ' Count of data rows to scan, formed as the index of the last non-empty data row plus one.
        Dim LastNonEmptyRow As Integer
        ' Raw cell value from GetValue, which may be Nothing. It is compared only through
        ' ToString.
        Dim AllCellText As Object

        ' Every output line is built in this hidden box first and moved into the report only at
        ' the very end. An exception before that point therefore leaves the report unchanged.
        Dim LogTextBox As New RichTextBox
        ' Held separately so that Finally resumes layout on the same grid that was suspended, and
        ' so it skips the resume when the cast failed and nothing was suspended.
        Dim LayoutBook As frmBook = Nothing
        Dim CurrentCellText As String = ""

        ' Label arrays that change role during the run. First they hold the concatenated labels
        ' used to size the saved sheets. Then, per pair, they hold the current variable's levels
        ' plus the missing, error and "Total" labels. Last, they hold the compacted labels of the
        ' chart.
        Dim xList() As String
        Dim xList2() As String
        ' Names of the output sheets, added in the fixed order count, %row, %column, %total. An
        ' entry's position is its index in SheetView and the position SheetIndex reaches when
        ' figures are saved.
        Dim SheetCollection As ArrayList

        ' Starts with a single empty slot. It is resized and filled only when cell contents are to
        ' be saved.
        Dim SheetView As SheetView() = New FarPoint.Win.Spread.SheetView(0) {}

#End Region

        ' An expired license ends the click without any message.
        If CurrentLicense.Expired Then Exit Sub

        ' Each list must contain at least one variable. Otherwise the options tab is shown, the
        ' empty list is focused and the handler returns before any state is touched.
        If lstRowCategoryList.Items.Count = 0 Then
            MsgBox(mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
            tabOptions.SelectedTab = tabOptions.TabPages(0)
            lstRowCategoryList.Focus() : STAT.ActivateTimer(lstRowCategoryList) : Exit Sub
        End If

        If lstColumnCategoryList.Items.Count = 0 Then
            MsgBox(mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
            tabOptions.SelectedTab = tabOptions.TabPages(0)
            lstColumnCategoryList.Focus() : STAT.ActivateTimer(lstColumnCategoryList) : Exit Sub
        End If

        ' A variable flagged empty stops the run with a message and is selected in its own list.
        ' Column variables are checked only after every row variable has passed.
        For Each CurrentRowCategory In lstRowCategoryList.Items
            If CurrentRowCategory.IsEmpty Then
                tabOptions.SelectedTab = tabOptions.TabPages(0)
                MsgBox(mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                lstRowCategoryList.SelectedItem = CurrentRowCategory
                STAT.ActivateTimer(lstRowCategoryList) : Exit Sub
            End If
        Next

        For Each CurrentColumnCategory In lstColumnCategoryList.Items
            If CurrentColumnCategory.IsEmpty Then
                tabOptions.SelectedTab = tabOptions.TabPages(0)
                MsgBox(mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                lstColumnCategoryList.SelectedItem = CurrentColumnCategory
                STAT.ActivateTimer(lstColumnCategoryList) : Exit Sub
            End If
        Next

        Try

#Region "Queue Dialog with sheet lock if needed - Dialog variables"

            ' The wait cursor and a "TITLE running..." status message mark the run. The message
            ' panel is hidden a little further down while the progress bar is shown.
            Cursor.Current = Cursors.WaitCursor
            fMainForm.stbMain.Panels("cbtStatusMsg").Text = Me.Text.Trim.ToUpper & " running..."
            ' A non-frmBook active child makes the cast throw. With no active child at all, the
            ' next line throws. In both cases LayoutBook stays Nothing, so Finally does not call
            ' ResumeLayout.
            LayoutBook = CType(fMainForm.ActiveMdiChild, frmBook)
            ' Paired with ResumeLayout in Finally, which runs on both the success and the failure
            ' path.
            LayoutBook.vspBook.SuspendLayout()

            bIncludeMissingValue = chkIncludeMissingValue.Checked
            bIncludeErrorValue = chkIncludeErrorValue.Checked
            bExcludeEmptyGroup = chkExcludeEmptyGroup.Checked
            ' The combo's first entry maps to -1, which FormatNumber takes as the regional default
            ' number of decimals. The fourth entry (index 3) maps to 2 decimals.
            DigitsAfterDecimal = cboDigitsAfterDecimal.SelectedIndex - 1

            Dim LeadingDigit, GroupDigits, NegativeNumbers As Microsoft.VisualBasic.TriState
            ' Each format combo holds FormatSetting items. Their TriState Constant is passed
            ' straight to FormatNumber as the leading-digit, parentheses-for-negatives and
            ' digit-grouping settings.
            LeadingDigit = CType(cboLeadingDigit.SelectedItem, FormatSetting).Constant
            GroupDigits = CType(cboGroupDigits.SelectedItem, FormatSetting).Constant
            NegativeNumbers = CType(cboNegativeNumbers.SelectedItem, FormatSetting).Constant

#End Region

#Region "Log textbox definition"

            '**************************************************************************************************************
            'List of symbols used:
            '   ¤  Log variable that contains all text to be stored in Log data table including CRLF
            '**************************************************************************************************************

            With LogTextBox

                'Copy tab stop format to log textbox
                If cboTabStop.Items.Count > 0 Then .LoadFile(Library.RichText.VST.TabStopConvert(cboTabStop))

                'Complete log textbox
                .SelectedText = "¤" & vbNewLine
                ' Each assignment to SelectedText inserts at the caret and leaves the caret after
                ' the new text, so consecutive assignments append in order. The optional standard
                ' header goes right after the marker line.
                If optLogVSTHeader Then .SelectedText = STAT.SetLogHeader & vbNewLine
                ' With an empty selection, setting SelectionFont sets the font of the next
                ' inserted text. Each Bold/Regular pair therefore styles exactly the text assigned
                ' between the two settings.
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = ">>>>>>>>>>>>>>>>  " & Me.Text.ToUpper & "  <<<<<<<<<<<<<<<<"
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = vbNewLine & vbNewLine

                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                ' The title line appears only when a title was typed. Without one, the bold font
                ' set just above carries straight into the data-book label.
                If txtTitle.Text <> "" Then
                    .SelectedText = mainres.GetString("dialog.title")
                    .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                    .SelectedText = txtTitle.Text & vbNewLine
                End If

                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = mainres.GetString("dialog.databook")
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                ' The file name and sheet name are read again from the active MDI child, which is
                ' the same book LayoutBook holds.
                .SelectedText = CType(fMainForm.ActiveMdiChild, frmBook).FileName & vbNewLine

                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = mainres.GetString("dialog.activesheet")
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.SheetName & vbNewLine

                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = mainres.GetString("dialog.variable.selected") & vbNewLine
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)

                CurrentCellText = ""
                ' Row variables are listed with one tab and column variables with two. The list is
                ' built as one string and inserted with a single assignment.
                For Each CurrentRowCategory In lstRowCategoryList.Items
                    CurrentCellText &= vbTab & CurrentRowCategory.ColumnLabel & vbNewLine
                Next
                For Each CurrentColumnCategory In lstColumnCategoryList.Items
                    CurrentCellText &= vbTab & vbTab & CurrentColumnCategory.ColumnLabel & vbNewLine
                Next
                .SelectedText = CurrentCellText
                CurrentCellText = ""

            End With

#End Region

#Region "Set status bar parameters"

            With fMainForm.stbMain
                ' The progress bar starts at 0 and takes the place of the message panel. Both the
                ' exit section and the Catch swap the two panels back.
                .Panels("cbtStatusProgressBar").ProgressBarInfo.Value = 0
                .Panels("cbtStatusProgressBar").Visible = True
                .Panels("cbtStatusMsg").Visible = False
                .Refresh()
            End With

#End Region

#Region "Set progress bar counters"

            '*************************************************************************************************************
            '   TotalColumns: all the variables in the crosstabulation (equal to number of rows x number of columns)
            '*************************************************************************************************************

            Dim ColumnCounter, NumberOfSummaryColumns As Integer
            Dim TotalColumns As Integer
            ' Number of variable pairs, used as the progress denominator. It is never zero here,
            ' because both lists were checked to be non-empty.
            TotalColumns = lstColumnCategoryList.Items.Count * lstRowCategoryList.Items.Count
#End Region

#Region "Add page"

            ' Sheets are created only when saving is on and at least one of the four displays is
            ' chosen. The later save block sits under the same two conditions, so SheetView holds
            ' real sheets whenever it is written to.
            If chkSaveCellContent.Checked Then

                'If no options for content selected then quit IF statement
                If chkDisplayCount.Checked OrElse chkDisplayRowPercent.Checked OrElse _
                    chkDisplayColumnPercent.Checked OrElse chkDisplayTotalPercent.Checked Then

                    SheetCollection = New ArrayList
                    ' The selected storage item carries the target book in its Data. Nothing there
                    ' means a new data book is created. Book is not local to this method.
                    Book = CType(CType(cboStorage.SelectedItem, XData).Data, frmBook)

                    If Book Is Nothing Then Book = fMainForm.NewDataBook(False, 0)

                    ' For each row variable in turn, adds its levels followed by the optional
                    ' missing and error labels. The resulting length is the row count of every
                    ' saved sheet and must equal the sum of the CurrentRowCounter advances. For
                    ' example, two row variables with 3 and 2 levels, with only missing included,
                    ' give 3+1+2+1 = 7 rows.
                    Dim CurrentList As New ArrayList
                    For Each CurrentRowCategory In lstRowCategoryList.Items
                        If CurrentRowCategory.IsCategory Then
                            CurrentRowGroupLevels = CurrentRowCategory.Levels
                        Else
                            ' A non-category variable gets its levels from the data in its sheet
                            ' column. The same call is repeated for each pair, so both calls must
                            ' return the same list for the sheet size and the offsets to agree.
                            CurrentRowGroupLevels = STAT.GetColumnLevels(CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, CurrentRowCategory.ColumnIndex)
                        End If
                        CurrentList.InsertRange(CurrentList.Count, CurrentRowGroupLevels)
                        ' These labels are added per variable, not once per sheet, so each
                        ' variable's block carries its own missing and error rows.
                        If chkIncludeMissingValue.Checked Then CurrentList.Add(mainres.GetString("out.variable.missing"))
                        If chkIncludeErrorValue.Checked Then CurrentList.Add(mainres.GetString("out.variable.error"))
                    Next
                    ' Copied to a String array for FormatSheet. An empty list gives ReDim
                    ' xList(-1), which is a zero-length array.
                    ReDim xList(CurrentList.Count - 1)
                    For i As Integer = 0 To CurrentList.Count - 1
                        xList(i) = CurrentList.Item(i).ToString
                    Next

                    ' The same construction over the column variables gives the saved sheets'
                    ' column count. The CurrentSerieCounter advances for one row variable add up
                    ' to this length.
                    CurrentList = New ArrayList
                    For Each CurrentColumnCategory In lstColumnCategoryList.Items
                        If CurrentColumnCategory.IsCategory Then
                            CurrentColumnGroupLevels = CurrentColumnCategory.Levels
                        Else
                            CurrentColumnGroupLevels = STAT.GetColumnLevels(CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, CurrentColumnCategory.ColumnIndex)
                        End If
                        CurrentList.InsertRange(CurrentList.Count, CurrentColumnGroupLevels)
                        If chkIncludeMissingValue.Checked Then CurrentList.Add(mainres.GetString("out.variable.missing"))
                        If chkIncludeErrorValue.Checked Then CurrentList.Add(mainres.GetString("out.variable.error"))
                    Next
                    ReDim xList2(CurrentList.Count - 1)
                    For i As Integer = 0 To CurrentList.Count - 1
                        xList2(i) = CurrentList.Item(i).ToString
                    Next

                    'Add sheets
                    c = 0

                    ' ArrayList.Add returns the index of the new item, so each ReDim sizes
                    ' SheetView to the number of names added so far, and the last one leaves one
                    ' slot per chosen display. With count and %column chosen, Add returns 0 and
                    ' then 1, and SheetView ends with 2 slots. ReDim without Preserve discards
                    ' earlier slots, which is harmless because none has been filled yet.
                    If chkDisplayCount.Checked Then ReDim SheetView(SheetCollection.Add(localres.GetString("out.display.count")))
                    If chkDisplayRowPercent.Checked Then ReDim SheetView(SheetCollection.Add(localres.GetString("out.display.%row")))
                    If chkDisplayColumnPercent.Checked Then ReDim SheetView(SheetCollection.Add(localres.GetString("out.display.%column")))
                    If chkDisplayTotalPercent.Checked Then ReDim SheetView(SheetCollection.Add(localres.GetString("out.display.%total")))

                    ' Every sheet gets the full concatenated grid size and the same label arrays.
                    ' FormatSheet's last argument is False only for the first sheet. The sheet
                    ' name comes from the matching SheetCollection entry, so sheet order follows
                    ' check-box order.
                    For c = 0 To SheetView.Length - 1
                        SheetView(c) = New FarPoint.Win.Spread.SheetView
                        SheetView(c).Tag = New Summary(True)
                        ' The sheet is added to the book before its size and format are set.
                        Book.vspBook.Sheets.Add(SheetView(c))
                        SheetView(c).RowCount = xList.Length
                        SheetView(c).ColumnCount = xList2.Length
                        FormatSheet(SheetView(c), xList, xList2, If(c > 0, True, False))
                        SheetView(c).SheetName = SheetCollection(c).ToString
                        Book.SetChange(True, Book, SheetView(c))
                    Next

                    ' Once the sheets exist, the session tree nodes are rebuilt for the book. The
                    ' book node is expanded and selected only while the Session pane is pinned.
                    Dim BookNode As UltraTreeNode = STAT.GetBookNodeFrom(Book)
                    VST.AddSheetTreeNodes(BookNode)

                    If fMainForm.dockManager.ControlPanes("Session").Pinned = True Then
                        fMainForm.treData.Expanded = True
                        BookNode.Expanded = True
                        BookNode.Selected = True
                    End If

                End If

            End If

#End Region

#Region "Process the selected columns"

            ' The active sheet is evaluated once for the With, and all GetValue calls in the scan
            ' go through it.
            With CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet

                'Find total number of rows in the datasheet
                LastNonEmptyRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

                ' Outer loop over row variables. The inner loop pairs the current row variable
                ' with each column variable, producing one table, one set of tests and one chart
                ' per pair.
                For Each CurrentRowCategory In lstRowCategoryList.Items

                    'Read list of levels and assign multidimensional array index
                    CurrentRowFoundList = CurrentRowCategory.ColumnIndex

                    'Assign group levels
                    If CurrentRowCategory.IsCategory Then
                        xList = CurrentRowCategory.Levels
                    Else
                        xList = STAT.GetColumnLevels(CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, CurrentRowCategory.ColumnIndex)
                    End If
                    ' CurrentRowGroupLevels keeps the unextended array. ReDim Preserve below
                    ' assigns a new, longer array to xList only, so CurrentRowGroupLevels.Length
                    ' stays L while xList gets L+3 entries, and the array returned by Levels is
                    ' left as it was.
                    CurrentRowGroupLevels = xList
                    CurrentLevel = CurrentRowGroupLevels.Length

                    'Resize the levels' array to add two extra columns for missing and/or error values plus total
                    ReDim Preserve xList(CurrentLevel + 2)
                    ' Labels the missing, error and total slots so that label indexes match
                    ' CellContent row indexes in the tables and the chart.
                    xList(CurrentLevel) = mainres.GetString("out.variable.missing")
                    xList(CurrentLevel + 1) = mainres.GetString("out.variable.error")
                    xList(CurrentLevel + 2) = "Total"

                    ' ColumnCounter counts the pairs about to be processed, so the bar moves
                    ' before the work is done. With 2 row and 3 column variables, TotalColumns is
                    ' 6 and the bar shows 50% before the first row variable's pairs and 100%
                    ' before the second's.
                    ColumnCounter += lstColumnCategoryList.Items.Count
                    fMainForm.stbMain.Panels("cbtStatusProgressBar").ProgressBarInfo.Value = CInt((100 * ColumnCounter) / TotalColumns)
                    fMainForm.stbMain.Refresh()

                    ' The column offset restarts for each row variable, so each row variable's
                    ' blocks run left to right across the full sheet width.
                    CurrentSerieCounter = 0

                    ' Inner loop per column variable: rebuild the column labels, count the data
                    ' rows, then emit each requested output for this pair.
                    For Each CurrentColumnCategory In lstColumnCategoryList.Items

                        CurrentColumnFoundList = CurrentColumnCategory.ColumnIndex
                        If CurrentColumnCategory.IsCategory Then
                            xList2 = CurrentColumnCategory.Levels
                        Else
                            xList2 = STAT.GetColumnLevels(CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, CurrentColumnCategory.ColumnIndex)
                        End If

                        ' Same arrangement as for rows: CurrentColumnGroupLevels keeps length CL,
                        ' while xList2 grows to CL+3 entries whose last three are labelled below.
                        CurrentColumnGroupLevels = xList2

                        CurrentLevel = CurrentColumnGroupLevels.Length

                        'Resize the levels' array to add two extra columns for missing and/or error values plus total
                        ReDim Preserve xList2(CurrentLevel + 2)

                        ' ReDim without Preserve gives a fresh, zero-filled matrix for each pair.
                        ' Its size is (L+3) by (CL+3) because VB upper bounds are inclusive.
                        ReDim CellContent(CurrentRowGroupLevels.Length + 2, CurrentColumnGroupLevels.Length + 2)
                        xList2(CurrentLevel) = mainres.GetString("out.variable.missing")
                        xList2(CurrentLevel + 1) = mainres.GetString("out.variable.error")
                        xList2(CurrentLevel + 2) = "Total"

                        'CELL CONTENT HERE
                        'Scan each row
                        For RowIndex = 0 To LastNonEmptyRow - 1

                            ' A data row with an empty or Nothing row value goes to the missing
                            ' slot L. A value found in xList goes to that index, and any other
                            ' value goes to the error slot L+1. Array.IndexOf compares the exact
                            ' ToString text, case included. With levels {"A","B"}, the values "B",
                            ' "" and "C" land in slots 1, 2 and 3.
                            AllCellText = .GetValue(RowIndex, CurrentRowFoundList)
                            If AllCellText Is Nothing OrElse AllCellText.ToString = "" Then
                                CurrentRowFound = CurrentRowGroupLevels.Length
                            Else
                                CurrentRowFound = Array.IndexOf(xList, AllCellText.ToString)
                                If CurrentRowFound = -1 Then CurrentRowFound = CurrentRowGroupLevels.Length + 1
                            End If
                            ' The column value is classified the same way against xList2, using CL
                            ' and CL+1 for missing and error.
                            AllCellText = .GetValue(RowIndex, CurrentColumnFoundList)
                            If AllCellText Is Nothing OrElse AllCellText.ToString = "" Then
                                CurrentColumnFound = CurrentColumnGroupLevels.Length
                            Else
                                CurrentColumnFound = Array.IndexOf(xList2, AllCellText.ToString)
                                If CurrentColumnFound = -1 Then CurrentColumnFound = CurrentColumnGroupLevels.Length + 1
                            End If
                            ' Missing and error counts are always recorded here. Whether they take
                            ' part is decided only when the totals are built.
                            CellContent(CurrentRowFound, CurrentColumnFound) += 1

                        Next

REM#Region "Compute counters"

                        CurrentTotalRowCounter = 0
                        ' A slot takes part in the totals only if it is a level, or a missing or
                        ' error slot whose check box is on. Excluded slots keep their counts but
                        ' add nothing, so their own totals stay 0, which the empty-group filters
                        ' and the tests below rely on. With L = CL = 2, a row 0 of 3, 1 and 2
                        ' missing, and missing excluded, the row 0 total is 4, not 6.
                        For r = 0 To CurrentRowGroupLevels.Length + 1
                            'Exclude empty groups and based on include Missing value and include Error value
                            If r < CurrentRowGroupLevels.Length OrElse _
                                r = CurrentRowGroupLevels.Length AndAlso chkIncludeMissingValue.Checked OrElse _
                                r = CurrentRowGroupLevels.Length + 1 AndAlso chkIncludeErrorValue.Checked Then

                                For c = 0 To CurrentColumnGroupLevels.Length + 1
                                    'Exclude empty groups and based on include Missing value and include Error value
                                    If c < CurrentColumnGroupLevels.Length OrElse _
                                        c = CurrentColumnGroupLevels.Length AndAlso chkIncludeMissingValue.Checked OrElse _
                                        c = CurrentColumnGroupLevels.Length + 1 AndAlso chkIncludeErrorValue.Checked Then

                                        ' Each included cell is added at the same moment to its
                                        ' row total, its column total and the grand total, which
                                        ' keeps all three consistent.
                                        CellContent(r, CurrentColumnGroupLevels.Length + 2) += CellContent(r, c)
                                        CellContent(CurrentRowGroupLevels.Length + 2, c) += CellContent(r, c)
                                        'In order to duplicate SPSS version 14.0 - Don't add the total column variable that don't
                                        'appear in the crosstab
                                        CurrentTotalRowCounter += CellContent(r, c)

                                    End If
                                Next

                            End If

                        Next

                        ' The grand total goes into the corner cell. A zero grand total hides the
                        ' Total row and column in every table.
                        CellContent(CurrentRowGroupLevels.Length + 2, CurrentColumnGroupLevels.Length + 2) = CurrentTotalRowCounter
                        ' The header and value loops test this copy for the Total column and
                        ' CurrentTotalRowCounter for the Total row. Both hold the same value.
                        CurrentTotalColumnCounter = CurrentTotalRowCounter

REM #End Region

#Region "Cell content and chart"

                        ' The tables section runs when at least one of the four displays is
                        ' chosen. The saving and the legend sit inside it as well.
                        If chkDisplayCount.Checked Or chkDisplayRowPercent.Checked Or chkDisplayColumnPercent.Checked Or chkDisplayTotalPercent.Checked Then

#Region "Display cell content"

                            With LogTextBox
                                .SelectedText = vbNewLine & vbNewLine
                                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                                .SelectedText = localres.GetString("out.display.crosstab") & vbNewLine
                                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                                ' The heading names the row variable and then the column variable
                                ' of this pair.
                                .SelectedText = localres.GetString("out.display.row") & CurrentRowCategory.ColumnLabel & vbTab
                                .SelectedText = localres.GetString("out.display.column") & CurrentColumnCategory.ColumnLabel & vbNewLine
                                .SelectedText = vbNewLine
                            End With

                            'Compute number for summary columns
                            NumberOfSummaryColumns = 0
                            ' Counts the chosen displays. With more than one, each table row spans
                            ' several lines and a blank line separates one row group from the
                            ' next.
                            If chkDisplayCount.Checked Then NumberOfSummaryColumns += 1
                            If chkDisplayRowPercent.Checked Then NumberOfSummaryColumns += 1
                            If chkDisplayColumnPercent.Checked Then NumberOfSummaryColumns += 1
                            If chkDisplayTotalPercent.Checked Then NumberOfSummaryColumns += 1

                            'Determine if translating into a crossstab table or
                            'if one column is enough to fit all the summaries
                            Dim IsCrossTable As Boolean = If(NumberOfSummaryColumns > 1, True, False)

                            CurrentCellText = ""

                            ' A column slot is shown unless it is an empty group being excluded.
                            ' It must also be a level, an included missing or error slot, or the
                            ' Total column when the grand total is positive. Labels are cut to 16
                            ' characters. The same two-part test is repeated on every data line so
                            ' that headers and values stay aligned, and a change to it must be
                            ' made in every copy.
                            For c = 0 To CurrentColumnGroupLevels.Length + 2
                                'Exclude empty groups and based on include Missing value and include Error value
                                If CellContent(CurrentRowGroupLevels.Length + 2, c) > 0 OrElse Not bExcludeEmptyGroup Then
                                    If c < CurrentColumnGroupLevels.Length OrElse _
                                        c = CurrentColumnGroupLevels.Length AndAlso chkIncludeMissingValue.Checked OrElse _
                                        c = CurrentColumnGroupLevels.Length + 1 AndAlso chkIncludeErrorValue.Checked OrElse _
                                        c = CurrentColumnGroupLevels.Length + 2 AndAlso CurrentTotalColumnCounter > 0 Then

                                        'Add column header including the new ones printing missing and error category
                                        CurrentCellText &= vbTab & Strings.Left(xList2(c), 16)

                                    End If
                                End If
                            Next

                            CurrentCellText &= vbNewLine

                            ' Row slots use the same test, applied to row totals and including the
                            ' Total row L+2. In that row the figures are column totals, so its
                            ' %row shows each column total over the grand total.
                            For r = 0 To CurrentRowGroupLevels.Length + 2

                                'Exclude empty groups and based on include Missing value and include Error value
                                If CellContent(r, CurrentColumnGroupLevels.Length + 2) > 0 OrElse Not bExcludeEmptyGroup Then

                                    If r < CurrentRowGroupLevels.Length OrElse _
                                        r = CurrentRowGroupLevels.Length AndAlso chkIncludeMissingValue.Checked OrElse _
                                        r = CurrentRowGroupLevels.Length + 1 AndAlso chkIncludeErrorValue.Checked OrElse _
                                        r = CurrentRowGroupLevels.Length + 2 AndAlso CurrentTotalRowCounter > 0 Then

                                        ' The row label starts the line. Each chosen display then
                                        ' adds its own tab-separated line beneath it, starting
                                        ' with a tab so the figures sit under the header.
                                        CurrentCellText &= Strings.Left(xList(r), 16)

                                        'COUNT
                                        If chkDisplayCount.Checked Then
                                            CurrentCellText &= vbTab
                                            For c = 0 To CurrentColumnGroupLevels.Length + 2
                                                'Exclude empty groups and based on include Missing value and include Error value
                                                If (CellContent(CurrentRowGroupLevels.Length + 2, c) > 0 Or Not bExcludeEmptyGroup) Then
                                                    If c < CurrentColumnGroupLevels.Length OrElse _
                                                        c = CurrentColumnGroupLevels.Length AndAlso chkIncludeMissingValue.Checked OrElse _
                                                        c = CurrentColumnGroupLevels.Length + 1 AndAlso chkIncludeErrorValue.Checked OrElse _
                                                        c = CurrentColumnGroupLevels.Length + 2 AndAlso CurrentTotalColumnCounter > 0 Then
                                                        ' Counts are printed without decimals and with
                                                        ' FormatNumber's default tri-state settings.
                                                        CurrentCellText &= FormatNumber(CellContent(r, c), 0, , , ) & vbTab
                                                    End If
                                                End If
                                            Next
                                            CurrentCellText &= vbNewLine
                                        End If

                                        '% ROW
                                        If chkDisplayRowPercent.Checked Then
                                            CurrentCellText &= vbTab
                                            For c = 0 To CurrentColumnGroupLevels.Length + 2
                                                'Exclude empty groups and based on include Missing value and include Error value
                                                If (CellContent(CurrentRowGroupLevels.Length + 2, c) > 0 Or Not bExcludeEmptyGroup) Then
                                                    If c < CurrentColumnGroupLevels.Length OrElse _
                                                        c = CurrentColumnGroupLevels.Length AndAlso chkIncludeMissingValue.Checked OrElse _
                                                        c = CurrentColumnGroupLevels.Length + 1 AndAlso chkIncludeErrorValue.Checked OrElse _
                                                        c = CurrentColumnGroupLevels.Length + 2 AndAlso CurrentTotalColumnCounter > 0 Then
                                                        ' Row percent is the cell over its row total, left
                                                        ' blank when the row total is 0. Row 0 with 3 and 1
                                                        ' (total 4) gives 75 and 25, and 100 in the Total
                                                        ' column. IIf evaluates both of its arguments, so
                                                        ' the division is computed even when the blank is
                                                        ' kept.
                                                        CurrentCellText &= CStr(IIf(CellContent(r, CurrentColumnGroupLevels.Length + 2) = 0, "", FormatNumber(CellContent(r, c) / CellContent(r, CurrentColumnGroupLevels.Length + 2) * 100, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits))) & vbTab
                                                    End If
                                                End If
                                            Next
                                            CurrentCellText &= vbNewLine
                                        End If

                                        '% COLUMN
                                        If chkDisplayColumnPercent.Checked Then
                                            CurrentCellText &= vbTab
                                            For c = 0 To CurrentColumnGroupLevels.Length + 2
                                                'Exclude empty groups and based on include Missing value and include Error value
                                                If (CellContent(CurrentRowGroupLevels.Length + 2, c) > 0 Or Not bExcludeEmptyGroup) Then
                                                    If c < CurrentColumnGroupLevels.Length OrElse _
                                                        c = CurrentColumnGroupLevels.Length AndAlso chkIncludeMissingValue.Checked OrElse _
                                                        c = CurrentColumnGroupLevels.Length + 1 AndAlso chkIncludeErrorValue.Checked OrElse _
                                                        c = CurrentColumnGroupLevels.Length + 2 AndAlso CurrentTotalColumnCounter > 0 Then
                                                        ' Column percent is the cell over its column total,
                                                        ' taken from row L+2. In the Total column this
                                                        ' becomes the row total over the grand total. It is
                                                        ' blank when the column total is 0.
                                                        CurrentCellText &= CStr(IIf(CellContent(CurrentRowGroupLevels.Length + 2, c) = 0, "", FormatNumber(CellContent(r, c) / CellContent(CurrentRowGroupLevels.Length + 2, c) * 100, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits))) & vbTab
                                                    End If
                                                End If
                                            Next
                                            CurrentCellText &= vbNewLine
                                        End If

                                        '% TOTAL
                                        If chkDisplayTotalPercent.Checked Then
                                            CurrentCellText &= vbTab
                                            For c = 0 To CurrentColumnGroupLevels.Length + 2
                                                'Exclude empty groups and based on include Missing value and include Error value
                                                If (CellContent(CurrentRowGroupLevels.Length + 2, c) > 0 Or Not bExcludeEmptyGroup) Then
                                                    If c < CurrentColumnGroupLevels.Length OrElse _
                                                        c = CurrentColumnGroupLevels.Length AndAlso chkIncludeMissingValue.Checked OrElse _
                                                        c = CurrentColumnGroupLevels.Length + 1 AndAlso chkIncludeErrorValue.Checked OrElse _
                                                        c = CurrentColumnGroupLevels.Length + 2 AndAlso CurrentTotalColumnCounter > 0 Then
                                                        ' Total percent is the cell over the grand total,
                                                        ' while the blank test looks at the column total. A
                                                        ' cell of 3 with a grand total of 8 gives 37.5.
                                                        CurrentCellText &= CStr(IIf(CellContent(CurrentRowGroupLevels.Length + 2, c) = 0, "", FormatNumber(CellContent(r, c) / CurrentTotalRowCounter * 100, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits))) & vbTab
                                                    End If
                                                End If
                                            Next
                                            CurrentCellText &= vbNewLine
                                        End If

                                        ' With several lines per row, a blank line closes the row
                                        ' group.
                                        If IsCrossTable Then
                                            CurrentCellText &= vbNewLine
                                        End If

                                    End If

                                End If
                            Next

                            ' The whole table is built as one string and inserted at once in the
                            ' current Regular font.
                            LogTextBox.SelectedText = CurrentCellText
                            CurrentCellText = ""

#End Region

#Region "Save cell content"

                            ' Saved sheets hold only the level, missing and error slots, never the
                            ' Total row or column. Missing and error are packed together: an
                            ' excluded missing slot takes no sheet column, so the error figure
                            ' moves into its place.
                            If chkSaveCellContent.Checked Then

                                'Print all normal columns
                                For r = 0 To CurrentRowGroupLevels.Length - 1
                                    ' For each cell, SheetIndex walks the chosen displays in
                                    ' SheetCollection order. Each figure goes to its own sheet at
                                    ' the same position, row r + CurrentRowCounter and column c +
                                    ' CurrentSerieCounter.
                                    For c = 0 To CurrentColumnGroupLevels.Length - 1
                                        SheetIndex = 0
                                        If chkDisplayCount.Checked Then
                                            ' The count sheet gets FormatNumber text with no
                                            ' decimals, not a numeric value.
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, FormatNumber(CellContent(r, c), 0, , , ))
                                            SheetIndex += 1
                                        End If
                                        If chkDisplayRowPercent.Checked Then
                                            ' The percentage sheets reuse the exact formulas and
                                            ' blank rules of the log table, so the saved text
                                            ' matches what is printed.
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, CStr(IIf(CellContent(r, CurrentColumnGroupLevels.Length + 2) = 0, "", FormatNumber(CellContent(r, c) / CellContent(r, CurrentColumnGroupLevels.Length + 2) * 100, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits))))
                                            SheetIndex += 1
                                        End If
                                        If chkDisplayColumnPercent.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, CStr(IIf(CellContent(CurrentRowGroupLevels.Length + 2, c) = 0, "", FormatNumber(CellContent(r, c) / CellContent(CurrentRowGroupLevels.Length + 2, c) * 100, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits))))
                                            SheetIndex += 1
                                        End If
                                        If chkDisplayTotalPercent.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, CStr(IIf(CellContent(CurrentRowGroupLevels.Length + 2, c) = 0, "", FormatNumber(CellContent(r, c) / CurrentTotalRowCounter * 100, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits))))
                                        End If
                                    Next

                                    ' After the For loop c equals CL, the first column past the
                                    ' levels. The missing figure is written there and c is
                                    ' advanced, so the error figure lands right after it, or at CL
                                    ' when missing is excluded.
                                    If chkIncludeMissingValue.Checked Then
                                        SheetIndex = 0
                                        If chkDisplayCount.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, FormatNumber(CellContent(r, CurrentColumnGroupLevels.Length), 0, , , ))
                                            SheetIndex += 1
                                        End If
                                        If chkDisplayRowPercent.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, CStr(IIf(CellContent(r, CurrentColumnGroupLevels.Length + 2) = 0, "", FormatNumber(CellContent(r, CurrentColumnGroupLevels.Length) / CellContent(r, CurrentColumnGroupLevels.Length + 2) * 100, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits))))
                                            SheetIndex += 1
                                        End If
                                        If chkDisplayColumnPercent.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, CStr(IIf(CellContent(CurrentRowGroupLevels.Length + 2, CurrentColumnGroupLevels.Length) = 0, "", FormatNumber(CellContent(r, CurrentColumnGroupLevels.Length) / CellContent(CurrentRowGroupLevels.Length + 2, CurrentColumnGroupLevels.Length) * 100, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits))))
                                            SheetIndex += 1
                                        End If
                                        If chkDisplayTotalPercent.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, CStr(IIf(CellContent(CurrentRowGroupLevels.Length + 2, CurrentColumnGroupLevels.Length) = 0, "", FormatNumber(CellContent(r, CurrentColumnGroupLevels.Length) / CurrentTotalRowCounter * 100, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits))))
                                        End If
                                        c += 1
                                    End If

                                    ' The error column reads CellContent column CL+1, at whichever
                                    ' sheet column c has reached.
                                    If chkIncludeErrorValue.Checked Then
                                        SheetIndex = 0
                                        If chkDisplayCount.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, FormatNumber(CellContent(r, CurrentColumnGroupLevels.Length + 1), 0, , , ))
                                            SheetIndex += 1
                                        End If
                                        If chkDisplayRowPercent.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, CStr(IIf(CellContent(r, CurrentColumnGroupLevels.Length + 2) = 0, "", FormatNumber(CellContent(r, CurrentColumnGroupLevels.Length + 1) / CellContent(r, CurrentColumnGroupLevels.Length + 2) * 100, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits))))
                                            SheetIndex += 1
                                        End If
                                        If chkDisplayColumnPercent.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, CStr(IIf(CellContent(CurrentRowGroupLevels.Length + 2, CurrentColumnGroupLevels.Length + 1) = 0, "", FormatNumber(CellContent(r, CurrentColumnGroupLevels.Length + 1) / CellContent(CurrentRowGroupLevels.Length + 2, CurrentColumnGroupLevels.Length + 1) * 100, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits))))
                                            SheetIndex += 1
                                        End If
                                        If chkDisplayTotalPercent.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, CStr(IIf(CellContent(CurrentRowGroupLevels.Length + 2, CurrentColumnGroupLevels.Length + 1) = 0, "", FormatNumber(CellContent(r, CurrentColumnGroupLevels.Length + 1) / CurrentTotalRowCounter * 100, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits))))
                                        End If
                                    End If

                                Next

                                'Print missing value row
                                If chkIncludeMissingValue.Checked Then
                                    ' After the row loop r equals L. The missing row goes to sheet
                                    ' row L + CurrentRowCounter and reads CellContent row L, and r
                                    ' is then advanced for the error row.
                                    For c = 0 To CurrentColumnGroupLevels.Length - 1
                                        SheetIndex = 0
                                        If chkDisplayCount.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, FormatNumber(CellContent(CurrentRowGroupLevels.Length, c), 0, , , ))
                                            SheetIndex += 1
                                        End If
                                        If chkDisplayRowPercent.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, CStr(IIf(CellContent(CurrentRowGroupLevels.Length, CurrentColumnGroupLevels.Length + 2) = 0, "", FormatNumber(CellContent(CurrentRowGroupLevels.Length, c) / CellContent(CurrentRowGroupLevels.Length, CurrentColumnGroupLevels.Length + 2) * 100, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits))))
                                            SheetIndex += 1
                                        End If
                                        If chkDisplayColumnPercent.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, CStr(IIf(CellContent(CurrentRowGroupLevels.Length + 2, c) = 0, "", FormatNumber(CellContent(CurrentRowGroupLevels.Length, c) / CellContent(CurrentRowGroupLevels.Length + 2, c) * 100, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits))))
                                            SheetIndex += 1
                                        End If
                                        If chkDisplayTotalPercent.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, CStr(IIf(CellContent(CurrentRowGroupLevels.Length + 2, c) = 0, "", FormatNumber(CellContent(CurrentRowGroupLevels.Length, c) / CurrentTotalRowCounter * 100, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits))))
                                        End If
                                    Next

                                    ' The missing-row by missing-column cell, followed by the same
                                    ' c packing used in the level rows.
                                    If chkIncludeMissingValue.Checked Then
                                        SheetIndex = 0
                                        If chkDisplayCount.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, FormatNumber(CellContent(CurrentRowGroupLevels.Length, CurrentColumnGroupLevels.Length), 0, , , ))
                                            SheetIndex += 1
                                        End If
                                        If chkDisplayRowPercent.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, CStr(IIf(CellContent(CurrentRowGroupLevels.Length, CurrentColumnGroupLevels.Length + 2) = 0, "", FormatNumber(CellContent(CurrentRowGroupLevels.Length, CurrentColumnGroupLevels.Length) / CellContent(CurrentRowGroupLevels.Length, CurrentColumnGroupLevels.Length + 2) * 100, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits))))
                                            SheetIndex += 1
                                        End If
                                        If chkDisplayColumnPercent.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, CStr(IIf(CellContent(CurrentRowGroupLevels.Length + 2, CurrentColumnGroupLevels.Length) = 0, "", FormatNumber(CellContent(CurrentRowGroupLevels.Length, CurrentColumnGroupLevels.Length) / CellContent(CurrentRowGroupLevels.Length + 2, CurrentColumnGroupLevels.Length) * 100, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits))))
                                            SheetIndex += 1
                                        End If
                                        If chkDisplayTotalPercent.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, CStr(IIf(CellContent(CurrentRowGroupLevels.Length + 2, CurrentColumnGroupLevels.Length) = 0, "", FormatNumber(CellContent(CurrentRowGroupLevels.Length, CurrentColumnGroupLevels.Length) / CurrentTotalRowCounter * 100, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits))))
                                        End If
                                        c += 1
                                    End If

                                    ' The missing-row by error-column cell, at c = CL or CL+1
                                    ' depending on whether missing took a column.
                                    If chkIncludeErrorValue.Checked Then
                                        SheetIndex = 0
                                        If chkDisplayCount.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, FormatNumber(CellContent(CurrentRowGroupLevels.Length, CurrentColumnGroupLevels.Length + 1), 0, , , ))
                                            SheetIndex += 1
                                        End If
                                        If chkDisplayRowPercent.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, CStr(IIf(CellContent(CurrentRowGroupLevels.Length, CurrentColumnGroupLevels.Length + 2) = 0, "", FormatNumber(CellContent(CurrentRowGroupLevels.Length, CurrentColumnGroupLevels.Length + 1) / CellContent(CurrentRowGroupLevels.Length, CurrentColumnGroupLevels.Length + 2) * 100, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits))))
                                            SheetIndex += 1
                                        End If
                                        If chkDisplayColumnPercent.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, CStr(IIf(CellContent(CurrentRowGroupLevels.Length + 2, CurrentColumnGroupLevels.Length + 1) = 0, "", FormatNumber(CellContent(CurrentRowGroupLevels.Length, CurrentColumnGroupLevels.Length + 1) / CellContent(CurrentRowGroupLevels.Length + 2, CurrentColumnGroupLevels.Length + 1) * 100, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits))))
                                            SheetIndex += 1
                                        End If
                                        If chkDisplayTotalPercent.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, CStr(IIf(CellContent(CurrentRowGroupLevels.Length + 2, CurrentColumnGroupLevels.Length + 1) = 0, "", FormatNumber(CellContent(CurrentRowGroupLevels.Length, CurrentColumnGroupLevels.Length + 1) / CurrentTotalRowCounter * 100, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits))))
                                        End If
                                    End If

                                    ' Moves down one sheet row so the error row follows directly,
                                    ' or sits at row L when missing is excluded.
                                    r += 1
                                End If

                                'Print error value row
                                If chkIncludeErrorValue.Checked Then
                                    ' The error row reads CellContent row L+1, with the same
                                    ' column positions and packing as the rows above.
                                    For c = 0 To CurrentColumnGroupLevels.Length - 1
                                        SheetIndex = 0
                                        If chkDisplayCount.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, FormatNumber(CellContent(CurrentRowGroupLevels.Length + 1, c), 0, , , ))
                                            SheetIndex += 1
                                        End If
                                        If chkDisplayRowPercent.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, CStr(IIf(CellContent(CurrentRowGroupLevels.Length + 1, CurrentColumnGroupLevels.Length + 2) = 0, "", FormatNumber(CellContent(CurrentRowGroupLevels.Length + 1, c) / CellContent(CurrentRowGroupLevels.Length + 1, CurrentColumnGroupLevels.Length + 2) * 100, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits))))
                                            SheetIndex += 1
                                        End If
                                        If chkDisplayColumnPercent.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, CStr(IIf(CellContent(CurrentRowGroupLevels.Length + 2, c) = 0, "", FormatNumber(CellContent(CurrentRowGroupLevels.Length + 1, c) / CellContent(CurrentRowGroupLevels.Length + 2, c) * 100, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits))))
                                            SheetIndex += 1
                                        End If
                                        If chkDisplayTotalPercent.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, CStr(IIf(CellContent(CurrentRowGroupLevels.Length + 2, c) = 0, "", FormatNumber(CellContent(CurrentRowGroupLevels.Length + 1, c) / CurrentTotalRowCounter * 100, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits))))
                                        End If
                                    Next

                                    ' This inner test is the missing column of the error row, not
                                    ' the missing row.
                                    If chkIncludeMissingValue.Checked Then
                                        SheetIndex = 0
                                        If chkDisplayCount.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, FormatNumber(CellContent(CurrentRowGroupLevels.Length + 1, CurrentColumnGroupLevels.Length), 0, , , ))
                                            SheetIndex += 1
                                        End If
                                        If chkDisplayRowPercent.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, CStr(IIf(CellContent(CurrentRowGroupLevels.Length + 1, CurrentColumnGroupLevels.Length + 2) = 0, "", FormatNumber(CellContent(CurrentRowGroupLevels.Length + 1, CurrentColumnGroupLevels.Length) / CellContent(CurrentRowGroupLevels.Length + 1, CurrentColumnGroupLevels.Length + 2) * 100, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits))))
                                            SheetIndex += 1
                                        End If
                                        If chkDisplayColumnPercent.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, CStr(IIf(CellContent(CurrentRowGroupLevels.Length + 2, CurrentColumnGroupLevels.Length) = 0, "", FormatNumber(CellContent(CurrentRowGroupLevels.Length + 1, CurrentColumnGroupLevels.Length) / CellContent(CurrentRowGroupLevels.Length + 2, CurrentColumnGroupLevels.Length) * 100, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits))))
                                            SheetIndex += 1
                                        End If
                                        If chkDisplayTotalPercent.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, CStr(IIf(CellContent(CurrentRowGroupLevels.Length + 2, CurrentColumnGroupLevels.Length) = 0, "", FormatNumber(CellContent(CurrentRowGroupLevels.Length + 1, CurrentColumnGroupLevels.Length) / CurrentTotalRowCounter * 100, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits))))
                                        End If
                                        c += 1
                                    End If

                                    ' The error-row by error-column cell, the last figure of this
                                    ' pair's block.
                                    If chkIncludeErrorValue.Checked Then
                                        SheetIndex = 0
                                        If chkDisplayCount.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, FormatNumber(CellContent(CurrentRowGroupLevels.Length + 1, CurrentColumnGroupLevels.Length + 1), 0, , , ))
                                            SheetIndex += 1
                                        End If
                                        If chkDisplayRowPercent.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, CStr(IIf(CellContent(CurrentRowGroupLevels.Length + 1, CurrentColumnGroupLevels.Length + 2) = 0, "", FormatNumber(CellContent(CurrentRowGroupLevels.Length + 1, CurrentColumnGroupLevels.Length + 1) / CellContent(CurrentRowGroupLevels.Length + 1, CurrentColumnGroupLevels.Length + 2) * 100, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits))))
                                            SheetIndex += 1
                                        End If
                                        If chkDisplayColumnPercent.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, CStr(IIf(CellContent(CurrentRowGroupLevels.Length + 2, CurrentColumnGroupLevels.Length + 1) = 0, "", FormatNumber(CellContent(CurrentRowGroupLevels.Length + 1, CurrentColumnGroupLevels.Length + 1) / CellContent(CurrentRowGroupLevels.Length + 2, CurrentColumnGroupLevels.Length + 1) * 100, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits))))
                                            SheetIndex += 1
                                        End If
                                        If chkDisplayTotalPercent.Checked Then
                                            SheetView(SheetIndex).SetValue(r + CurrentRowCounter, c + CurrentSerieCounter, CStr(IIf(CellContent(CurrentRowGroupLevels.Length + 2, CurrentColumnGroupLevels.Length + 1) = 0, "", FormatNumber(CellContent(CurrentRowGroupLevels.Length + 1, CurrentColumnGroupLevels.Length + 1) / CurrentTotalRowCounter * 100, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits))))
                                        End If
                                    End If

                                End If

                            End If

#End Region

                            'REFERENCE
                            With LogTextBox
                                ' A single-line layout ends rows without a blank line, so one is
                                ' added here before the legend.
                                If Not IsCrossTable Then .SelectedText = vbNewLine
                                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                                ' The legend lists the chosen figures in the order they appear
                                ' under each row label.
                                .SelectedText = localres.GetString("out.cell.contents") & vbNewLine
                                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                                If chkDisplayCount.Checked Then .SelectedText = Space(7) & localres.GetString("out.display.count") & vbNewLine
                                If chkDisplayRowPercent.Checked Then .SelectedText = Space(7) & localres.GetString("out.display.%row") & vbNewLine
                                If chkDisplayColumnPercent.Checked Then .SelectedText = Space(7) & localres.GetString("out.display.%column") & vbNewLine
                                If chkDisplayTotalPercent.Checked Then .SelectedText = Space(7) & localres.GetString("out.display.%total") & vbNewLine
                            End With

                        End If

#End Region

#Region "Chi-square - Display cell content"

                        ' The chi-square cell table is built the same way as the display table.
                        ' Its lines are count, expected count and standardized residual, and two
                        ' or more chosen lines make it a cross table.
                        If chkChi2Count.Checked Or chkChi2ExpectedCount.Checked Or chkChi2StandardizedResidual.Checked Then

                            With LogTextBox
                                .SelectedText = vbNewLine & vbNewLine
                                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                                .SelectedText = localres.GetString("out.chi2.analysis") & vbNewLine
                                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                                .SelectedText = localres.GetString("out.display.row") & CurrentRowCategory.ColumnLabel & vbTab
                                .SelectedText = localres.GetString("out.display.column") & CurrentColumnCategory.ColumnLabel & vbNewLine
                            End With

                            'Determine if translating into a crossstab table or
                            'if one column is enough to fit all the summaries
                            Dim IsCrossTable As Boolean = If(chkChi2Count.Checked AndAlso chkChi2ExpectedCount.Checked OrElse _
                                chkChi2Count.Checked AndAlso chkChi2StandardizedResidual.Checked OrElse _
                                chkChi2ExpectedCount.Checked AndAlso chkChi2StandardizedResidual.Checked, True, False)

                            CurrentCellText = ""

                            ' Same column test and 16-character labels as the display table, so
                            ' the chi-square header matches its value lines.
                            For c = 0 To CurrentColumnGroupLevels.Length + 2
                                'Exclude empty groups and based on include Missing value and include Error value
                                If CellContent(CurrentRowGroupLevels.Length + 2, c) > 0 OrElse Not bExcludeEmptyGroup Then
                                    If c < CurrentColumnGroupLevels.Length OrElse _
                                        c = CurrentColumnGroupLevels.Length AndAlso chkIncludeMissingValue.Checked OrElse _
                                        c = CurrentColumnGroupLevels.Length + 1 AndAlso chkIncludeErrorValue.Checked OrElse _
                                        c = CurrentColumnGroupLevels.Length + 2 AndAlso CurrentTotalColumnCounter > 0 Then

                                        'Add column header including the new ones printing missing and error category
                                        CurrentCellText &= vbTab & Strings.Left(xList2(c), 16)

                                    End If
                                End If
                            Next

                            CurrentCellText &= vbNewLine

                            ' Same row test on row totals, including the Total row when the grand
                            ' total is positive.
                            For r = 0 To CurrentRowGroupLevels.Length + 2

                                'Exclude empty groups and based on include Missing value and include Error value
                                If CellContent(r, CurrentColumnGroupLevels.Length + 2) > 0 OrElse Not bExcludeEmptyGroup Then
                                    If r < CurrentRowGroupLevels.Length OrElse _
                                        r = CurrentRowGroupLevels.Length AndAlso chkIncludeMissingValue.Checked OrElse _
                                        r = CurrentRowGroupLevels.Length + 1 AndAlso chkIncludeErrorValue.Checked OrElse _
                                        r = CurrentRowGroupLevels.Length + 2 AndAlso CurrentTotalRowCounter > 0 Then

                                        CurrentCellText &= Strings.Left(xList(r), 16)

                                        'COUNT
                                        If chkChi2Count.Checked Then
                                            CurrentCellText &= vbTab
                                            For c = 0 To CurrentColumnGroupLevels.Length + 2
                                                'Exclude empty groups and based on include Missing value and include Error value
                                                If (CellContent(CurrentRowGroupLevels.Length + 2, c) > 0 Or Not bExcludeEmptyGroup) Then
                                                    If c < CurrentColumnGroupLevels.Length OrElse _
                                                        c = CurrentColumnGroupLevels.Length AndAlso chkIncludeMissingValue.Checked OrElse _
                                                        c = CurrentColumnGroupLevels.Length + 1 AndAlso chkIncludeErrorValue.Checked OrElse _
                                                        c = CurrentColumnGroupLevels.Length + 2 AndAlso CurrentTotalColumnCounter > 0 Then
                                                        CurrentCellText &= FormatNumber(CellContent(r, c), 0, , , ) & vbTab
                                                    End If
                                                End If
                                            Next
                                            CurrentCellText &= vbNewLine
                                        End If

                                        'EXPECTED COUNT
                                        If chkChi2ExpectedCount.Checked Then
                                            CurrentCellText &= vbTab
                                            For c = 0 To CurrentColumnGroupLevels.Length + 2
                                                'Exclude empty groups and based on include Missing value and include Error value
                                                If (CellContent(CurrentRowGroupLevels.Length + 2, c) > 0 Or Not bExcludeEmptyGroup) Then
                                                    If c < CurrentColumnGroupLevels.Length OrElse _
                                                        c = CurrentColumnGroupLevels.Length AndAlso chkIncludeMissingValue.Checked OrElse _
                                                        c = CurrentColumnGroupLevels.Length + 1 AndAlso chkIncludeErrorValue.Checked OrElse _
                                                        c = CurrentColumnGroupLevels.Length + 2 AndAlso CurrentTotalColumnCounter > 0 Then
                                                        ' Expected count is column total times row total
                                                        ' over grand total. A row total of 4, a column total
                                                        ' of 3 and a grand total of 8 give 1.5. Unlike the
                                                        ' percentages, these lines have no blank for zero
                                                        ' totals.
                                                        CurrentCellText &= FormatNumber(CellContent(CurrentRowGroupLevels.Length + 2, c) * CellContent(r, CurrentColumnGroupLevels.Length + 2) / CurrentTotalRowCounter, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits) & vbTab
                                                    End If
                                                End If
                                            Next
                                            CurrentCellText &= vbNewLine
                                        End If

                                        'STANDARIZED RESIDUAL
                                        If chkChi2StandardizedResidual.Checked Then
                                            CurrentCellText &= vbTab
                                            For c = 0 To CurrentColumnGroupLevels.Length + 2
                                                'Exclude empty groups and based on include Missing value and include Error value
                                                If (CellContent(CurrentRowGroupLevels.Length + 2, c) > 0 Or Not bExcludeEmptyGroup) Then
                                                    If c < CurrentColumnGroupLevels.Length OrElse _
                                                        c = CurrentColumnGroupLevels.Length AndAlso chkIncludeMissingValue.Checked OrElse _
                                                        c = CurrentColumnGroupLevels.Length + 1 AndAlso chkIncludeErrorValue.Checked OrElse _
                                                        c = CurrentColumnGroupLevels.Length + 2 AndAlso CurrentTotalColumnCounter > 0 Then
                                                        ' The scratch variable first holds the expected
                                                        ' count E, then the residual (observed − E)/√E. With
                                                        ' 3 observed and E = 1.5, that is 1.5/1.2247 ≈
                                                        ' 1.2247.
                                                        CurrentTotalColumnCounterDouble = (CellContent(CurrentRowGroupLevels.Length + 2, c) * CellContent(r, CurrentColumnGroupLevels.Length + 2)) / CurrentTotalRowCounter
                                                        CurrentTotalColumnCounterDouble = (CellContent(r, c) - CurrentTotalColumnCounterDouble) / System.Math.Sqrt((CellContent(CurrentRowGroupLevels.Length + 2, c) * CellContent(r, CurrentColumnGroupLevels.Length + 2)) / CurrentTotalRowCounter)
                                                        CurrentCellText &= FormatNumber(CurrentTotalColumnCounterDouble, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits) & vbTab
                                                    End If
                                                End If
                                            Next
                                            CurrentCellText &= vbNewLine
                                        End If

                                        If IsCrossTable Then
                                            CurrentCellText &= vbNewLine
                                        End If

                                    End If

                                End If
                            Next

                            ' The chi-square table is inserted as one string, followed by its own
                            ' legend.
                            LogTextBox.SelectedText = CurrentCellText
                            CurrentCellText = ""

                            'REFERENCE
                            With LogTextBox
                                .SelectedText = vbNewLine
                                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                                .SelectedText = localres.GetString("out.cell.contents") & vbNewLine
                                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                                If chkChi2Count.Checked Then .SelectedText = Space(7) & localres.GetString("out.chi2.count") & vbNewLine
                                If chkChi2ExpectedCount.Checked Then .SelectedText = Space(7) & localres.GetString("out.chi2.expected") & vbNewLine
                                If chkChi2StandardizedResidual.Checked Then .SelectedText = Space(7) & localres.GetString("out.chi2.residual") & vbNewLine
                            End With

                        End If

#End Region

#Region "Chi-square - Chi-square test"

                        ' The tests use only the slots that took part in the totals and have a
                        ' nonzero total. The Total slot L+2 is left out by the loop bounds.
                        If chkTestPearson.Checked Or chkTestLikelihoodRatio.Checked Then

                            With LogTextBox
                                .SelectedText = vbNewLine
                                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                                .SelectedText = localres.GetString("out.test.chi2") & vbNewLine
                                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                                .SelectedText = vbTab & localres.GetString("out.test.stat") & vbTab & localres.GetString("out.test.df") & vbTab & localres.GetString("out.test.p-value") & vbNewLine
                            End With

                            Dim Chi2Statistic As Double = 0.0
                            Dim LogLikelihoodChi2Statistic As Double = 0.0
                            ' RowLength and ColumnLength count the rows and columns actually used.
                            ' They give the degrees of freedom and the denominator of the
                            ' low-count warning.
                            Dim RowLength As Integer = 0
                            Dim ColumnLength As Integer
                            ' Counts the cells whose expected count is below 5.
                            Dim LessThanFive As Integer = 0

                            ' A row is skipped exactly when its total is 0. Both Not clauses
                            ' require a positive total, so neither can be false when the first
                            ' clause holds. Excluded missing and error rows are skipped this way,
                            ' because their totals were left at 0.
                            For r = 0 To CurrentRowGroupLevels.Length + 1
                                'Exclude empty groups and Missing and Error rows
                                If CellContent(r, CurrentColumnGroupLevels.Length + 2) = 0 _
                                    AndAlso Not (r = CurrentRowGroupLevels.Length AndAlso chkIncludeMissingValue.Checked AndAlso CellContent(r, CurrentColumnGroupLevels.Length + 2) > 0) _
                                    AndAlso Not (r = CurrentRowGroupLevels.Length + 1 AndAlso chkIncludeErrorValue.Checked AndAlso CellContent(r, CurrentColumnGroupLevels.Length + 2) > 0) Then Continue For

                                RowLength += 1
                                ColumnLength = 0

                                ' Columns are filtered the same way, depending only on column
                                ' totals. The count left after the last kept row is the one used
                                ' for the degrees of freedom.
                                For c = 0 To CurrentColumnGroupLevels.Length + 1
                                    'Exclude empty groups and Missing and Error columns
                                    If CellContent(CurrentRowGroupLevels.Length + 2, c) = 0 _
                                        AndAlso Not (c = CurrentColumnGroupLevels.Length AndAlso chkIncludeMissingValue.Checked AndAlso CellContent(CurrentRowGroupLevels.Length + 2, c) > 0) _
                                        AndAlso Not (c = CurrentColumnGroupLevels.Length + 1 AndAlso chkIncludeErrorValue.Checked AndAlso CellContent(CurrentRowGroupLevels.Length + 2, c) > 0) Then Continue For

                                    ColumnLength += 1

                                    ' Pearson term (O − E)²/E, with E = column total × row total /
                                    ' grand total. Kept rows and columns have positive totals, so
                                    ' the grand total and E are positive here.
                                    CurrentTotalColumnCounterDouble = CellContent(r, c) - (CellContent(CurrentRowGroupLevels.Length + 2, c) * CellContent(r, CurrentColumnGroupLevels.Length + 2)) / CurrentTotalRowCounter
                                    Chi2Statistic += (CurrentTotalColumnCounterDouble * CurrentTotalColumnCounterDouble) / ((CellContent(CurrentRowGroupLevels.Length + 2, c) * CellContent(r, CurrentColumnGroupLevels.Length + 2)) / CurrentTotalRowCounter)

                                    'Originally the code below to check if frequency less than 5 is in the massive cell count section, but
                                    'has to be moved here to avoid double counting since the cell count is recorded twice.
                                    'This code check the expected count (frequence theorique en francais)
                                    CurrentTotalColumnCounterDouble = (CellContent(CurrentRowGroupLevels.Length + 2, c) * CellContent(r, CurrentColumnGroupLevels.Length + 2)) / CurrentTotalRowCounter
                                    ' Each kept cell with E below 5 is counted once. The count is
                                    ' taken here, where each cell is visited exactly once.
                                    If CurrentTotalColumnCounterDouble < 5 Then LessThanFive += 1
                                    ' Reuses the scratch variable for the ratio O/E.
                                    CurrentTotalColumnCounterDouble = CellContent(r, c) / CurrentTotalColumnCounterDouble
                                    ' Likelihood-ratio term O·ln(O/E). A cell with O = 0 gives a
                                    ' ratio of 0 and is skipped, which matches the convention 0·ln
                                    ' 0 = 0.
                                    If CurrentTotalColumnCounterDouble > 0 Then LogLikelihoodChi2Statistic += System.Math.Log(CurrentTotalColumnCounterDouble) * CellContent(r, c)

                                Next

                            Next

                            ' G = 2·Σ O·ln(O/E). For the table 10, 20 / 20, 10, E is 15
                            ' everywhere, Pearson gives 6.6667 and G ≈ 6.7960, each with 1 degree
                            ' of freedom.
                            LogLikelihoodChi2Statistic = 2 * LogLikelihoodChi2Statistic

                            Dim EntisoftTool As New MathProbabilityClass
                            'Pearson chi-2 provide approximate result if N/(rows x columns) < 5
                            If chkTestPearson.Checked Then
                                ' Degrees of freedom are (rows kept − 1) × (columns kept − 1). The
                                ' statistic and the p-value are printed with 5 decimals.
                                CurrentCellText &= localres.GetString("out.test.pearson") & vbTab & FormatNumber(Chi2Statistic, 5, , , ) & vbTab & CStr((RowLength - 1) * (ColumnLength - 1)) & vbTab
                                ' The p-value is the upper tail, 1 minus the chi-square CDF at the
                                ' statistic. Val converts the CDF result to a Double.
                                CurrentTotalColumnCounterDouble = 1 - Val(EntisoftTool.ChiSquareCDF(Chi2Statistic, (RowLength - 1) * (ColumnLength - 1)))
                                CurrentCellText &= FormatNumber(CurrentTotalColumnCounterDouble, 5, , , ) & vbNewLine
                            End If

                            'Likelihood ratio provide better result than Pearson chi-2 if  N/(rows x columns) < 5
                            If chkTestLikelihoodRatio.Checked Then
                                ' The likelihood-ratio line uses the same degrees of freedom and
                                ' the same upper-tail p-value as the Pearson line.
                                CurrentCellText &= localres.GetString("out.test.likelihoodratio") & vbTab & FormatNumber(LogLikelihoodChi2Statistic, 5, , , ) & vbTab & CStr((RowLength - 1) * (ColumnLength - 1)) & vbTab
                                CurrentTotalColumnCounterDouble = 1 - Val(EntisoftTool.ChiSquareCDF(LogLikelihoodChi2Statistic, (RowLength - 1) * (ColumnLength - 1)))
                                CurrentCellText &= FormatNumber(CurrentTotalColumnCounterDouble, 5, , , ) & vbNewLine
                            End If

                            ' The Yates note follows the tests every time this block runs.
                            CurrentCellText &= vbNewLine & localres.GetString("out.test.yates") & vbNewLine

                            ' The warning gives the number of cells with a low expected count and
                            ' their share of all kept cells. For example, 1 of 4 cells prints as
                            ' 25%.
                            If LessThanFive > 0 Then CurrentCellText &= localres.GetString("out.test.warning") & LessThanFive.ToString & localres.GetString("out.test.warning.cell") & FormatPercent(LessThanFive / (RowLength * ColumnLength), 0, , , ) & localres.GetString("out.test.warning.text")
                            LogTextBox.SelectedText = CurrentCellText & vbNewLine
                            CurrentCellText = ""
                        End If

#End Region

#Region "Create new chart and populate "

                        'CHART 
                        If Not rdbPlotNone.Checked Then

                            ' A new chart window is created for each pair whenever any plot type
                            ' other than none is chosen.
                            Dim NewChart As frmChart = fMainForm.NewChart("", False)
                            Dim ChartInfo As New ChartTools.Plot

                            ' ChartValues is a jagged array that is not declared in this method.
                            ' The outer index is the series (column slot 0 to CL+1) and the inner
                            ' index is the point (row slot 0 to L+1). Total slots are not charted.
                            ReDim ChartValues(CurrentColumnGroupLevels.Length + 1)
                            For c = 0 To CurrentColumnGroupLevels.Length + 1
                                ReDim ChartValues(c)(CurrentRowGroupLevels.Length + 1)
                            Next

                            ' The loop variables swap roles here: c runs over row slots and r over
                            ' column slots, so ChartValues(r)(c) takes CellContent(c, r).
                            For c = 0 To CurrentRowGroupLevels.Length + 1
                                For r = 0 To CurrentColumnGroupLevels.Length + 1
                                    ' Each data option overwrites the same entry, so if several
                                    ' were checked the later assignment would win.
                                    If rdbDataCount.Checked Then ChartValues(r)(c) = CellContent(c, r)
                                    ' The chart percentages have no zero guard. Double division by
                                    ' a zero total yields NaN or Infinity, not an exception.
                                    If rdbDataRowPercent.Checked Then ChartValues(r)(c) = CellContent(c, r) / CellContent(c, CurrentColumnGroupLevels.Length + 2) * 100
                                    If rdbDataColumnPercent.Checked Then ChartValues(r)(c) = CellContent(c, r) / CellContent(CurrentRowGroupLevels.Length + 2, r) * 100
                                    If rdbDataTotalPercent.Checked Then ChartValues(r)(c) = CellContent(c, r) / CurrentTotalRowCounter * 100
                                    ' Expected count uses the same formula as the chi-square
                                    ' table, in the swapped index order.
                                    If rdbDataExpectedCount.Checked Then ChartValues(r)(c) = (CellContent(CurrentRowGroupLevels.Length + 2, r) * CellContent(c, CurrentColumnGroupLevels.Length + 2)) / CurrentTotalRowCounter
                                    If rdbDataStandarizedResidual.Checked Then
                                        CurrentTotalColumnCounterDouble = (CellContent(CurrentRowGroupLevels.Length + 2, r) * CellContent(c, CurrentColumnGroupLevels.Length + 2)) / CurrentTotalRowCounter
                                        CurrentTotalColumnCounterDouble = (CellContent(c, r) - CurrentTotalColumnCounterDouble)
                                        ' For the residual option the plotted value is sign(O −
                                        ' E)·(O − E)²/E, the signed Pearson term of the cell. O =
                                        ' 3 with E = 1.5 gives 1.5, and O = 0 with E = 1.5 gives
                                        ' −1.5.
                                        ChartValues(r)(c) = System.Math.Sign(CurrentTotalColumnCounterDouble) * CurrentTotalColumnCounterDouble * CurrentTotalColumnCounterDouble / ((CellContent(CurrentRowGroupLevels.Length + 2, r) * CellContent(c, CurrentColumnGroupLevels.Length + 2)) / CurrentTotalRowCounter)
                                    End If
                                Next
                            Next

                            'Set the array bounderies without or with including the missing and error rows
                            Dim ChartLastPoint As Integer = CurrentRowGroupLevels.Length
                            ' Point and series counts start at the level counts and grow by one
                            ' for each included missing or error slot.
                            Dim ChartLastSerie As Integer = CurrentColumnGroupLevels.Length
                            If chkIncludeMissingValue.Checked Then
                                ChartLastSerie += 1
                                ChartLastPoint += 1
                            End If
                            If chkIncludeErrorValue.Checked Then
                                ' An included error slot (L+1) is copied down to the next free
                                ' index, which is L when missing is excluded, so the kept slots
                                ' are contiguous. Labels and values are moved for both points and
                                ' series. With L = 3 and missing excluded, point 4 is copied to 3
                                ' and ChartLastPoint becomes 4.
                                xList(ChartLastPoint) = xList(CurrentRowGroupLevels.Length + 1)
                                xList2(ChartLastSerie) = xList2(CurrentColumnGroupLevels.Length + 1)
                                For r = 0 To CurrentColumnGroupLevels.Length + 1
                                    ChartValues(r)(ChartLastPoint) = ChartValues(r)(CurrentRowGroupLevels.Length + 1)
                                Next
                                For c = 0 To CurrentRowGroupLevels.Length + 1
                                    ChartValues(ChartLastSerie)(c) = ChartValues(CurrentColumnGroupLevels.Length + 1)(c)
                                Next
                                ChartLastPoint += 1
                                ChartLastSerie += 1
                            End If

                            'Define the type of chart
                            Dim ChartType As C1.Win.C1Chart.Chart2DTypeEnum
                            ' A bar chart is the default, and the line option uses an XY plot.
                            ChartType = C1.Win.C1Chart.Chart2DTypeEnum.Bar
                            If rdbPlotLine.Checked Then ChartType = C1.Win.C1Chart.Chart2DTypeEnum.XYPlot

                            'Check if there are empty groups that must be excluded and truncate the labels array
                            If chkExcludeEmptyGroup.Checked Then
                                ' Compaction works in place. It first drops points whose row total
                                ' in CellContent is zero, reading an error slot moved down from its
                                ' original index, and shifting later points left in
                                ' every series. It then drops series whose column total is zero.
                                ' Since j never passes i, no unread entry is overwritten. Row
                                ' totals 4, 0, 6 turn points 0 and 2 into 0 and 1, with
                                ' ChartLastPoint 2. xList and xList2 are rewritten in place.
                                Dim j As Integer = 0
                                'Adjust column
                                For i As Integer = 0 To ChartLastPoint - 1
                                    If CellContent(If(i = CurrentRowGroupLevels.Length AndAlso Not chkIncludeMissingValue.Checked, i + 1, i), CurrentColumnGroupLevels.Length + 2) > 0 Then
                                        xList(j) = xList(i)
                                        For k As Integer = 0 To ChartLastSerie - 1
                                            ChartValues(k)(j) = ChartValues(k)(i)
                                        Next
                                        j += 1
                                    End If
                                Next
                                ' From here on only the first ChartLastPoint points are
                                ' meaningful. The series pass copies just those.
                                ChartLastPoint = j
                                j = 0
                                'Adjust row
                                For i As Integer = 0 To ChartLastSerie - 1
                                    ' Series are dropped by their column totals in row L+2, with
                                    ' the same index shift for an error slot that was moved down.
                                    If CellContent(CurrentRowGroupLevels.Length + 2, If(i = CurrentColumnGroupLevels.Length AndAlso Not chkIncludeMissingValue.Checked, i + 1, i)) > 0 Then
                                        xList2(j) = xList2(i)
                                        For k As Integer = 0 To ChartLastPoint - 1
                                            ChartValues(j)(k) = ChartValues(i)(k)
                                        Next
                                        j += 1
                                    End If
                                Next
                                ChartLastSerie = j
                            End If

                            'Define chart
                            With ChartInfo
                                ' The full label arrays are passed along. PointCount and
                                ' SerieCount say how many leading entries belong to the chart.
                                .PointLabels = xList
                                .SerieLabels = xList2
                                .XAxisTitle = CurrentRowCategory.ColumnLabel
                                ' The Y-axis title follows the same radio button that chose the
                                ' plotted values.
                                If rdbDataCount.Checked Then .YAxisTitle = localres.GetString("out.display.count")
                                If rdbDataRowPercent.Checked Then .YAxisTitle = localres.GetString("out.display.%row")
                                If rdbDataColumnPercent.Checked Then .YAxisTitle = localres.GetString("out.display.%column")
                                If rdbDataTotalPercent.Checked Then .YAxisTitle = localres.GetString("out.display.%total")
                                If rdbDataExpectedCount.Checked Then .YAxisTitle = localres.GetString("out.chi2.expected")
                                If rdbDataStandarizedResidual.Checked Then .YAxisTitle = localres.GetString("out.chi2.residual")
                                .PointCount = ChartLastPoint
                                .SerieCount = ChartLastSerie
                                .LegendText = CurrentColumnCategory.ColumnLabel
                            End With

                            'Initialize and Load chart
                            ChartTools.InitializeBarChart(NewChart.chtChart, ChartInfo, ChartType)
                            ' The chart is initialized with the plot description before the values
                            ' are loaded, then flagged as changed and added to ChartList.
                            ChartTools.LoadBarChart(NewChart.chtChart, ChartValues, ChartInfo)
                            NewChart.SetChange(True)

                            'Add chart to list
                            ChartList.Items.Add(NewChart)

                        End If

#End Region

                        'Prepare a counter to add new values at adjacent column
                        CurrentSerieCounter += CurrentColumnGroupLevels.Length
                        ' After each pair, the column offset moves past this column variable's
                        ' block: its levels, plus one each for included missing and error,
                        ' matching how xList2 was sized. Three levels with both included advance
                        ' it by 5.
                        If chkIncludeMissingValue.Checked Then CurrentSerieCounter += 1
                        If chkIncludeErrorValue.Checked Then CurrentSerieCounter += 1

                    Next

                    'Rows
                    'Prepare a counter to add new values at adjacent row
                    CurrentRowCounter += CurrentRowGroupLevels.Length
                    ' The row offset advances once per row variable in the same way, matching the
                    ' length xList was given for sizing.
                    If chkIncludeMissingValue.Checked Then CurrentRowCounter += 1
                    If chkIncludeErrorValue.Checked Then CurrentRowCounter += 1

                Next

            End With

#End Region

#Region "Exit Meta report"

            'statistic report final message elaborated
            With fMainForm.stbMain
                ' The status panels are swapped back before the report is written.
                .Panels("cbtStatusProgressBar").Visible = False
                .Panels("cbtStatusMsg").Visible = True
                .Refresh()
            End With
            LogTextBox.SelectedText = vbNewLine

            'Add report
            Report = CType(CType(cboWindow.SelectedItem, XData).Data, frmReport)
            ' The report target comes from the window combo, and Nothing there creates a new
            ' report. Report is not local to this method.
            If Report Is Nothing Then Report = fMainForm.NewReport(False)
            With Report
                If optReportRTF Then
                    ' Selects the whole log. The length of the Rtf string exceeds the text length,
                    ' so the selection reaches the end.
                    LogTextBox.SelectionStart = 0
                    LogTextBox.SelectionLength = Len(LogTextBox.Rtf)
                    ' Both indents are 567 × LeftMargin / 10, converted to Short, so a LeftMargin
                    ' of 20 gives 1134. A margin large enough to leave Short range makes CShort
                    ' throw, and the Catch reports it.
                    LogTextBox.SelectionIndent = CShort(567 * .LeftMargin / 10)
                    LogTextBox.SelectionRightIndent = CShort(567 * .LeftMargin / 10)
                    ' The styled log is inserted after the report's existing text.
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedRtf = LogTextBox.Rtf
                Else
                    ' Plain mode appends only the text, so fonts and tab stops are dropped.
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedText = LogTextBox.Text
                End If
                .ChangeMade = True
            End With

            ' The notification sound plays only when that option is on.
            If optNotificationNewReport Then PlaySound(gsNotificationNewReport, 1, 3)

            ' The book that took the saved cell contents is shown once the data were read.
            If Book IsNot Nothing Then Book.Show()
            ' Success path: OK is set and the form closes. Exit Try then passes control to
            ' Finally.
            DialogResult = DialogResult.OK
            Close()
            Exit Try

#End Region

        Catch excError As Exception
            ' Restores the status panels. Sheets, books and charts created before the failure are
            ' not removed here, and the report has not been touched.
            With fMainForm.stbMain
                .Panels("cbtStatusProgressBar").Visible = False
                .Panels("cbtStatusMsg").Visible = True
            End With
            SetMessage(excError)
            ' Sets Cancel without closing the form, so the dialog stays open after the error is
            ' shown.
            DialogResult = DialogResult.Cancel
            Exit Try
        Finally
            ' Runs on both paths, but only when the active book was cast successfully and
            ' suspended.
            If LayoutBook IsNot Nothing Then LayoutBook.vspBook.ResumeLayout()
        End Try

    End Sub

End Class
