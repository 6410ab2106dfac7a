' Runs a grouped descriptive-statistics analysis from this dialog's choices and appends the
' resulting tables to a report window. After validating the selected lists and options, it copies
' each numeric data column into a hidden scratch FarPoint sheet, one column per group, and
' evaluates spreadsheet formulas against those columns to build tab-separated rows. Groups come
' from one layer variable, or from a first- and second-layer variable crossed into cells; each
' layer also gets slots for blank, unmatched and total. The text is assembled in an off-screen
' RichTextBox. Optional bar, error-bar and box-plot charts are drawn from per-group means,
' variances and quartiles, and the text is copied into the report only after every table has been
' built.
Imports System.Math
Imports System.Drawing.Printing

Imports EntisoftTools2_0
Imports FarPoint.CalcEngine
Imports FarPoint.Win
Imports FarPoint.Win.Spread

Partial Public Class frmSummaryMean
    Inherits System.Windows.Forms.Form

#Region "Public Functions"

    ''' <summary>
    ''' Handles OK in one pass. Each validation failure jumps to the offending control, shows a
    ''' message, starts STAT.ActivateTimer on that control and returns with the dialog still open.
    ''' Once validation passes, every path, successful or failing, ends in the Finally block, which
    ''' resumes the book's layout and closes the form. DialogResult is OK after the report is
    ''' written and Cancel when any exception escapes the analysis.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click


        'Verifies trial license period
        If VST.CurrentLicense.Expired Then Exit Sub

        'Checks that Data List Box is not empty
        If lstData.Items.Count = 0 Then
            tabOptions.SelectedTab = tabOptions.TabPages(0)
            exbData.Groups(0).Selected = True
            lstVariable.Focus()
            MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
            STAT.ActivateTimer(lstData)
            Exit Sub
        End If

        'Checks that Layer1 List Box is not empty
        If lstLayer1.Items.Count = 0 Then
            tabOptions.SelectedTab = tabOptions.TabPages(0)
            exbData.Groups(1).Selected = True
            lstVariable.Focus()
            MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
            STAT.ActivateTimer(lstLayer1)
            Exit Sub
        End If

        ' The level must lie in [0, 1] with both ends accepted, so 0.05 passes while 1.5 or -0.1
        ' is rejected. The same text is later read with CDbl into Alpha and into the error-bar
        ' settings.
        If STAT.CVal(txtLevel.Text) < 0# Or STAT.CVal(txtLevel.Text) > 1# Then
            tabOptions.SelectedTab = tbpHypothesis
            txtLevel.Focus()
            txtLevel.SelectAll()
            MsgBox(VST.mainres.GetString("value.nonvalid"), MsgBoxStyle.Information)
            STAT.ActivateTimer(Me.txtLevel, Nothing)
            Exit Sub
        End If

        ' The multiplier scales the standard-deviation and standard-error bars and is accepted
        ' from 0 to 999 inclusive.
        If STAT.CVal(txtMultiplier.Text) < 0# Or STAT.CVal(txtMultiplier.Text) > 999.0# Then
            tabOptions.SelectedIndex = tabOptions.TabPages.IndexOf(tbpPlot)
            txtMultiplier.Focus()
            MsgBox(VST.mainres.GetString("value.nonvalid"), MsgBoxStyle.Information)
            STAT.ActivateTimer(Me.txtMultiplier, Nothing)
            Exit Sub
        End If

        ' Box plots and error bars are built only in the one-layer branch below, so either one is
        ' refused as soon as any second-layer variable is chosen.
        If lstLayer2.Items.Count > 0 And chkBoxplot.Checked Then
            tabOptions.SelectedIndex = tabOptions.TabPages.IndexOf(tbpPlot)
            chkBoxplot.Focus()
            MsgBox(localres.GetString("boxplot.noavailable"), MsgBoxStyle.Information)
            STAT.ActivateTimer(Me.chkBoxplot, Nothing)
            Exit Sub
        End If

        If lstLayer2.Items.Count > 0 And chkErrorBar.Checked Then
            tabOptions.SelectedIndex = tabOptions.TabPages.IndexOf(tbpPlot)
            chkErrorBar.Focus()
            MsgBox(localres.GetString("errorbarplot.noavailable"), MsgBoxStyle.Information)
            STAT.ActivateTimer(Me.chkErrorBar, Nothing)
            Exit Sub
        End If

        ' Va, Vb and Vc are reused as the data, first-layer and second-layer variables in every
        ' later loop, including the log header.
        Dim Va As Variable
        Dim Vb As Variable
        Dim Vc As Variable
        ' Every data variable must be numeric and hold data. The first variable that fails is
        ' selected in lstData, so the failing variable is visible next to the message.
        For Each Va In lstData.Items
            If Not Va.IsNumeric Then

                tabOptions.SelectedTab = tabOptions.TabPages(0)
                exbData.Groups(0).Selected = True
                lstData.Focus()
                lstData.SelectedItem = Va
                MsgBox(VST.mainres.GetString("select.numeric"), MsgBoxStyle.Critical)
                STAT.ActivateTimer(Me.lstData)

                Exit Sub
            ElseIf Va.IsEmpty Then

                tabOptions.SelectedTab = tabOptions.TabPages(0)
                exbData.Groups(0).Selected = True
                lstData.Focus()
                lstData.SelectedItem = Va
                MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                STAT.ActivateTimer(Me.lstData)

                Exit Sub

            End If
        Next

        ' Layer variables need not be numeric, because their values are matched as text against a
        ' level list, but they must not be empty.
        For Each Va In lstLayer1.Items
            If Va.IsEmpty Then

                tabOptions.SelectedTab = tabOptions.TabPages(0)
                exbData.Groups(1).Selected = True
                lstLayer1.SelectedItem = Va
                MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                STAT.ActivateTimer(Me.lstLayer1)

                Exit Sub

            End If
        Next

        For Each Va In lstLayer2.Items
            If Va.IsEmpty Then

                tabOptions.SelectedTab = tabOptions.TabPages(0)
                exbData.Groups(1).Selected = True
                lstLayer2.SelectedItem = Va
                MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                STAT.ActivateTimer(Me.lstLayer2)

                Exit Sub

            End If
        Next

        ' Declared outside Try so the Finally block can see it. It stays Nothing if the cast of
        ' the active child fails, and in that case ResumeLayout is skipped.
        Dim LayoutBook As frmBook = Nothing
        Try

            'GetData
            Dim FmtX As Statistic
            ' Accumulates a heading, a table row or a whole table block, which is then written
            ' into R in one assignment and reset to empty.
            Dim strItem As String
            Dim ListLabel As String
            Dim DataField1(0 To 1) As Integer
            Dim DataField2(0 To 0) As Integer
            ' Jagged arrays with one row per chart series; the one-layer branch uses only row 0.
            ' StandardDeviation is filled from VAR, so it holds variances, and the error-bar code
            ' takes their square root.
            Dim Mean()() As Double
            Dim StandardDeviation()() As Double
            ' Count(0) counts rows per first-layer slot, Count(1) per second-layer slot and
            ' Count(2) per crossed cell or total column. Count2(0) is a copy of Count(0) that
            ' serves as the group size n for the error bars.
            Dim Count()() As Integer
            ' Holds each sheet value while rows are grouped, and is reused as a Source column
            ' index in the two-layer branch.
            Dim NumericValue As Object
            Dim Sheet As SheetView
            Dim Source As SheetView
            Dim StatCell As FarPoint.Win.Spread.Cell
            Dim Rng As String
            Dim ListLevel1 As String()
            Dim ListLevel2 As String()
            Dim MaxLevel1 As Integer
            Dim MaxLevel2 As Integer
            Dim Lev As Integer
            Dim Lev2 As Integer
            Dim NewLevel As Double
            Dim Count2()() As Integer

            'Box Plot
            Dim Q1(), Q3(), Median(), Mean1(), S1(), S2() As Double

            'Bar Chart
            Dim i, j, k As Integer
            ' Number of slots actually charted in the one-layer branch once excluded blank,
            ' unmatched and empty slots are dropped.
            Dim Addv As Integer
            Dim Chart As frmChart
            Dim BarPlot As ChartTools.Plot
            Dim ErrorPlot As ChartTools.ErrorBar
            Dim BoxChart As ChartTools.BoxPlot


            'MathFunctions Objects
            Dim Alpha As Double
            Dim tTails As Object

            'Groups Information
            Dim NoMissing As Boolean
            Dim NoError As Boolean
            Dim SkipEmpty As Boolean

            'Formatting Options
            Dim DigitsAfterDecimal As Integer
            Dim DigitBeforeDecimal As TriState
            Dim DigitGroup As TriState
            Dim NegativeNumbers As TriState

            ' The active MDI child must be a frmBook; otherwise the DirectCast throws and the
            ' outer Catch reports the error. Suspending the book's layout here is undone by the
            ' ResumeLayout in Finally.
            Cursor.Current = Cursors.WaitCursor
            VST.fMainForm.stbMain.Panels("cbtStatusMsg").Text = Me.Text.Trim.ToUpper & " running..."
            LayoutBook = DirectCast(VST.fMainForm.ActiveMdiChild, frmBook)
            LayoutBook.vspBook.SuspendLayout()

            ' NoMissing and NoError are true when rows with a blank or unmatched grouping value
            ' are to be shown and added into totals. SkipEmpty hides slots that received no rows.
            NoMissing = chkIncludeMissingValue.Checked
            NoError = chkIncludeErrorValue.Checked
            SkipEmpty = chkExcludeEmptyGroup.Checked
            ' The first entry of the decimals combo yields -1, which FormatNumber treats as the
            ' regional default; the entry at index n yields n - 1 digits.
            DigitsAfterDecimal = cboDigitsAfterDecimal.SelectedIndex - 1
            ' The three TriState options come from the FormatSetting items and are passed to
            ' FormatNumber for every non-integer statistic.
            DigitBeforeDecimal = DirectCast(cboLeadingDigit.SelectedItem, FormatSetting).Constant
            DigitGroup = DirectCast(cboGroupDigits.SelectedItem, FormatSetting).Constant
            NegativeNumbers = DirectCast(cboNegativeNumbers.SelectedItem, FormatSetting).Constant

            'Declares object variables
            Dim R As New RichTextBox
            Dim MathFunction As New EntisoftTools2_0.MathProbabilityClass

            'Assign Variables to properties
            tTails = IIf(m_Tails = STAT.AlternativeHypothesis.TwoSided, 2, 1)
            Mean = Nothing
            StandardDeviation = Nothing

            Alpha = CDbl(txtLevel.Text)
            Count = Nothing
            Count2 = Nothing

            'Log Header
            With R
                ' LoadFile replaces the box's entire content, so the tab-stop document has to be
                ' loaded before any text is written.
                If cboTabStop.Items.Count > 0 Then .LoadFile(GaldaNex.Library.RichText.VST.TabStopConvert(cboTabStop))
                ' With nothing selected, each SelectedText assignment inserts at the caret and
                ' moves it past the new text, so successive assignments append in order. A
                ' SelectionFont set just before styles only the text inserted next.
                .SelectedText = "¤" & vbCrLf
                If VST.optLogVSTHeader Then .SelectedText = STAT.SetLogHeader() & vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = ">>>>>>>>>>>>>>>>  " & Text.ToUpper & "  <<<<<<<<<<<<<<<<"
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = vbCrLf & vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                If txtTitle.Text <> "" Then
                    .SelectedText = VST.mainres.GetString("dialog.title")
                    .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                    .SelectedText = txtTitle.Text & vbCrLf
                End If
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.databook")
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = DirectCast(VST.fMainForm.ActiveMdiChild, frmBook).FileName & vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.activesheet")
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = DirectCast(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.SheetName & vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.variable.selected") & vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                strItem = ""
                ' Data variables are listed with one tab, first-layer variables with two and
                ' second-layer variables with three, which gives an indented outline of the
                ' design.
                For Each Va In lstData.Items
                    strItem = strItem & vbTab & Va.ColumnLabel & vbCrLf
                Next
                .SelectedText = strItem
                strItem = ""
                .SelectedText = localres.GetString("out.level") & vbCrLf
                For Each Va In lstLayer1.Items
                    strItem = strItem & vbTab & vbTab & Va.ColumnLabel & vbCrLf
                Next
                If lstLayer2.Items.Count > 0 Then
                    For Each Va In lstLayer2.Items
                        strItem = strItem & vbTab & vbTab & vbTab & Va.ColumnLabel & vbCrLf
                    Next
                End If
                .SelectedText = strItem & vbCrLf
                strItem = ""
            End With

            ' Source is never shown. Each group gets its own column in it, holding the data value
            ' only in the rows that belong to that group, so a formula over that column sees
            ' exactly that group's values.
            Sheet = DirectCast(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
            Source = New SheetView
            ' The row count reaches the active sheet's last non-empty data row, so row j of Source
            ' matches row j of Sheet. For example, last data at row index 49 gives 50 rows and
            ' ranges such as A1:A50.
            Source.RowCount = Sheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

            ' Three slots are prepared for the two-layer branch; the one-layer code uses only slot
            ' 0.
            ReDim Count(0 To 2)
            ReDim Count2(0 To 2)

            ' Each data variable is tabulated against every first-layer variable, or against every
            ' pair of first- and second-layer variables when the second list is not empty.
            For Each Va In lstData.Items
                strItem = ""
                DataField1(0) = Va.ColumnIndex
                ListLabel = Va.ColumnLabel
                If lstLayer2.Items.Count = 0 Then
                    For Each Vb In lstLayer1.Items
                        DataField2(0) = Vb.ColumnIndex
                        ' Each table starts with three blank lines, a title naming the data and
                        ' layer variables, and a header row of the checked statistic names. The
                        ' value rows below line up with this header through tabs.
                        strItem = vbCrLf & vbCrLf & vbCrLf
                        strItem = strItem & vbTab & vbTab & Va.ColumnLabel & " x " & Vb.Column.Label & vbCrLf
                        strItem = strItem & Va.ColumnLabel & vbCrLf
                        strItem = strItem & Vb.ColumnLabel & vbTab
                        For Each FmtX In lstStatistic.CheckedItems
                            strItem = strItem & FmtX.Text & vbTab
                        Next
                        R.SelectedText = strItem & vbCrLf
                        strItem = ""

                        ' Category variables supply their declared levels, and other columns get
                        ' theirs from STAT.GetColumnLevels on the active sheet. Each row's
                        ' grouping value is later matched by its ToString text against this array.
                        If Vb.IsCategory Then
                            ListLevel1 = Vb.Levels
                        Else
                            ListLevel1 = STAT.GetColumnLevels(DirectCast(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, DataField2(0))
                        End If
                        ' With L = MaxLevel1 levels, Source columns 0..L-1 hold the levels, column
                        ' L holds rows with a blank grouping value, L+1 rows whose value is not in
                        ' the list, L+2 the total, and L+3 the formula cell. Three levels
                        ' therefore give seven columns.
                        MaxLevel1 = ListLevel1.Length
                        Source.ColumnCount = MaxLevel1 + 4
                        ' The scratch sheet and the count arrays are reused for every variable
                        ' pair, so both are cleared before they are refilled.
                        Source.ClearRange(-1, -1, -1, -1, False)
                        Count(0) = New Integer(MaxLevel1 + 2) {}
                        Count2(0) = New Integer(MaxLevel1 + 2) {}

                        ' Every row up to the last non-empty one is visited, including rows with a
                        ' blank data value. Such rows still add to the counts but leave blank
                        ' cells, which aggregate functions such as AVERAGE ignore.
                        For j = 0 To Sheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data)

                            NumericValue = Sheet.GetValue(j, DataField2(0))
                            ' A blank grouping value goes to slot L, and a value missing from the
                            ' level list goes to slot L+1. For levels {A, B, C}, B maps to 1, an
                            ' empty cell to 3 and Z to 4.
                            If NumericValue Is Nothing OrElse NumericValue.ToString = "" Then
                                Lev = MaxLevel1
                            Else
                                Lev = Array.IndexOf(ListLevel1, NumericValue.ToString)
                                If Lev = -1 Then Lev = MaxLevel1 + 1
                            End If

                            ' Counts depend only on the grouping value. The Total slot counts
                            ' every row, whether or not that row's blank or unmatched slot is
                            ' included.
                            Count(0)(Lev) += 1
                            Count(0)(MaxLevel1 + 2) += 1

                            ' The data value always lands in its own slot's column. It is also
                            ' copied into the total column L+2 for real levels, and for blank or
                            ' unmatched rows only when that slot is included.
                            Source.SetValue(j, Lev, Sheet.GetValue(j, DataField1(0)))
                            If Lev >= MaxLevel1 Then
                                If (Lev = MaxLevel1 And NoMissing) Or (Lev = MaxLevel1 + 1 And NoError) Then
                                    Source.SetValue(j, MaxLevel1 + 2, Sheet.GetValue(j, DataField1(0)))
                                End If
                            Else
                                Source.SetValue(j, MaxLevel1 + 2, Sheet.GetValue(j, DataField1(0)))
                            End If
                        Next

                        ' Extends the level labels with the three extra slots, so label indices
                        ' and Source column indices match.
                        ReDim Preserve ListLevel1(0 To MaxLevel1 + 2)
                        ListLevel1(MaxLevel1) = VST.mainres.GetString("out.variable.missing")
                        ListLevel1(MaxLevel1 + 1) = VST.mainres.GetString("out.variable.error")
                        ListLevel1(MaxLevel1 + 2) = "Total"

                        ' Formulas are evaluated in row 0 of column L+3, which lies outside every
                        ' data range, so a formula never refers to its own cell. The same cell is
                        ' rewritten for each statistic and read back through Value.
                        StatCell = Source.Cells(0, MaxLevel1 + 3)
                        With StatCell
                            For Lev = 0 To MaxLevel1 + 2
                                ' A slot is printed unless it is empty while SkipEmpty is set, or
                                ' it is the blank or unmatched slot and that slot is excluded. The
                                ' Total row uses the same count test, with its count covering all
                                ' rows.
                                If Count(0)(Lev) > 0 OrElse SkipEmpty = False Then
                                    If Lev <> MaxLevel1 OrElse NoMissing Then
                                        If Lev <> MaxLevel1 + 1 OrElse NoError Then
                                            strItem = strItem & ListLevel1(Lev) & vbTab
                                            ' Builds an A1-style range over the whole slot column
                                            ' from the column's header text; for example, slot 0
                                            ' with 50 rows gives A1:A50.
                                            Rng = Source.GetColumnAutoText(Lev) & "1:" & Source.GetColumnAutoText(Lev) & Source.RowCount.ToString
                                            For Each FmtX In lstStatistic.CheckedItems
                                                Try
                                                    ' Most statistics map to a single spreadsheet
                                                    ' function. The derived ones evaluate two or three
                                                    ' functions in turn in the same cell, combine the
                                                    ' results in NewLevel, then clear the formula and
                                                    ' store the result as a plain value for the
                                                    ' formatting step.
                                                    Select Case FmtX.Name
                                                        Case STAT.CommonStatistic.CSS
                                                            .Formula = "DEVSQ(" & Rng & ")"
                                                        ' Coefficient of variation in percent, STDEV /
                                                        ' AVERAGE * 100; a stdev of 2 and a mean of 4 give
                                                        ' 50.
                                                        Case STAT.CommonStatistic.CV
                                                            .Formula = "STDEV(" & Rng & ")"
                                                            NewLevel = Val(.Value)
                                                            .Formula = "AVERAGE(" & Rng & ")"
                                                            NewLevel = NewLevel / Val(.Value) * 100
                                                            .Formula = ""
                                                            .Value = NewLevel
                                                        Case STAT.CommonStatistic.GMEAN
                                                            .Formula = "GEOMEAN(" & Rng & ")"
                                                        Case STAT.CommonStatistic.HMEAN
                                                            .Formula = "HARMEAN(" & Rng & ")"
                                                        Case STAT.CommonStatistic.KURT
                                                            .Formula = "KURT(" & Rng & ")"
                                                        Case STAT.CommonStatistic.MAX
                                                            .Formula = "MAX(" & Rng & ")"
                                                        Case STAT.CommonStatistic.MEAN
                                                            .Formula = "AVERAGE(" & Rng & ")"
                                                        Case STAT.CommonStatistic.MEDIAN
                                                            .Formula = "MEDIAN(" & Rng & ")"
                                                        Case STAT.CommonStatistic.MIN
                                                            .Formula = "MIN(" & Rng & ")"
                                                        Case STAT.CommonStatistic.MODE
                                                            .Formula = "MODE(" & Rng & ")"
                                                        ' N is the row count minus the blanks in the slot
                                                        ' column, which leaves the group's non-blank values.
                                                        ' With 10 rows and a COUNTBLANK of 6, N is 4.
                                                        Case STAT.CommonStatistic.N
                                                            .Formula = "COUNTBLANK(" & Rng & ")"
                                                            NewLevel = Source.RowCount - CInt(Val(.Value))
                                                            .Formula = ""
                                                            .Value = NewLevel
                                                        Case STAT.CommonStatistic.NMISS
                                                            .Formula = "COUNTBLANK(" & Rng & ")"
                                                        ' NOBS is the scratch sheet's row count, so every
                                                        ' slot reports the same number.
                                                        Case STAT.CommonStatistic.NOBS
                                                            .Formula = ""
                                                            .Value = Val(Source.RowCount)
                                                        Case STAT.CommonStatistic.P1
                                                            .Formula = "PERCENTILE(" & Rng & ",0.01)"
                                                        Case STAT.CommonStatistic.P10
                                                            .Formula = "PERCENTILE(" & Rng & ",0.1)"
                                                        Case STAT.CommonStatistic.P5
                                                            .Formula = "PERCENTILE(" & Rng & ",0.05)"
                                                        Case STAT.CommonStatistic.P90
                                                            .Formula = "PERCENTILE(" & Rng & ",0.90)"
                                                        Case STAT.CommonStatistic.P95
                                                            .Formula = "PERCENTILE(" & Rng & ",0.95)"
                                                        Case STAT.CommonStatistic.P99
                                                            .Formula = "PERCENTILE(" & Rng & ",0.99)"
                                                        Case STAT.CommonStatistic.Q1
                                                            .Formula = "QUARTILE(" & Rng & ",1)"
                                                        Case STAT.CommonStatistic.Q3
                                                            .Formula = "QUARTILE(" & Rng & ",3)"
                                                        ' Range is MAX minus MIN; for values 2 through 9 it
                                                        ' gives 7.
                                                        Case STAT.CommonStatistic.RANGE
                                                            .Formula = "MAX(" & Rng & ")"
                                                            NewLevel = Val(.Value)
                                                            .Formula = "MIN(" & Rng & ")"
                                                            NewLevel -= Val(.Value)
                                                            .Formula = ""
                                                            .Value = NewLevel
                                                        Case STAT.CommonStatistic.SKEW
                                                            .Formula = "SKEW(" & Rng & ")"
                                                        Case STAT.CommonStatistic.STDDEV
                                                            .Formula = "STDEV(" & Rng & ")"
                                                        Case STAT.CommonStatistic.STDDEVP
                                                            .Formula = "STDEVP(" & Rng & ")"
                                                        ' Standard error: SUM / AVERAGE recovers the number
                                                        ' of values n, and STDEV / sqrt(n) follows. For 2,
                                                        ' 4, 6 this gives 12 / 4 = 3 values and a stdev of
                                                        ' 2, so the result is 2 / sqrt 3, about 1.155.
                                                        Case STAT.CommonStatistic.STDERR
                                                            .Formula = "SUM(" & Rng & ")"
                                                            NewLevel = Val(.Value)
                                                            .Formula = "AVERAGE(" & Rng & ")"
                                                            NewLevel = NewLevel / Val(.Value)
                                                            .Formula = "STDEV(" & Rng & ")"
                                                            NewLevel = Val(.Value) / Sqrt(NewLevel)
                                                            .Formula = ""
                                                            .Value = NewLevel
                                                        Case STAT.CommonStatistic.SUM
                                                            .Formula = "SUM(" & Rng & ")"
                                                        Case STAT.CommonStatistic.USS
                                                            .Formula = "SUMSQ(" & Rng & ")"
                                                        Case STAT.CommonStatistic.VAR
                                                            .Formula = "VAR(" & Rng & ")"
                                                        Case STAT.CommonStatistic.VARP
                                                            .Formula = "VARP(" & Rng & ")"
                                                    End Select
                                                    ' IIf evaluates both arguments, so both FormatNumber
                                                    ' calls run for every statistic, and an exception
                                                    ' from either one goes to the Catch. Integer
                                                    ' statistics print with no decimals, and the others
                                                    ' use the chosen digit, leading-zero, negative and
                                                    ' grouping options.
                                                    strItem = strItem & IIf(FmtX.IsInteger, FormatNumber(Val(.Value), 0) & vbTab, FormatNumber(Val(.Value), DigitsAfterDecimal, DigitBeforeDecimal, NegativeNumbers, DigitGroup) & vbTab).ToString
                                                Catch objE1 As Exception
                                                    If .Value Is CalcError.DivideByZero Then
                                                        strItem = strItem & "*" & vbTab
                                                    ElseIf TypeOf .Value Is CalcError Then
                                                        strItem = strItem & .Value.ToString & vbTab
                                                    Else
                                                        strItem = strItem & "**ERROR**" & vbTab
                                                    End If
                                                End Try
                                            Next
                                            strItem = strItem & vbCrLf
                                        End If
                                    End If
                                End If
                            Next
                        End With
                        ' The finished table for this data and layer pair is appended in a single
                        ' assignment.
                        R.SelectedText = strItem
                        strItem = ""

                        'Elaborate Matrices of values for Charts
                        Addv = MaxLevel1
                        ' Chart arrays cover slots 0..L+1, the levels plus blank and unmatched;
                        ' the Total slot is never charted.
                        If chkBarChart.Checked OrElse chkErrorBar.Checked OrElse chkBoxplot.Checked Then
                            ReDim S1(0 To MaxLevel1 + 1)
                            ReDim S2(0 To MaxLevel1 + 1)
                            ReDim Q1(0 To MaxLevel1 + 1)
                            ReDim Q3(0 To MaxLevel1 + 1)
                            ReDim Median(0 To MaxLevel1 + 1)
                            ReDim Mean1(0 To MaxLevel1 + 1)
                            'Fills arrays with values
                            Array.Copy(Count(0), Count2(0), Count(0).Length)
                            ReDim Mean(0)
                            ReDim StandardDeviation(0)
                            Mean(0) = New Double(MaxLevel1 + 1) {}
                            StandardDeviation(0) = New Double(MaxLevel1 + 1) {}
                            For Lev = 0 To MaxLevel1 + 1
                                ' Each slot gets its mean and variance from its Source column, and
                                ' the box-plot figures are computed only when that chart is
                                ' requested.
                                StatCell.Formula = ""
                                Rng = Source.GetColumnAutoText(Lev) & "1:" & Source.GetColumnAutoText(Lev) & Source.RowCount.ToString
                                Try
                                    StatCell.Formula = "AVERAGE(" & Rng & ")"
                                    Mean(0)(Lev) = CDbl(StatCell.Value)
                                    StatCell.Formula = "VAR(" & Rng & ")"
                                    StandardDeviation(0)(Lev) = CDbl(StatCell.Value)
                                    If chkBoxplot.Checked Then
                                        Rng = Source.GetColumnAutoText(Lev) & "1:" & Source.GetColumnAutoText(Lev) & Source.RowCount.ToString
                                        StatCell.Formula = "QUARTILE(" & Rng & ",1)"
                                        Q1(Lev) = CDbl(StatCell.Value)
                                        StatCell.Formula = "QUARTILE(" & Rng & ",3)"
                                        Q3(Lev) = CDbl(StatCell.Value)
                                        StatCell.Formula = "MEDIAN(" & Rng & ")"
                                        Median(Lev) = CDbl(StatCell.Value)
                                        StatCell.Formula = "AVERAGE(" & Rng & ")"
                                        Mean1(Lev) = CDbl(StatCell.Value)
                                        StatCell.Formula = "MAX(" & Rng & ")"
                                        ' Whiskers are clipped to 1.5 times the interquartile
                                        ' range. With Q1 = 2 and Q3 = 6 the upper fence is 12, so
                                        ' a MAX of 15 gives S1 = 12 while a MAX of 10 gives 10. S2
                                        ' mirrors this at the lower end.
                                        S1(Lev) = Min(CDbl(StatCell.Value), Q3(Lev) + 1.5 * (Q3(Lev) - Q1(Lev)))
                                        StatCell.Formula = "MIN(" & Rng & ")"
                                        S2(Lev) = Max(CDbl(StatCell.Value), Q1(Lev) - 1.5 * (Q3(Lev) - Q1(Lev)))
                                    End If
                                Catch exC As InvalidCastException
                                    Mean(0)(Lev) = 0
                                    StandardDeviation(0)(Lev) = 0
                                    If chkBoxplot.Checked Then
                                        Q1(Lev) = 0
                                        Q3(Lev) = 0
                                        Median(Lev) = 0
                                        Mean1(Lev) = 0
                                        S1(Lev) = 0
                                        S2(Lev) = 0
                                    End If
                                End Try
                            Next
                        End If
                        ' The blank slot L already sits at index Addv, so including it only
                        ' advances the count.
                        If chkIncludeMissingValue.Checked Then Addv += 1
                        ' The unmatched slot L+1 moves down to index Addv, together with its
                        ' label, counts and figures. With three levels and blank values excluded,
                        ' slot 4 is copied to 3, replacing the blank label, and Addv becomes 4.
                        If chkIncludeErrorValue.Checked AndAlso Mean IsNot Nothing Then
                            ListLevel1(Addv) = ListLevel1(MaxLevel1 + 1)
                            Mean(0)(Addv) = Mean(0)(MaxLevel1 + 1)
                            StandardDeviation(0)(Addv) = StandardDeviation(0)(MaxLevel1 + 1)
                            Count2(0)(Addv) = Count2(0)(MaxLevel1 + 1)
                            Count(0)(Addv) = Count(0)(MaxLevel1 + 1)
                            If chkBoxplot.Checked Then
                                S2(Addv) = S2(MaxLevel1 + 1)
                                S1(Addv) = S1(MaxLevel1 + 1)
                                Median(Addv) = Median(MaxLevel1 + 1)
                                Q1(Addv) = Q1(MaxLevel1 + 1)
                                Q3(Addv) = Q3(MaxLevel1 + 1)
                                Mean1(Addv) = Mean1(MaxLevel1 + 1)
                            End If
                            Addv += 1
                        End If
                        ' Removes slots with no rows by shifting the kept ones left. Count(0) is
                        ' read at the original positions, already updated for the moved unmatched
                        ' slot, and Addv becomes the number of slots kept.
                        If SkipEmpty AndAlso Mean IsNot Nothing Then
                            Lev = 0
                            For Lev2 = 0 To Addv - 1
                                If Count(0)(Lev2) > 0 Then
                                    ListLevel1(Lev) = ListLevel1(Lev2)
                                    Mean(0)(Lev) = Mean(0)(Lev2)
                                    StandardDeviation(0)(Lev) = StandardDeviation(0)(Lev2)
                                    Count2(0)(Lev) = Count2(0)(Lev2)
                                    If chkBoxplot.Checked Then
                                        S2(Lev) = S2(Lev2)
                                        S1(Lev) = S1(Lev2)
                                        Median(Lev) = Median(Lev2)
                                        Q1(Lev) = Q1(Lev2)
                                        Q3(Lev) = Q3(Lev2)
                                        Mean1(Lev) = Mean1(Lev2)
                                    End If
                                    Lev += 1
                                End If
                            Next
                            Addv = Lev
                        End If

                        ' One-series bar chart of group means. Each new chart is added to
                        ' ChartList, and the chart is inverted when the orientation item's data is
                        ' 0.
                        If chkBarChart.Checked Then
                            Chart = VST.fMainForm.NewChart("", False)
                            BarPlot = New ChartTools.Plot
                            With BarPlot
                                .PointLabels = ListLevel1
                                .SerieLabels = Va.ColumnLabels
                                .XAxisTitle = Vb.ColumnLabel
                                .YAxisTitle = VST.mainres.GetString("chart.mean.of") & ListLabel
                                .PointCount = Addv
                                .SerieCount = 1
                                .Inverted = CInt(DirectCast(cboOrientation.SelectedItem, XData).Data) = 0
                            End With
                            ChartTools.InitializeBarChart(Chart.chtChart, BarPlot, C1.Win.C1Chart.Chart2DTypeEnum.Bar)
                            ' ChartValues(0) holds exactly Addv means, matching PointCount.
                            ReDim ChartValues(0)
                            ChartValues(0) = New Double(Addv - 1) {}
                            For Lev = 0 To Addv - 1
                                ChartValues(0)(Lev) = Mean(0)(Lev)
                            Next
                            ChartTools.LoadBarChart(Chart.chtChart, ChartValues, BarPlot)
                            Chart.SetChange(True)
                            ChartList.Items.Add(Chart)
                        End If

                        If chkErrorBar.Checked Then
                            Chart = VST.fMainForm.NewChart("", False)
                            ' The mode chosen in cboMeanOption sets the ErrorBar type here and
                            ' picks the half-width formula in the loop below. Series 0 is the
                            ' lower end, 1 the mean and 2 the upper end.
                            ErrorPlot = New ChartTools.ErrorBar(CType(DirectCast(cboMeanOption.SelectedItem, XData).Data, ChartTools.AutoError))
                            With ErrorPlot
                                .Level = STAT.CVal(txtLevel.Text)
                                .Multiple = STAT.CVal(txtMultiplier.Text)
                                .PointLabels = ListLevel1
                                .XAxisTitle = Vb.ColumnLabel
                                .PointCount = Addv
                                .SerieCount = 3
                                .ShowLines = chkShowLines.Checked
                                .Inverted = CInt(DirectCast(cboOrientation.SelectedItem, XData).Data) = 0
                            End With
                            ChartTools.InitializeErrorBar(Chart.chtChart, ErrorPlot)
                            ReDim ChartValues(2)
                            ' New arrays start at zero, so a group whose bounds are never set
                            ' keeps 0 at both ends.
                            For Lev = 0 To 2
                                ChartValues(Lev) = New Double(Addv - 1) {}
                            Next
                            For Lev = 0 To Addv - 1
                                ChartValues(1)(Lev) = Mean(0)(Lev)
                                Select Case CInt(DirectCast(cboMeanOption.SelectedItem, XData).Data)
                                    ' Confidence half-width: the t inverse of Alpha with n - 1
                                    ' degrees of freedom and the chosen tails, times
                                    ' sqrt(variance) / sqrt(n). With n = 4 and a variance of 9, a
                                    ' t value of 3.18 gives 3.18 * 3 / 2, about 4.77. Here n is
                                    ' the group's row count, not its number of non-blank values.
                                    Case ChartTools.AutoError.ci
                                        If Count2(0)(Lev) > 1 Then
                                            NewLevel = CDbl(MathFunction.tInverse(Alpha, Count2(0)(Lev) - 1, tTails)) * Sqrt(StandardDeviation(0)(Lev)) / Sqrt(Count2(0)(Lev))
                                            ChartValues(0)(Lev) = Mean(0)(Lev) - NewLevel
                                            ChartValues(2)(Lev) = Mean(0)(Lev) + NewLevel
                                        End If
                                    ' Standard-deviation bars use sqrt(variance) times the
                                    ' multiplier; a variance of 4 with a multiplier of 2 gives a
                                    ' half-width of 4.
                                    Case ChartTools.AutoError.stdev
                                        If Count2(0)(Lev) > 1 Then
                                            NewLevel = Sqrt(StandardDeviation(0)(Lev)) * STAT.CVal(txtMultiplier.Text)
                                            ChartValues(0)(Lev) = Mean(0)(Lev) - NewLevel
                                            ChartValues(2)(Lev) = Mean(0)(Lev) + NewLevel
                                        End If
                                        NewLevel = Sqrt(StandardDeviation(0)(Lev)) * STAT.CVal(txtMultiplier.Text)
                                        ChartValues(0)(Lev) = Mean(0)(Lev) - NewLevel
                                        ChartValues(2)(Lev) = Mean(0)(Lev) + NewLevel
                                    ' Standard-error bars use sqrt(variance / n) times the
                                    ' multiplier; a variance of 16, n = 4 and a multiplier of 1
                                    ' give 2. Groups with n of 1 or less keep zeros.
                                    Case ChartTools.AutoError.stderr
                                        If Count2(0)(Lev) > 1 Then
                                            NewLevel = Sqrt(StandardDeviation(0)(Lev) / Count2(0)(Lev)) * STAT.CVal(txtMultiplier.Text)
                                            ChartValues(0)(Lev) = Mean(0)(Lev) - NewLevel
                                            ChartValues(2)(Lev) = Mean(0)(Lev) + NewLevel
                                        End If
                                End Select
                            Next
                            ChartTools.LoadErrorBar(Chart.chtChart, ChartValues, ErrorPlot)
                            Chart.SetChange(True)
                            ChartList.Items.Add(Chart)
                        End If

                        If chkBoxplot.Checked Then
                            ' Six series, one per box-plot figure: lower whisker, upper whisker,
                            ' median, Q1, Q3 and mean. The arrays are sized for all L+2 slots, but
                            ' only the first Addv are filled and charted.
                            ReDim ChartValues(5)
                            For Lev = 0 To 5
                                ChartValues(Lev) = New Double(MaxLevel1 + 1) {}
                            Next
                            For Lev = 0 To Addv - 1
                                ChartValues(0)(Lev) = S2(Lev)
                                ChartValues(1)(Lev) = S1(Lev)
                                ChartValues(2)(Lev) = Median(Lev)
                                ChartValues(3)(Lev) = Q1(Lev)
                                ChartValues(4)(Lev) = Q3(Lev)
                                ChartValues(5)(Lev) = Mean1(Lev)
                            Next

                            Chart = VST.fMainForm.NewChart("", False)
                            BoxChart = New ChartTools.BoxPlot
                            With BoxChart
                                .PointLabels = ListLevel1
                                .XAxisTitle = Vb.ColumnLabel
                                .YAxisTitle = ListLabel
                                .ChartTitle = VST.mainres.GetString("chart.title.boxplot") & ListLabel &
                            VST.mainres.GetString("chart.by") & Vb.ColumnLabel
                                .PointCount = Addv
                                .SerieCount = 6
                                .Inverted = CInt(DirectCast(cboOrientation.SelectedItem, XData).Data) = 0
                            End With
                            ChartTools.InitializeBoxPlot(Chart.chtChart, BoxChart)
                            ChartTools.LoadBoxPlot(Chart.chtChart, ChartValues, BoxChart)
                            Chart.SetChange(True)
                            ChartList.Items.Add(Chart)
                        End If
                    Next
                Else
                    ' Two-layer branch: rows are grouped by a pair of slots for every first-layer
                    ' and second-layer variable, and only tables and bar charts are produced here.
                    strItem = ""
                    For Each Vb In lstLayer1.Items
                        DataField2(0) = Vb.ColumnIndex
                        If Vb.IsCategory Then
                            ListLevel1 = Vb.Levels
                        Else
                            ListLevel1 = STAT.GetColumnLevels(DirectCast(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, DataField2(0))
                        End If
                        ' Both layers' labels gain the blank, unmatched and Total entries, giving
                        ' L1 + 3 and L2 + 3 slots per layer.
                        MaxLevel1 = ListLevel1.Length
                        ReDim Preserve ListLevel1(0 To MaxLevel1 + 2)
                        ListLevel1(MaxLevel1) = VST.mainres.GetString("out.variable.missing")
                        ListLevel1(MaxLevel1 + 1) = VST.mainres.GetString("out.variable.error")
                        ListLevel1(MaxLevel1 + 2) = "Total"
                        strItem = ""
                        For Each Vc In lstLayer2.Items
                            DataField1(1) = Vc.ColumnIndex
                            If Vc.IsCategory Then
                                ListLevel2 = Vc.Levels
                            Else
                                ListLevel2 = STAT.GetColumnLevels(DirectCast(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, DataField1(1))
                            End If
                            MaxLevel2 = ListLevel2.Length
                            strItem = vbCrLf & vbCrLf & vbCrLf

                            ReDim Preserve ListLevel2(0 To MaxLevel2 + 2)
                            ListLevel2(MaxLevel2) = VST.mainres.GetString("out.variable.missing")
                            ListLevel2(MaxLevel2 + 1) = VST.mainres.GetString("out.variable.error")
                            ListLevel2(MaxLevel2 + 2) = "Total"

                            ' Count(2) has one entry per Source data column, (L1 + 3) * (L2 + 3),
                            ' plus one spare.
                            Count(0) = New Integer(MaxLevel1 + 2) {}
                            Count(1) = New Integer(MaxLevel2 + 2) {}
                            Count(2) = New Integer((MaxLevel1 + 3) * (MaxLevel2 + 3)) {}

                            strItem = strItem & vbTab & vbTab & Va.ColumnLabel & " x " & Vb.Column.Label & " x " & Vc.Column.Label & vbCrLf
                            ' A slot pair (Lev, Lev2) maps to column (L2 + 3) * Lev + Lev2. Each
                            ' first-layer slot owns a block of L2 + 3 columns, whose last column
                            ' is its total over the second layer. The block for Lev = L1 + 2 holds
                            ' totals over the first layer, its last column is the grand total, and
                            ' one extra column holds formulas. For L1 = 2 and L2 = 3, pair (1, 2)
                            ' is column 8, its row total 11, its column total 26, the grand total
                            ' 29 and the formula cell 30.
                            Source.ColumnCount = (MaxLevel1 + 3) * (MaxLevel2 + 3) + 1
                            Source.ClearRange(-1, -1, -1, -1, False)

                            strItem = strItem & Va.ColumnLabel & vbCrLf
                            strItem = strItem & Vb.ColumnLabel & vbTab & Vc.Column.Label & vbTab
                            For Each FmtX In lstStatistic.CheckedItems
                                strItem = strItem & FmtX.Text & vbTab
                            Next

                            R.SelectedText = strItem & vbCrLf
                            strItem = ""

                            ' Each row is placed in its crossed cell. Under the same blank and
                            ' unmatched rules as the one-layer branch, it is also placed in its
                            ' block total, its column total and the grand total, and Count(2)
                            ' tracks the rows entering each column.
                            For j = 0 To Sheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                                NumericValue = Sheet.GetValue(j, DataField2(0))
                                If NumericValue Is Nothing OrElse NumericValue.ToString = "" Then
                                    Lev = MaxLevel1
                                Else
                                    Lev = Array.IndexOf(ListLevel1, NumericValue.ToString)
                                    If Lev = -1 Then Lev = MaxLevel1 + 1
                                End If
                                Count(0)(Lev) += 1
                                Count(0)(MaxLevel1 + 2) += 1
                                NumericValue = Sheet.GetValue(j, DataField1(1))
                                If NumericValue Is Nothing OrElse NumericValue.ToString = "" Then
                                    Lev2 = MaxLevel2
                                Else
                                    Lev2 = Array.IndexOf(ListLevel2, NumericValue.ToString)
                                    If Lev2 = -1 Then Lev2 = MaxLevel2 + 1
                                End If
                                Count(1)(Lev2) += 1
                                Count(1)(MaxLevel2 + 2) += 1
                                Count(2)((MaxLevel2 + 3) * Lev + Lev2) += 1
                                Source.SetValue(j, (MaxLevel2 + 3) * Lev + Lev2, Sheet.GetValue(j, DataField1(0)))
                                If Lev2 >= MaxLevel2 Then
                                    If (Lev2 = MaxLevel2 And NoMissing) Or (Lev2 = MaxLevel2 + 1 And NoError) Then
                                        Source.SetValue(j, (MaxLevel2 + 3) * (Lev + 1) - 1, Sheet.GetValue(j, DataField1(0)))
                                        Count(2)((MaxLevel2 + 3) * (Lev + 1) - 1) += 1
                                    End If
                                Else
                                    Source.SetValue(j, (MaxLevel2 + 3) * (Lev + 1) - 1, Sheet.GetValue(j, DataField1(0)))
                                    Count(2)((MaxLevel2 + 3) * (Lev + 1) - 1) += 1
                                End If
                                ' The column total for the row's second-layer slot takes rows of
                                ' real first-layer levels, and takes blank or unmatched
                                ' first-layer rows only when that slot is included.
                                If Lev >= MaxLevel1 Then
                                    If (Lev = MaxLevel1 And NoMissing) Or (Lev = MaxLevel1 + 1 And NoError) Then
                                        Source.SetValue(j, (MaxLevel2 + 3) * (MaxLevel1 + 2) + Lev2, Sheet.GetValue(j, DataField1(0)))
                                        Count(2)((MaxLevel2 + 3) * (MaxLevel1 + 2) + Lev2) += 1
                                    End If
                                Else
                                    Source.SetValue(j, (MaxLevel2 + 3) * (MaxLevel1 + 2) + Lev2, Sheet.GetValue(j, DataField1(0)))
                                    Count(2)((MaxLevel2 + 3) * (MaxLevel1 + 2) + Lev2) += 1
                                End If
                                ' The grand total takes rows where both slots are real levels. A
                                ' row with a blank or unmatched slot in either layer enters the
                                ' grand total whenever any one of the four include conditions
                                ' holds for it.
                                If Lev2 >= MaxLevel2 Or Lev >= MaxLevel1 Then
                                    If ((Lev = MaxLevel1 And NoMissing) Or (Lev = MaxLevel1 + 1 And NoError)) Or
                            ((Lev2 = MaxLevel2) And NoMissing) Or ((Lev2 = MaxLevel2 + 1) And NoError) Then
                                        Source.SetValue(j, (MaxLevel2 + 3) * (MaxLevel1 + 3) - 1, Sheet.GetValue(j, DataField1(0)))
                                        Count(2)((MaxLevel2 + 3) * (MaxLevel1 + 3) - 1) += 1
                                    End If
                                Else
                                    Source.SetValue(j, (MaxLevel2 + 3) * (MaxLevel1 + 3) - 1, Sheet.GetValue(j, DataField1(0)))
                                    Count(2)((MaxLevel2 + 3) * (MaxLevel1 + 3) - 1) += 1
                                End If
                            Next

                            ' The formula cell is the last column, outside every data block.
                            StatCell = Source.Cells(0, Source.ColumnCount - 1)
                            With StatCell
                                For Lev = 0 To MaxLevel1 + 2
                                    ' First-layer slots are filtered by Count(0) and the include
                                    ' flags, and each crossed cell inside them by its own Count(2)
                                    ' entry. Labels are cut to 20 characters to keep the tab
                                    ' columns aligned.
                                    If ((Not SkipEmpty Or Count(0)(Lev) > 0) And (Lev <> MaxLevel1 Or NoMissing) And (Lev <> MaxLevel1 + 1 Or NoError)) Then
                                        strItem = strItem & Strings.Left(ListLevel1(Lev), 20)
                                        For Lev2 = 0 To MaxLevel2 + 2
                                            ' NumericValue is reused here as the crossed column
                                            ' index, which then builds the range text.
                                            NumericValue = (MaxLevel2 + 3) * Lev + Lev2
                                            If ((Not SkipEmpty Or Count(2)(NumericValue) > 0) And (Lev2 <> MaxLevel2 Or NoMissing) And (Lev2 <> MaxLevel2 + 1 Or NoError)) Then
                                                strItem = strItem & vbTab & Strings.Left(ListLevel2(Lev2), 20) & vbTab
                                                Rng = Source.GetColumnAutoText(NumericValue) & "1:" & Source.GetColumnAutoText(NumericValue) & Source.RowCount.ToString

                                                For Each FmtX In lstStatistic.CheckedItems
                                                    Try
                                                        Select Case FmtX.Name
                                                            Case STAT.CommonStatistic.CSS
                                                                .Formula = "DEVSQ(" & Rng & ")"
                                                            Case STAT.CommonStatistic.CV
                                                                .Formula = "STDEV(" & Rng & ")"
                                                                NewLevel = Val(.Value)
                                                                .Formula = "AVERAGE(" & Rng & ")"
                                                                NewLevel = NewLevel / Val(.Value) * 100
                                                                .Formula = ""
                                                                .Value = NewLevel
                                                            Case STAT.CommonStatistic.GMEAN
                                                                .Formula = "GEOMEAN(" & Rng & ")"
                                                            Case STAT.CommonStatistic.HMEAN
                                                                .Formula = "HARMEAN(" & Rng & ")"
                                                            Case STAT.CommonStatistic.KURT
                                                                .Formula = "KURT(" & Rng & ")"
                                                            Case STAT.CommonStatistic.MAX
                                                                .Formula = "MAX(" & Rng & ")"
                                                            Case STAT.CommonStatistic.MEAN
                                                                .Formula = "AVERAGE(" & Rng & ")"
                                                            Case STAT.CommonStatistic.MEDIAN
                                                                .Formula = "MEDIAN(" & Rng & ")"
                                                            Case STAT.CommonStatistic.MIN
                                                                .Formula = "MIN(" & Rng & ")"
                                                            Case STAT.CommonStatistic.MODE
                                                                .Formula = "MODE(" & Rng & ")"
                                                            Case STAT.CommonStatistic.N
                                                                .Formula = "COUNTBLANK(" & Rng & ")"
                                                                NewLevel = Source.RowCount - CInt(Val(.Value))
                                                                .Formula = ""
                                                                .Value = NewLevel
                                                            Case STAT.CommonStatistic.NMISS
                                                                .Formula = "COUNTBLANK(" & Rng & ")"
                                                            Case STAT.CommonStatistic.NOBS
                                                                .Formula = ""
                                                                .Value = Val(Source.RowCount)
                                                            Case STAT.CommonStatistic.P1
                                                                .Formula = "PERCENTILE(" & Rng & ",0.01)"
                                                            Case STAT.CommonStatistic.P10
                                                                .Formula = "PERCENTILE(" & Rng & ",0.1)"
                                                            Case STAT.CommonStatistic.P5
                                                                .Formula = "PERCENTILE(" & Rng & ",0.05)"
                                                            Case STAT.CommonStatistic.P90
                                                                .Formula = "PERCENTILE(" & Rng & ",0.90)"
                                                            Case STAT.CommonStatistic.P95
                                                                .Formula = "PERCENTILE(" & Rng & ",0.95)"
                                                            Case STAT.CommonStatistic.P99
                                                                .Formula = "PERCENTILE(" & Rng & ",0.99)"
                                                            Case STAT.CommonStatistic.Q1
                                                                .Formula = "QUARTILE(" & Rng & ",1)"
                                                            Case STAT.CommonStatistic.Q3
                                                                .Formula = "QUARTILE(" & Rng & ",3)"
                                                            Case STAT.CommonStatistic.RANGE
                                                                .Formula = "MAX(" & Rng & ")"
                                                                NewLevel = Val(.Value)
                                                                .Formula = "MIN(" & Rng & ")"
                                                                NewLevel -= Val(.Value)
                                                                .Formula = ""
                                                                .Value = NewLevel
                                                            Case STAT.CommonStatistic.SKEW
                                                                .Formula = "SKEW(" & Rng & ")"
                                                            Case STAT.CommonStatistic.STDDEV
                                                                .Formula = "STDEV(" & Rng & ")"
                                                            Case STAT.CommonStatistic.STDDEVP
                                                                .Formula = "STDEVP(" & Rng & ")"
                                                            Case STAT.CommonStatistic.STDERR
                                                                .Formula = "SUM(" & Rng & ")"
                                                                NewLevel = Val(.Value)
                                                                .Formula = "AVERAGE(" & Rng & ")"
                                                                NewLevel /= Val(.Value)
                                                                .Formula = "STDEV(" & Rng & ")"
                                                                NewLevel = Val(.Value) / Sqrt(NewLevel)
                                                                .Formula = ""
                                                                .Value = NewLevel
                                                            Case STAT.CommonStatistic.SUM
                                                                .Formula = "SUM(" & Rng & ")"
                                                            Case STAT.CommonStatistic.USS
                                                                .Formula = "SUMSQ(" & Rng & ")"
                                                            Case STAT.CommonStatistic.VAR
                                                                .Formula = "VAR(" & Rng & ")"
                                                            Case STAT.CommonStatistic.VARP
                                                                .Formula = "VARP(" & Rng & ")"
                                                        End Select
                                                        ' Integer statistics are formatted from the cell
                                                        ' value directly here, without Val.
                                                        strItem = strItem & IIf(FmtX.IsInteger, FormatNumber(.Value, 0) & vbTab, FormatNumber(Val(.Value), DigitsAfterDecimal, DigitBeforeDecimal, NegativeNumbers, DigitGroup) & vbTab).ToString
                                                    Catch objE2 As Exception
                                                        If .Value Is CalcError.DivideByZero Then
                                                            strItem = strItem & "*" & vbTab
                                                        ElseIf TypeOf .Value Is CalcError Then
                                                            strItem = strItem & .Value.ToString & vbTab
                                                        Else
                                                            strItem = strItem & "**ERROR**" & vbTab
                                                        End If
                                                    End Try
                                                Next
                                                strItem = strItem & vbCrLf
                                            End If
                                        Next
                                    End If
                                Next
                            End With
                            R.SelectedText = strItem
                            strItem = ""

                            ' Two-layer bar chart: each second-layer slot is one series, each
                            ' first-layer slot one point, and each value the mean of the crossed
                            ' cell. Totals are not charted.
                            If chkBarChart.Checked Then
                                Chart = VST.fMainForm.NewChart("", False)
                                BarPlot = New ChartTools.Plot
                                ReDim ChartValues(MaxLevel2 + 2)
                                For k = 0 To MaxLevel2 + 1
                                    ChartValues(k) = New Double(MaxLevel1 + 2) {}
                                Next

                                For i = 0 To MaxLevel1 + 1
                                    For k = 0 To MaxLevel2 + 1
                                        NumericValue = (MaxLevel2 + 3) * i + k
                                        Rng = Source.GetColumnAutoText(NumericValue) & "1:" & Source.GetColumnAutoText(NumericValue) & Source.RowCount.ToString
                                        With StatCell
                                            .Formula = "AVERAGE(" & Rng & ")"
                                            ' If reading the mean fails, that point keeps its
                                            ' initial 0.
                                            Try
                                                ChartValues(k)(i) = Val(.Value)
                                            Catch exF As Exception
                                            End Try
                                        End With

                                    Next
                                Next

                                ' Points and series are compacted in the same way as the one-layer
                                ' chart. Blank slots stay in place and are only counted, while
                                ' unmatched slots move down to the next index in both dimensions
                                ' together with their labels and counts.
                                Dim CategoryCount1 As Integer = MaxLevel1
                                Dim CategoryCount2 As Integer = MaxLevel2
                                If chkIncludeMissingValue.Checked Then
                                    CategoryCount1 += 1
                                    CategoryCount2 += 1
                                End If
                                If chkIncludeErrorValue.Checked Then
                                    ListLevel1(CategoryCount1) = ListLevel1(MaxLevel1 + 1)
                                    ListLevel2(CategoryCount2) = ListLevel2(MaxLevel2 + 1)
                                    Count(0)(CategoryCount1) = Count(0)(MaxLevel1 + 1)
                                    Count(1)(CategoryCount2) = Count(1)(MaxLevel2 + 1)
                                    For k = 0 To MaxLevel2 + 1
                                        ChartValues(k)(CategoryCount1) = ChartValues(k)(MaxLevel1 + 1)
                                    Next
                                    For i = 0 To MaxLevel1 + 1
                                        ChartValues(CategoryCount2)(i) = ChartValues(MaxLevel2 + 1)(i)
                                    Next
                                    CategoryCount1 += 1
                                    CategoryCount2 += 1
                                End If
                                ' Empty first-layer slots are removed using Count(0), then empty
                                ' second-layer slots using Count(1). The second pass copies only
                                ' the points that survived the first.
                                If chkExcludeEmptyGroup.Checked Then
                                    Lev = 0
                                    For Lev2 = 0 To CategoryCount1 - 1
                                        If Count(0)(Lev2) > 0 Then
                                            ListLevel1(Lev) = ListLevel1(Lev2)
                                            For k = 0 To CategoryCount2 - 1
                                                ChartValues(k)(Lev) = ChartValues(k)(Lev2)
                                            Next
                                            Lev += 1
                                        End If
                                    Next
                                    CategoryCount1 = Lev
                                    Lev = 0
                                    For k = 0 To CategoryCount2 - 1
                                        If Count(1)(k) > 0 Then
                                            ListLevel2(Lev) = ListLevel2(k)
                                            For Lev2 = 0 To CategoryCount1 - 1
                                                ChartValues(Lev)(Lev2) = ChartValues(k)(Lev2)
                                            Next
                                            Lev += 1
                                        End If
                                    Next
                                    CategoryCount2 = Lev
                                End If

                                ' PointCount and SerieCount limit the chart to the compacted front
                                ' part of the label and value arrays.
                                With BarPlot
                                    .PointLabels = ListLevel1
                                    .SerieLabels = ListLevel2
                                    .XAxisTitle = Vb.ColumnLabel
                                    .YAxisTitle = VST.mainres.GetString("chart.mean.of") & ListLabel
                                    .PointCount = CategoryCount1
                                    .SerieCount = CategoryCount2
                                    .LegendText = Vc.ColumnLabel
                                    .Inverted = CInt(DirectCast(cboOrientation.SelectedItem, XData).Data) = 0
                                End With
                                ChartTools.InitializeBarChart(Chart.chtChart, BarPlot, C1.Win.C1Chart.Chart2DTypeEnum.Bar)
                                ChartTools.LoadBarChart(Chart.chtChart, ChartValues, BarPlot)
                                Chart.SetChange(True)
                                ChartList.Items.Add(Chart)
                            End If

                        Next
                    Next
                End If
            Next
            Sheet = Nothing

            R.SelectedText = vbCrLf

            ' The target is the report window chosen in cboWindow; an item with no window data
            ' creates a new report.
            Report = DirectCast(cboWindow.SelectedItem, XData).Data
            If Report Is Nothing Then Report = VST.fMainForm.NewReport(False)
            With Report
                ' In RTF mode the whole buffer gets left and right indents derived from the
                ' report's LeftMargin, where a LeftMargin of 10 gives 567. It is then inserted as
                ' RTF at the end of the report. Otherwise only the plain text is appended.
                If VST.optReportRTF Then
                    R.SelectionStart = 0
                    R.SelectionLength = Len(R.Rtf)
                    R.SelectionIndent = CShort(567 * .LeftMargin / 10)
                    R.SelectionRightIndent = CShort(567 * .LeftMargin / 10)
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedRtf = R.Rtf
                Else
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedText = R.Text
                End If
                .ChangeMade = True
            End With
            If VST.optNotificationNewReport Then VST.PlaySound(VST.gsNotificationNewReport, 1, 3)
            DialogResult = DialogResult.OK

        Catch ex As Exception

            ' Any exception from the analysis goes to VST.SetMessage and sets the result to
            ' Cancel; the report is not written in that case.
            VST.SetMessage(ex)
            DialogResult = DialogResult.Cancel

        Finally

            ' Runs on every path, so the book's layout is resumed and the dialog closed even after
            ' an error.
            If LayoutBook IsNot Nothing Then LayoutBook.vspBook.ResumeLayout()
            Close()

        End Try


    End Sub

#End Region

End Class
