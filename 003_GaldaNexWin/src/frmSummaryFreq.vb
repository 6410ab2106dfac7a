' A dialog that builds frequency tables for the sheet columns the user picks and appends them to a
' report window. Optionally it opens one bar or line chart per column. On load it fills the
' number-format options and lists the columns of the active sheet. Columns are then moved between
' the available list and the chosen list by button, double-click or drag, with m_InsertData and
' m_Source tracking the direction. On OK, each chosen column's values are counted into level,
' missing and unmatched buckets. The counts are written as a tab-separated RichTextBox report,
' optionally charted, and the form closes whether or not the run succeeded.
Partial Public Class frmSummaryFreq
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Point values handed to the chart loader: one series of per-level counts or percentages. It
    ''' is re-dimensioned for every charted variable, so it holds only the last chart's data after
    ''' OK.
    ''' </summary>
    Dim ChartValues()() As Double
    'PRIVATE DATA

#Region "Form Event"

    Private Sub frmSummaryFreq_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' OK stays disabled when the license has expired, and cmdOK_Click checks the license again
        ' before doing any work.
        cmdOK.Enabled = Not CurrentLicense.Expired

        Windows9XCheckedListBox(Me)

        ' Sheet wrapper over the active book's current sheet, shared by every Variable added to
        ' lstVariable below.
        Dim mySheet As New Sheet(CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, CType(fMainForm.ActiveMdiChild, frmBook))

        Try
            Dim varSpread As FarPoint.Win.Spread.Column
            Dim str As String

            ' The digit choices are built on first use only; the first entry is selected.
            ' cmdOK_Click turns that index into a digit count by subtracting one.
            If Not STAT.DigitsAfterDecimalActivated Then STAT.InitializeDigitsAfterDecimal()

            For Each str In STAT.DigitsAfterDecimals
                cboDigitsAfterDecimal.Items.Add(str)
            Next str
            If cboDigitsAfterDecimal.Items.Count > 0 Then
                cboDigitsAfterDecimal.SelectedIndex = 0
            End If

            cboLeadingDigit.DisplayMember = "Text"
            cboGroupDigits.DisplayMember = "Text"
            cboNegativeNumbers.DisplayMember = "Text"
            cboWindow.DisplayMember = "Text"

            ' Each tri-state combo defaults to index 2, UseDefault, so FormatNumber follows the
            ' regional settings unless the user overrides it.
            With cboLeadingDigit
                .Items.Add(New FormatSetting(mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                .SelectedIndex = 2
            End With
            With cboGroupDigits
                .Items.Add(New FormatSetting(mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                .SelectedIndex = 2
            End With
            With cboNegativeNumbers
                .Items.Add(New FormatSetting(mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                .SelectedIndex = 2
            End With


            lstVariable.DisplayMember = "Text"
            lstData.DisplayMember = "Text"

            With CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
                For Each varSpread In .Columns
                    ' Only columns whose index is below the sheet's non-empty column count are
                    ' offered. The loop stops at the first column past that bound.
                    If varSpread.Index >= .NonEmptyColumnCount Then Exit For

                    lstVariable.Items.Add(New Variable(varSpread, mySheet))
                Next varSpread
            End With

            ' Default report title is the dialog caption plus the active book's caption with any
            ' asterisks removed.
            txtTitle.Text = Me.Text & " - " & fMainForm.ActiveMdiChild.Text.Replace("*", "")

            'Select first variable
            With lstVariable
                If .Items.Count > 0 Then
                    .SetSelected(0, True)
                End If
            End With

            ' Fills cboWindow with report targets. cmdOK_Click later reads the chosen item's Data
            ' as the destination frmReport.
            GetListReport(cboWindow)

            ' Default tab stops are preloaded only when that option is on. A non-empty cboTabStop
            ' later makes the report load the converted tab layout first.
            If VST.optSetDefaultTabStop Then
                cboTabStop.Items.AddRange(TabStopSummary)
            End If

        Catch ex As Exception
            VST.SetMessage(ex)
        End Try

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If VST.CurrentLicense.Expired Then Exit Sub
        With lstData
            ' An empty chosen list sends the user back to the data tab with an error and aborts
            ' the run.
            If .Items.Count = 0 Then
                tabOptions.SelectedTab = tbpData
                lstVariable.Focus()
                MsgBox(mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
                ActivateTimer(lstData)
                Exit Sub
            End If

            Dim varSpread As Variable
            ' Stops at the first chosen variable that reports itself empty, selects it in lstData,
            ' and aborts before any output is built.
            For Each varSpread In .Items
                If varSpread.IsEmpty Then
                    tabOptions.SelectedTab = tbpData
                    .SelectedItem = varSpread
                    .Focus()
                    MsgBox(mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                    ActivateTimer(lstData)
                    Exit Sub
                End If
            Next varSpread
        End With

        Dim SuspendedBook As frmBook = Nothing
        Try
            Cursor.Current = Cursors.WaitCursor

            fMainForm.stbMain.Panels("cbtStatusMsg").Text = Me.Text.Trim.ToUpper & " running..."

            SuspendedBook = CType(fMainForm.ActiveMdiChild, frmBook)
            ' Layout of the book's spread is suspended for the whole run. The Finally block
            ' resumes it even when an exception is thrown.
            SuspendedBook.vspBook.SuspendLayout()

            Dim boolUseTab As Boolean = cboTabStop.Items.Count > 0
            Dim boolExcludeEmpty As Boolean = chkExcludeEmptyGroup.Checked
            ' Selected index 0 gives -1, which FormatNumber treats as the regional default digit
            ' count. Index 3 gives 2 digits.
            Dim intDigitsAfterDecimal As Integer = cboDigitsAfterDecimal.SelectedIndex - 1
            Dim triLeadingDigit As TriState = CType(cboLeadingDigit.SelectedItem, FormatSetting).Constant
            Dim triGroupDigits As TriState = CType(cboGroupDigits.SelectedItem, FormatSetting).Constant
            Dim triNegativeNumbers As TriState = CType(cboNegativeNumbers.SelectedItem, FormatSetting).Constant

            ' The report is assembled in a private RichTextBox so fonts can be switched per run of
            ' text. It is copied into the report window only at the end.
            Dim rtfText As System.Windows.Forms.RichTextBox = New System.Windows.Forms.RichTextBox

            With rtfText

                If cboTabStop.Items.Count > 0 Then
                    'LOAD THE TAB UTILIZATION
                    .LoadFile(GaldaNex.Library.RichText.VST.TabStopConvert(cboTabStop))
                End If

                .SelectedText = "¤" & vbCrLf

                If optLogVSTHeader Then
                    .SelectedText = SetLogHeader() & vbCrLf
                End If


                ' Every bold or regular run is made by replacing SelectionFont before setting
                ' SelectedText. The style applies to text inserted after it until the next switch.
                .SelectionFont = New System.Drawing.Font(.SelectionFont, System.Drawing.FontStyle.Bold)
                .SelectedText = ">>>>>>>>>>>>>>>>  " & Me.Text.ToUpper & "  <<<<<<<<<<<<<<<<"

                .SelectionFont = New System.Drawing.Font(.SelectionFont, System.Drawing.FontStyle.Regular)
                .SelectedText = vbNewLine & vbNewLine

                .SelectionFont = New System.Drawing.Font(.SelectionFont, System.Drawing.FontStyle.Bold)
                If txtTitle.Text <> "" Then
                    .SelectedText = mainres.GetString("dialog.title")

                    .SelectionFont = New System.Drawing.Font(.SelectionFont, System.Drawing.FontStyle.Regular)
                    .SelectedText = txtTitle.Text & vbNewLine
                End If

                'DRAW THE DATA/SHEET NAME
                .SelectionFont = New System.Drawing.Font(.SelectionFont, System.Drawing.FontStyle.Bold)
                .SelectedText = mainres.GetString("dialog.databook")

                .SelectionFont = New System.Drawing.Font(.SelectionFont, System.Drawing.FontStyle.Regular)
                .SelectedText = CType(fMainForm.ActiveMdiChild, frmBook).FileName & vbNewLine

                .SelectionFont = New System.Drawing.Font(.SelectionFont, System.Drawing.FontStyle.Bold)
                .SelectedText = mainres.GetString("dialog.activesheet")

                .SelectionFont = New System.Drawing.Font(.SelectionFont, System.Drawing.FontStyle.Regular)
                .SelectedText = CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.SheetName & vbNewLine

                .SelectionFont = New System.Drawing.Font(.SelectionFont, System.Drawing.FontStyle.Bold)
                .SelectedText = mainres.GetString("dialog.variable.selected") & vbNewLine

                .SelectionFont = New System.Drawing.Font(.SelectionFont, System.Drawing.FontStyle.Regular)

                Dim str As String = ""
                With lstData
                    ' Builds an indented, one-per-line list of the chosen columns' labels, written
                    ' once into the header.
                    For Each varSpread As Variable In .Items
                        'DRAW THE NAME OF THE VARIARBLE TESTED IN THE REPORT
                        str = str & vbTab & varSpread.ColumnLabel & vbNewLine
                    Next varSpread
                End With
                .SelectedText = str

                str = ""
            End With

            With CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
                For Each varSpread As Variable In lstData.Items
                    Dim varSpreadCol As Integer = varSpread.ColumnIndex
                    Dim strLevels() As String

                    ' Category variables supply their own level list; other columns get their
                    ' levels computed from the sheet values.
                    If varSpread.IsCategory Then
                        strLevels = varSpread.Levels
                    Else
                        strLevels = GetColumnLevels(CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, varSpreadCol)
                    End If

                    ' Two extra slots are appended after the n real levels. Slot n counts empty
                    ' cells, and slot n+1 counts values matching no level. With levels A and B, n
                    ' is 2, so slot 2 is missing and slot 3 is unmatched.
                    Dim intSizeLevel As Int32 = strLevels.Length
                    ReDim Preserve strLevels(intSizeLevel + 1)
                    Dim intLevels(intSizeLevel + 1) As Int32
                    Dim intRow As Int32
                    Dim intIndex As Int32

                    ' Rows run from 0 to the last row holding data in the sheet, not just in this
                    ' column. Trailing blank cells in a shorter column are therefore counted as
                    ' missing.
                    For intRow = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                        Dim varValue As Object = .GetValue(intRow, varSpreadCol)

                        If varValue Is Nothing OrElse varValue.ToString = "" Then
                            intIndex = intSizeLevel
                        Else
                            ' Lookup is by exact string match against the level text. The two
                            ' still-empty extra slots cannot match a non-empty value.
                            intIndex = Array.IndexOf(strLevels, varValue.ToString)
                            'REMEMBER THIS ITEM JUST IN CASE
                            If intIndex = -1 Then intIndex = intSizeLevel + 1
                        End If

                        intLevels(intIndex) += 1
                    Next intRow

                    ' The extra slots get their display labels only after counting, so these
                    ' labels never take part in the IndexOf lookup.
                    strLevels(intSizeLevel) = mainres.GetString("out.variable.missing")
                    strLevels(intSizeLevel + 1) = mainres.GetString("out.variable.error")

                    With rtfText
                        Dim str As String = ""
                        'PLACE REPORT HEADER
                        .SelectedText = vbCrLf & vbCrLf
                        .SelectionFont = New System.Drawing.Font(.SelectionFont, System.Drawing.FontStyle.Bold)
                        .SelectedText = localres.GetString("out.freq") & varSpread.ColumnLabel.ToUpper & vbCrLf
                        .SelectionFont = New System.Drawing.Font(.SelectionFont, System.Drawing.FontStyle.Regular)
                        .SelectedText = vbTab
                        .SelectedText = localres.GetString("out.Count") & vbTab
                        .SelectedText = localres.GetString("out.Percent") & vbTab
                        .SelectedText = localres.GetString("out.Valid") & vbTab
                        .SelectedText = localres.GetString("out.Cumul") & vbTab & vbNewLine
                        .SelectionFont = New System.Drawing.Font(.SelectionFont, System.Drawing.FontStyle.Regular)

                        ' intTotalValid sums only the real levels. intTotal adds missing and
                        ' unmatched counts when their boxes are checked. With A=3, B=1, missing=1
                        ' and missing included, intTotal is 5 and intTotalValid is 4.
                        Dim intTotal As Int32 = 0
                        For intRow = 0 To intSizeLevel - 1
                            intTotal += intLevels(intRow)
                        Next intRow

                        Dim intTotalValid As Int32 = intTotal
                        If chkIncludeMissingValue.Checked Then intTotal += intLevels(intSizeLevel)
                        If chkIncludeErrorValue.Checked Then intTotal += intLevels(intSizeLevel + 1)

                        Dim dblTotal As Double = 0
                        Dim dblValid As Double = 0

                        ' When no value falls in a real level, no rows are written and the Total
                        ' line shows the count with zero percentages.
                        If intTotalValid <> 0 Then
                            Dim dblCumul As Double = 0
                            dblTotal = 0
                            dblValid = 0
                            Dim dblPercent As Double

                            For intRow = 0 To intSizeLevel - 1
                                ' Without the exclude option every level is written; with it,
                                ' zero-count levels are skipped.
                                If Not boolExcludeEmpty Or intLevels(intRow) <> 0 Then
                                    str = str & strLevels(intRow) & vbTab & intLevels(intRow) & vbTab
                                    ' Percent is over intTotal, Valid is over intTotalValid, and
                                    ' the cumulative column accumulates Valid. For the A=3, B=1,
                                    ' missing=1 example, row A is 60, 75, 75; row B is 20, 25,
                                    ' 100; and missing shows 20. The Total line then shows 5, 100
                                    ' and 100.
                                    dblPercent = intLevels(intRow) / intTotal * 100
                                    dblTotal += dblPercent
                                    str = str & FormatNumber(dblPercent, intDigitsAfterDecimal, triLeadingDigit, triNegativeNumbers, triGroupDigits) & vbTab

                                    dblPercent = intLevels(intRow) / intTotalValid * 100
                                    dblValid += dblPercent
                                    str = str & FormatNumber(dblPercent, intDigitsAfterDecimal, triLeadingDigit, triNegativeNumbers, triGroupDigits) & vbTab

                                    dblCumul += dblPercent
                                    str = str & FormatNumber(dblCumul, intDigitsAfterDecimal, triLeadingDigit, triNegativeNumbers, triGroupDigits) & vbNewLine
                                End If
                            Next intRow

                            ' Missing and unmatched rows carry only the count and Percent columns,
                            ' since they are excluded from the Valid base.
                            If chkIncludeMissingValue.Checked Then
                                If Not boolExcludeEmpty Or intLevels(intSizeLevel) > 0 Then
                                    str = str & strLevels(intSizeLevel) & vbTab & intLevels(intSizeLevel) & vbTab
                                    dblPercent = intLevels(intSizeLevel) / intTotal * 100
                                    dblTotal += dblPercent
                                    str = str & FormatNumber(dblPercent, intDigitsAfterDecimal, triLeadingDigit, triNegativeNumbers, triGroupDigits) & vbNewLine
                                End If
                            End If

                            If chkIncludeErrorValue.Checked Then
                                If Not boolExcludeEmpty Or intLevels(intSizeLevel + 1) > 0 Then
                                    str = str & strLevels(intSizeLevel + 1) & vbTab & intLevels(intSizeLevel + 1) & vbTab
                                    dblPercent = intLevels(intSizeLevel + 1) / intTotal * 100
                                    dblTotal += dblPercent
                                    str = str & FormatNumber(dblPercent, intDigitsAfterDecimal, triLeadingDigit, triNegativeNumbers, triGroupDigits) & vbNewLine
                                End If
                            End If
                        End If

                        str = str & vbTab & "--------" & vbTab & "--------" & vbTab & "--------" & vbNewLine
                        str = str & "Total" & vbTab
                        str = str & intTotal & vbTab
                        str = str & FormatNumber(dblTotal, intDigitsAfterDecimal, triLeadingDigit, triNegativeNumbers, triGroupDigits) & vbTab
                        str = str & FormatNumber(dblValid, intDigitsAfterDecimal, triLeadingDigit, triNegativeNumbers, triGroupDigits) & vbTab

                        .SelectedText = str

                        str = ""

                        If Not rdbPlotNone.Checked Then
                            Dim chartLine As frmChart = fMainForm.NewChart("", False)
                            Dim plotLine As New ChartTools.Plot
                            Dim typChart2D As C1.Win.C1Chart.Chart2DTypeEnum = C1.Win.C1Chart.Chart2DTypeEnum.Bar
                            ' Chart points start as the n real levels. Missing is already in slot
                            ' n, so including it just extends the count. The unmatched bucket is
                            ' copied into the next free slot. With n=2 and only errors included,
                            ' slot 2 takes the unmatched label and count, and there are 3 points.
                            Dim intActualPointCount As Int32 = intSizeLevel

                            If chkIncludeMissingValue.Checked Then intActualPointCount += 1
                            If chkIncludeErrorValue.Checked Then
                                strLevels(intActualPointCount) = strLevels(intSizeLevel + 1)
                                intLevels(intActualPointCount) = intLevels(intSizeLevel + 1)
                                intActualPointCount += 1
                            End If

                            If rdbPlotLine.Checked Then typChart2D = C1.Win.C1Chart.Chart2DTypeEnum.XYPlot

                            ' In-place compaction moves each non-zero point forward over
                            ' zero-count ones, keeping their order. The point count shrinks to the
                            ' number kept.
                            If chkExcludeEmptyGroup.Checked Then
                                Dim intPointIndex As Int32 = 0
                                For intRow = 0 To intActualPointCount - 1
                                    If intLevels(intRow) > 0 Then
                                        strLevels(intPointIndex) = strLevels(intRow)
                                        intLevels(intPointIndex) = intLevels(intRow)
                                        intPointIndex += 1
                                    End If
                                Next intRow

                                intActualPointCount = intPointIndex
                            End If

                            With plotLine
                                ' The whole label array is passed; PointCount limits how many
                                ' entries the chart uses.
                                .PointLabels = strLevels
                                .XAxisTitle = varSpread.ColumnLabel
                                If rdbPlotCount.Checked Then
                                    .YAxisTitle = mainres.GetString("chart.count")
                                Else
                                    .YAxisTitle = mainres.GetString("chart.percent")
                                End If
                                .PointCount = intActualPointCount
                                .SerieCount = 1
                                .SerieLabels = varSpread.ColumnLabels
                            End With

                            With chartLine
                                ChartTools.InitializeBarChart(.chtChart, plotLine, typChart2D)
                            End With

                            ' One series with one value per point. Percent mode divides by
                            ' intTotal, the same base as the report's Percent column.
                            ReDim ChartValues(plotLine.SerieCount - 1)
                            ReDim ChartValues(0)(plotLine.PointCount - 1)

                            For intRow = 0 To plotLine.PointCount - 1
                                If rdbPlotCount.Checked Then
                                    ChartValues(0)(intRow) = intLevels(intRow)
                                Else
                                    ChartValues(0)(intRow) = intLevels(intRow) / intTotal * 100
                                End If
                            Next intRow

                            With chartLine
                                ChartTools.LoadBarChart(.chtChart, ChartValues, plotLine)
                            End With

                            ' Each charted variable gets its own chart window, flagged as changed
                            ' and registered in ChartList.
                            chartLine.SetChange(True)

                            ChartList.Items.Add(chartLine)

                        End If

                    End With
                Next varSpread
            End With


            rtfText.SelectedText = vbNewLine

            'Point to the Report window
            Report = CType(CType(cboWindow.SelectedItem, XData).Data, frmReport)
            ' With no report window chosen in cboWindow, a new report is created to receive the
            ' output.
            If Report Is Nothing Then Report = fMainForm.NewReport(False)

            With Report
                If optReportRTF Then
                    ' The selection starts at 0 and its length is the RTF markup length, which is
                    ' at least the text length. The indents therefore cover the whole buffer. Both
                    ' indents are derived from the report's LeftMargin; for example, LeftMargin 20
                    ' gives 1134.
                    rtfText.SelectionStart = 0
                    rtfText.SelectionLength = Len(rtfText.Rtf)
                    rtfText.SelectionIndent = CShort(567 * .LeftMargin / 10)
                    rtfText.SelectionRightIndent = CShort(567 * .LeftMargin / 10)
                    ' Output is always appended at the end of the existing report, as RTF or as
                    ' plain text depending on optReportRTF.
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedRtf = rtfText.Rtf
                Else
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedText = rtfText.Text
                End If
                .ChangeMade = True
            End With

            If optNotificationNewReport Then
                PlaySound(gsNotificationNewReport, 1, 3)
            End If

            Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Catch exp As Exception
            SetMessage(exp)
            ' Any failure is reported and the dialog returns Cancel. Finally still resumes the
            ' spread layout and closes the form on every path.
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Finally
            If SuspendedBook IsNot Nothing Then SuspendedBook.vspBook.ResumeLayout()
            Me.Close()
        End Try

    End Sub

    Private Sub cmdTabClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabClear.Click
        With cboTabStop
            ' Nothing is removed when no tab stop is selected. Otherwise the entry is removed and
            ' both buttons are refreshed: Set is disabled and Clear follows the now-empty
            ' selection.
            If .SelectedIndex = -1 Then Exit Sub
            .Items.Remove(.SelectedItem)
            .Text = ""
            .Focus()
        End With

        cmdTabSet.Enabled = False
        cboTabStop_SelectedIndexChanged(Nothing, Nothing)

    End Sub

    Private Sub cboTabStop_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTabStop.TextChanged
        ' Set is available only while the combo holds text to parse.
        cmdTabSet.Enabled = (cboTabStop.Text <> "")
    End Sub

    Private Sub cmdTabSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabSet.Click
        ' The Clear button's state is refreshed only when SetTabStop reports success.
        If SetTabStop(cboTabStop) Then cboTabStop_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTabStop.KeyUp
        ' Enter in the tab-stop combo acts the same as pressing Set.
        If e.KeyCode = Keys.Enter Then
            cmdTabSet_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub cboTabStop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTabStop.SelectedIndexChanged
        cmdTabClear.Enabled = (cboTabStop.SelectedIndex <> -1)
    End Sub

    ''' <summary>
    ''' Focus decides the move direction. Entering the available list arms an insert, shown by the
    ''' button's glyph, and lstData_Enter arms the reverse.
    ''' </summary>
    Private Sub lstVariable_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstVariable.Enter
        cmdInsertData.Text = "["
        m_InsertData = True
    End Sub

    Private Sub lstVariable_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles lstVariable.MouseDown, lstData.MouseDown
        'Double Click to INSERT VARIABLE
        If e.Clicks = 2 AndAlso tabOptions.SelectedTab Is tbpData Then
            cmdInsertData_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub lstData_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstData.Enter
        cmdInsertData.Text = "\"
        m_InsertData = False
    End Sub

    Private Sub cmdInsertData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertData.Click
        If m_InsertData = True Then
            ' Moves selected columns between the two lists. m_Source is cleared so a pending drag
            ' origin cannot carry over.
            ColumnMove(lstVariable, lstData, ColumnType.All, "", False)
        Else
            ColumnMove(lstData, lstVariable, ColumnType.All, "", False)
        End If
        m_Source = Nothing
    End Sub

    Private Sub lstVariable_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) _
     Handles lstData.DragEnter, lstVariable.DragEnter

        ' Only a dragged Variable is accepted; any other payload shows the no-drop cursor.
        If e.Data.GetDataPresent(GetType(Variable)) Then
            e.Effect = System.Windows.Forms.DragDropEffects.Move
        Else
            e.Effect = System.Windows.Forms.DragDropEffects.None
        End If
    End Sub

    Private Sub lstVariable_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) _
     Handles lstData.DragDrop, lstVariable.DragDrop
        ' A move happens only when the drop lands on the list opposite the drag's origin. Dropping
        ' back on the source list does nothing, and m_Source is reset either way.
        If m_Source Is lstData Then
            If sender Is lstVariable Then ColumnMove(lstData, lstVariable, ColumnType.All, "", False)
        Else
            If m_Source Is lstVariable AndAlso sender Is lstData Then ColumnMove(lstVariable, lstData, ColumnType.All, "", False)
        End If
        m_Source = Nothing
    End Sub

    Private Sub lstVariable_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
     Handles lstData.MouseMove, lstVariable.MouseMove
        ' Holding the left button over a list with a selection starts a drag of the selected item.
        ' Its origin is recorded in m_Source for the drop handler.
        If (e.Button And System.Windows.Forms.MouseButtons.Left) = System.Windows.Forms.MouseButtons.Left Then

            Dim lst As System.Windows.Forms.ListBox = CType(sender, System.Windows.Forms.ListBox)

            If lst.SelectedIndex = -1 Then Exit Sub

            m_Source = sender
            lst.DoDragDrop(lst.SelectedItem, System.Windows.Forms.DragDropEffects.Move)

        End If
    End Sub

#End Region
    Private Sub frm_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Marking the event handled stops the default help processing; the dialog's own topic is
        ' shown instead.
        hlpevent.Handled = True
        ShowHelpTopic(Me, m_HelpTopic)
    End Sub

    Private Sub lstVariable_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles lstVariable.HelpRequested
        hlpevent.Handled = True
        ' Help pressed inside the available-variables list opens the variable-selection topic
        ' rather than the dialog's general one.
        ShowHelpTopic(Me, m_HelpTopicSelectVariable)
    End Sub

End Class
