' Runs a one-way analysis of variance on spreadsheet data when the dialog's OK button is pressed,
' and appends the results to a report window, opening chart windows as requested. The data come
' either from response variables split into groups by the levels of one factor column, or from
' several data columns that each form one group. For each response, numeric values go into a
' scratch SheetView with one column per group plus a total column, and spreadsheet formulas there
' give counts, means, variances, extremes and quartiles. Those arrays, indexed by group with the
' last slot holding the total, then feed the descriptive table, the bar, error-bar and box charts,
' the ANOVA table, Levene's test and the Fisher, Bonferroni, Sidak and Scheffé comparisons. All
' text is built in an off-screen RichTextBox that is copied into the report at the end, and the
' dialog closes in the Finally block on both success and error.
Imports GaldaNex.Utility
Partial Public Class frmANOVAOneWay
    Inherits System.Windows.Forms.Form

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' An expired license makes the button do nothing at all, with no message and without
        ' closing the dialog.
        If CurrentLicense.Expired Then Exit Sub

        ' Check for nonvalid input
        If (lstResponse.Items.Count = 0) AndAlso (lstFactor.Items.Count > 0) OrElse (lstResponse.Items.Count = 0) AndAlso (lstData.Items.Count = 0) Then
            tabOptions.SelectedTab = tbpData
            exbData.Groups("egpFactor").Selected = True
            lstResponse.Focus()
            MsgBox(mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
            ActivateTimer(lstResponse)
            Exit Sub
        End If

        ' A response without a factor has nothing to split it into groups, so the factor list gets
        ' the focus.
        If (lstResponse.Items.Count > 0) AndAlso (lstFactor.Items.Count = 0) Then
            tabOptions.SelectedTab = tbpData
            exbData.Groups("egpFactor").Selected = True
            lstFactor.Focus()
            MsgBox(mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
            ActivateTimer(lstFactor)
            Exit Sub
        ElseIf lstData.Items.Count = 1 Then
            tabOptions.SelectedTab = tbpData
            exbData.Groups("egpColumn").Selected = True
            lstData.Focus()
            MsgBox(mainres.GetString("select.two.atleast"), MsgBoxStyle.Critical)
            ActivateTimer(lstData)
            Exit Sub
        ElseIf (CVal(txtLevel.Text) < 0) Or (CVal(txtLevel.Text) > 1) Then
            tabOptions.SelectedTab = tbpHypothesis
            MsgBox(mainres.GetString("value.nonvalid"), MsgBoxStyle.Information)
            txtLevel.Focus()
            txtLevel.SelectAll()
            ActivateTimer(txtLevel, Nothing)
            Exit Sub
        ElseIf (CVal(txtMultiplier.Text) < 0) Or (CVal(txtMultiplier.Text) > 999) Then
            tabOptions.SelectedTab = tbpPlot
            MsgBox(mainres.GetString("value.nonvalid"), MsgBoxStyle.Information)
            txtMultiplier.Focus()
            ActivateTimer(txtMultiplier, Nothing)
            Exit Sub
        End If

        ' Check for empty variable
        Dim myVariable As Variable
        ' Every selected variable in all three lists must hold data; the first empty one is
        ' selected in its own list so the user can see which one failed.
        For Each myVariable In lstResponse.Items
            If myVariable.IsEmpty Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpFactor").Selected = True
                lstResponse.SelectedItem = myVariable
                lstResponse.Focus()
                MsgBox(mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                ActivateTimer(lstResponse)
                Exit Sub
            End If
        Next
        For Each myVariable In lstFactor.Items
            If myVariable.IsEmpty Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpFactor").Selected = True
                lstFactor.SelectedItem = myVariable
                lstFactor.Focus()
                MsgBox(mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                ActivateTimer(lstFactor)
                Exit Sub
            End If
        Next
        For Each myVariable In lstData.Items
            If myVariable.IsEmpty Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpColumn").Selected = True
                lstData.SelectedItem = myVariable
                lstData.Focus()
                MsgBox(mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                ActivateTimer(lstData)
                Exit Sub
            End If
        Next

        ' Declared outside the Try and set to Nothing so the Finally block can tell whether the
        ' book was reached and the log was created before any exception.
        Dim SuspendedBook As frmBook = Nothing
        Dim HeaderLog As System.Windows.Forms.RichTextBox = Nothing
        Try     ' Ok go on
            Cursor.Current = Cursors.WaitCursor
            fMainForm.stbMain.Panels("cbtStatusMsg").Text = Me.Text.Trim.ToUpper & " running..."
            ' If the active MDI child is missing or is not a book, this cast or the next line
            ' throws, and the Catch block reports the error.
            SuspendedBook = CType(fMainForm.ActiveMdiChild, frmBook)
            ' Layout of the book's spreadsheet stays suspended for the whole run and is resumed
            ' only in Finally.
            SuspendedBook.vspBook.SuspendLayout()

            ' Combo index 0 gives -1, which FormatNumber takes as the regional default number of
            ' decimals; index n gives n - 1 decimals, so index 3 gives 2.
            Dim Decimals As Integer = cboDigitsAfterDecimal.SelectedIndex - 1
            ' These three TriState settings are passed to every FormatNumber call below in the
            ' order leading digit, parentheses for negatives, digit grouping.
            Dim mLeadingZero As TriState = CType(cboLeadingDigit.SelectedItem, FormatSetting).Constant
            Dim mGroupSep As TriState = CType(cboGroupDigits.SelectedItem, FormatSetting).Constant
            Dim mNegativeFormat As TriState = CType(Me.cboNegativeNumbers.SelectedItem, FormatSetting).Constant

            ' Every piece of report text goes into this control with its own fonts; it is copied
            ' into the report window at the end and disposed in Finally.
            HeaderLog = New System.Windows.Forms.RichTextBox ' Header data to the log file
            ' Tails is 2 for a two-sided alternative and 1 otherwise; it is used only for the
            ' per-group mean intervals, while the post-hoc tests always pass 2.
            Dim Tails As Object = IIf(m_Tails = STAT.AlternativeHypothesis.TwoSided, 2, 1)
            Dim Level As Double = CVal(txtLevel.Text)
            Dim Multiplier As Double = CVal(txtMultiplier.Text)
            ' mPt supplies the t and F distribution functions (tInverse, tCDF, FCDF, FInverse)
            ' used by all the tests below.
            Dim mPt As New EntisoftTools2_0.MathProbabilityClass
            Dim X()() As Single = Nothing

            Dim HeaderReport, ProcVariable, ColumnLabel, CellRange As String
            Dim ColumnLabels(), Category(), TestLabels() As String
            Dim i, ii, iii, c, c1, cell, iLevel As Integer
            Dim iCat, Filler As Integer
            Dim nObj() As Object, iGroup(), iObj() As Integer, Obj As Object
            Dim Nresponse As Integer, Nrows As Integer
            Dim ResponsePosition As Integer
            Dim col1 As Integer, col2 As Integer, row1 As Integer
            Dim row As Integer

            Dim muest1(), muest2(), MinValue(), MaxValue() As Double
            Dim HighWhisker(), LowWhisker(), demQ1(), demQ3(), demMed() As Double
            Dim X1(), X2() As Double
            Dim sigX, sigX1 As Double
            Dim SSB, Alpha, AlphaLev, crit As Double
            Dim F, p, Plot1 As Double
            Dim RS As Integer
            Dim NairY As Boolean

            ' The combo item carries the post-hoc method whose intervals are drawn when the
            ' interval plot option is checked.
            Dim PlotType As PostHocPlot = CType(CInt(CType(cboPostHoc.SelectedItem, XData).Data), PostHocPlot)

            ReDim nObj(1)
            ' Nresponse is the number of passes of the main loop: one per response variable plus
            ' one more when data columns are selected. With 2 responses and some data columns it
            ' is 3, the first 2 grouped by the factor and the last by column.
            If lstData.Items.Count > 0 Then Nresponse = Nresponse + 1
            If lstResponse.Items.Count > 0 Then Nresponse = Nresponse + lstResponse.Items.Count
            ' Loop indexes below this position are response variables; an index equal to it means
            ' the column-group pass.
            ResponsePosition = lstResponse.Items.Count
            ' Only the first factor in the list is used; its levels become the group names and
            ' iCat the group count.
            If lstFactor.Items.Count > 0 Then
                With CType(lstFactor.Items(0), Variable)
                    ColumnLabel = .ColumnLabel
                    If .IsCategory Then
                        ' A category variable supplies its own level list, while any other column
                        ' has its distinct values read from the active sheet.
                        Category = .Levels
                    Else
                        Category = STAT.GetColumnLevels(CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, .ColumnIndex)
                    End If
                End With
                iCat = Category.Length
            End If

            ' Check multiple test correcting
            Select Case PlotType
                Case PostHocPlot.Bonferroni
                    If chkIntervalPlotPostHoc.Checked And Not chkBonferroni.Checked Then
                        chkBonferroni.CheckState = CheckState.Indeterminate
                    End If
                Case PostHocPlot.Fisher
                    If chkIntervalPlotPostHoc.Checked And Not chkFisher.Checked Then
                        chkFisher.CheckState = CheckState.Indeterminate
                    End If
                Case PostHocPlot.Scheffe
                    If chkIntervalPlotPostHoc.Checked And Not chkScheffe.Checked Then
                        chkScheffe.CheckState = CheckState.Indeterminate
                    End If
                Case PostHocPlot.Sidak
                    If chkIntervalPlotPostHoc.Checked And Not chkSidak.Checked Then
                        chkSidak.CheckState = CheckState.Indeterminate
                    End If
            End Select
            ' Confidence label for the interval columns, for example Level 0.05 gives "95%".
            Dim AlphaTxt As String = FormatPercent(1 - Level, 0)

            ' Convert data log header in RICHTEXTBOX
            With HeaderLog
                ' Loads the tab-stop layout built from the user's choice in cboTabStop before any
                ' text is inserted, so every tab-separated table below lines up on it.
                If cboTabStop.Items.Count > 0 Then .LoadFile(GaldaNex.Library.RichText.VST.TabStopConvert(cboTabStop)) ' User choosen tabulations
                .SelectedText = "¤" & vbCrLf
                ' The data-file header is added only when the optLogVSTHeader option is set.
                If optLogVSTHeader Then .SelectedText = STAT.SetLogHeader() & vbCrLf 'Data file header setting
                ' Text set through SelectedText takes the current SelectionFont, so switching the
                ' font before each insertion alternates bold labels with regular values.
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = ">>>>>>>>>>>>>>>>  " & Me.Text.ToUpper & "  <<<<<<<<<<<<<<<<"
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = vbCrLf & vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                If txtTitle.Text <> "" Then
                    .SelectedText = mainres.GetString("dialog.title")
                    .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                    .SelectedText = txtTitle.Text & vbCrLf
                End If
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = mainres.GetString("dialog.databook")
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = CType(fMainForm.ActiveMdiChild, frmBook).FileName & vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = mainres.GetString("dialog.activesheet")
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.SheetName & vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = mainres.GetString("dialog.variable.selected") & vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                HeaderReport = ""
            End With

            ' Reporting Factor and group
            If lstFactor.Items.Count > 0 Then
                HeaderReport = HeaderReport & vbTab & CType(lstFactor.Items(0), Variable).ColumnLabel & vbCrLf
                For c = 0 To iCat - 1
                    HeaderReport = HeaderReport & vbTab & c.ToString.PadLeft(8) & "  " & Category(c) & vbCrLf
                Next

                HeaderReport = HeaderReport & mainres.GetString("out.response") & vbCrLf
                For Each myVariable In lstResponse.Items
                    HeaderReport = HeaderReport & vbTab & myVariable.ColumnLabel & vbCrLf
                Next
            End If
            ' In column mode each data column is listed with its 0-based group index, the same
            ' order later used for its group.
            If lstData.Items.Count > 0 Then
                HeaderReport = HeaderReport & mainres.GetString("out.groups") & vbCrLf
                c = 0
                For Each myVariable In lstData.Items
                    HeaderReport = HeaderReport & vbTab & c.ToString.PadLeft(8) & "  " & myVariable.ColumnLabel & vbCrLf
                    c = c + 1
                Next
            End If
            HeaderLog.SelectedText = HeaderReport
            HeaderReport = ""

            ' Processing data
            With CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
                ' Each pass rebuilds nObj, iGroup, iObj and the statistics arrays from scratch, so
                ' nothing carries over from the previous response.
                For iLevel = 0 To Nresponse - 1
                    If iLevel < ResponsePosition Then
                        ' iObj has iCat + 1 slots: slots 0 to iCat - 1 count the values in each
                        ' group and slot iCat counts all of them.
                        ReDim iObj(iCat)

                        With CType(lstResponse.Items(iLevel), Variable)
                            ProcVariable = .ColumnLabel
                            ColumnLabels = .ColumnLabels
                        End With

                        ' Nrows covers every row up to the last non-empty data row of the whole
                        ' sheet, so the response column may contain blanks inside that range.
                        Nrows = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                        ReDim nObj(Nrows - 1)
                        ReDim iGroup(Nrows - 1)
                        ' col1 is the response column and col2 the factor column; each row's
                        ' response is paired with the factor value in the same row.
                        col1 = CType(lstResponse.Items(iLevel), Variable).ColumnIndex
                        col2 = CType(lstFactor.Items(0), Variable).ColumnIndex
                        For row1 = 0 To Nrows - 1
                            nObj(row1) = .GetValue(row1, col1)
                            ' Array.IndexOf matches the factor cell's text against the Category
                            ' entries (level texts). A row whose factor value is not among the levels gets
                            ' group -1 and is skipped in every later statistic.
                            c = System.Array.IndexOf(Category, Convert.ToString(.GetValue(row1, col2)))
                            iGroup(row1) = c
                            ' A group count grows only when the row's factor value matched a level
                            ' and its response is numeric, so text or blank responses are left out
                            ' of the counts.
                            If c <> -1 AndAlso IsNumeric(nObj(row1)) Then iObj(c) = iObj(c) + 1
                            ' The total slot is incremented only for rows that are placed in a
                            ' group, that is a matched factor value and a numeric response.
                            If c <> -1 AndAlso IsNumeric(nObj(row1)) Then iObj(iCat) = iObj(iCat) + 1
                        Next

                    Else

                        ' Upper bound on the pooled values: every data column times the number of
                        ' rows up to the last non-empty row; the arrays are trimmed to the real
                        ' count afterwards.
                        Nrows = lstData.Items.Count * (.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1)
                        ReDim nObj(Nrows - 1) : ReDim iGroup(Nrows - 1)
                        ReDim Category(lstData.Items.Count - 1)
                        ' In column mode the group list is rebuilt from the data columns,
                        ' replacing any factor levels from the setup above.
                        iCat = lstData.Items.Count
                        ReDim iObj(iCat)

                        ' c is the next free slot in nObj, so the values of all columns are stored
                        ' one after another. For column A holding 3 values and column B holding 2,
                        ' nObj gets A1, A2, A3, B1, B2, iGroup gets 0, 0, 0, 1, 1 and iObj gets 3,
                        ' 2, 5.
                        c = 0
                        For cell = 0 To lstData.Items.Count - 1
                            myVariable = CType(lstData.Items(cell), Variable)
                            col1 = myVariable.ColumnIndex
                            Category(cell) = myVariable.ColumnLabel

                            For row1 = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                                Obj = .GetValue(row1, col1)
                                ' Only blank cells are skipped, so in this mode a non-empty text
                                ' cell is counted in iObj even though it is never written to the
                                ' scratch sheet.
                                If (Not Obj Is Nothing) AndAlso (Obj.ToString <> "") Then ' Missing values
                                    nObj(c) = Obj ' Oreder of data
                                    iGroup(c) = cell ' Identify data by groups
                                    c = c + 1
                                    iObj(cell) = iObj(cell) + 1
                                    iObj(iCat) = iObj(iCat) + 1
                                End If
                            Next
                        Next

                        ' ReDim Preserve trims the arrays to the values actually collected; with
                        ' no values at all the upper bound becomes -1 and the arrays are empty.
                        Nrows = c
                        ReDim Preserve nObj(Nrows - 1)
                        ReDim Preserve iGroup(Nrows - 1)

                        ' Column mode has no single response column, so the series label and the
                        ' axis titles use the fixed word "Response".
                        ColumnLabels = New String() {"Response"}
                        ProcVariable = "Response"
                    End If

                    ' Scratch sheet that exists only to let spreadsheet formulas compute the
                    ' statistics; it is never shown or attached to the book.
                    Dim Sheet As New FarPoint.Win.Spread.SheetView() ' New Sheet with Numeric variables
                    Sheet.RowCount = Nrows
                    ' Columns 0 to iCat - 1 hold one group each, column iCat holds all values, and
                    ' column iCat + 1 holds the scratch formula cell.
                    Sheet.ColumnCount = iCat + 3
                    ' The formula cell sits in column iCat + 1, outside every range that is
                    ' evaluated, so its results never enter the statistics.
                    Dim Cell1 As FarPoint.Win.Spread.Cell = Sheet.Cells(0, iCat + 1)

                    HeaderReport = vbCrLf & vbCrLf & vbCrLf
                    ' The section title naming the response and the factor is written only when
                    ' response variables are selected.
                    If lstResponse.Items.Count > 0 Then
                        HeaderReport = HeaderReport & Me.Text.Trim & mainres.GetString("out.data") & (ProcVariable & _
                                                       mainres.GetString("out.by") & CType(lstFactor.Items(0), Variable).ColumnLabel & "  ").PadRight(80, "-"c) & vbCrLf & vbCrLf
                    End If
                    HeaderLog.SelectedText = HeaderReport

                    ' All per-group arrays are sized iCat + 1 so that index iCat holds the total
                    ' over all groups; the quartile arrays exist only when a boxplot is requested.
                    ReDim muest1(iCat), muest2(iCat), MinValue(iCat), MaxValue(iCat)
                    If chkBoxplot.Checked Then
                        ReDim HighWhisker(iCat), LowWhisker(iCat), demQ1(iCat), demQ3(iCat), demMed(iCat)
                    End If
                    RS = 0
                    For row = 0 To Nrows - 1
                        ' A value keeps its own row in both its group column and the total column,
                        ' so each group column holds its values with blanks between them.
                        ' Non-numeric values and rows with group -1 are never placed.
                        If IsNumeric(nObj(row)) Then
                            c = iGroup(row)
                            If c <> -1 Then
                                Sheet.SetValue(row, c, nObj(row)) ' Assign values to columns
                                Sheet.SetValue(row, iCat, nObj(row)) ' Total
                            End If
                        End If
                    Next

                    ' Filler counts groups with no values, and flag stays True until some column
                    ' has at least two values, which is needed for a variance.
                    Filler = 0
                    Dim flag As Boolean = True
                    For i = 0 To iCat
                        ' The range spans the whole column, for example "A1:A5" for column 0 with
                        ' 5 rows; only the cells placed above carry values.
                        CellRange = Sheet.GetColumnAutoText(i) & "1:" & Sheet.GetColumnAutoText(i) & Sheet.RowCount.ToString
                        ' Columns with no values keep 0 in every statistic and add to Filler when
                        ' they are group columns rather than the total.
                        If iObj(i) > 0 Then
                            Cell1.Formula = "MAX(" & CellRange & ")"
                            MaxValue(i) = CDbl(Cell1.Value)
                            Cell1.Formula = "MIN(" & CellRange & ")"
                            MinValue(i) = CDbl(Cell1.Value)
                            Cell1.Formula = "AVERAGE(" & CellRange & ")"
                            muest1(i) = CDbl(Cell1.Value)
                            ' VAR gives the sample variance and needs at least two values, so a
                            ' group of one keeps variance 0 and shows "." in the tables.
                            If iObj(i) > 1 Then
                                Cell1.Formula = "VAR(" & CellRange & ")"
                                muest2(i) = CDbl(Cell1.Value)
                                flag = False
                            End If
                            If chkBoxplot.Checked Then
                                Cell1.Formula = "QUARTILE(" & CellRange & ",1)"
                                demQ1(i) = CDbl(Cell1.Value)
                                Cell1.Formula = "QUARTILE(" & CellRange & ",3)"
                                demQ3(i) = CDbl(Cell1.Value)
                                Cell1.Formula = "MEDIAN(" & CellRange & ")"
                                demMed(i) = CDbl(Cell1.Value)
                                ' Whiskers reach 1.5 times the interquartile range past the
                                ' quartiles but never beyond the data. With Q1 = 2, Q3 = 6 and
                                ' maximum 9, the high whisker is Min(9, 6 + 6) = 9 and the low
                                ' whisker is Max(minimum, 2 - 6).
                                HighWhisker(i) = Math.Min(MaxValue(i), demQ3(i) + 1.5 * (demQ3(i) - demQ1(i)))
                                LowWhisker(i) = Math.Max(MinValue(i), demQ1(i) - 1.5 * (demQ3(i) - demQ1(i)))
                            End If
                        Else
                            If i < iCat Then Filler = Filler + 1 ' Count number of empty columns
                        End If
                    Next

                    ' RS is the total count of usable values; with none, this response gets only
                    ' its title and no tables or charts.
                    RS = iObj(iCat)
                    If RS > 0 Then
                        ' Descriptive statistics
                        If chkDes.Checked Then
                            With HeaderLog
                                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                                .SelectedText = Space(7) & localres.GetString("des") & vbCrLf
                                .SelectionFont = New Font(.SelectionFont, FontStyle.Italic)
                                ' Lower and upper confidence columns follow the alternative
                                ' hypothesis: a right-sided test shows only the upper bound, a
                                ' left-sided one only the lower, and a two-sided one both.
                                .SelectedText = vbTab _
                                             & localres.GetString("count") & vbTab _
                                             & localres.GetString("mean") & vbTab _
                                             & localres.GetString("std.dev") & vbTab _
                                             & localres.GetString("std.err") & vbTab _
                                             & "Minimum" & vbTab _
                                             & "Maximum" & vbTab _
                                             & CType(IIf(m_Tails <> STAT.AlternativeHypothesis.RightSided, localres.GetString("lower") & AlphaTxt & vbTab, ""), String).ToString _
                                             & CType(IIf(m_Tails <> STAT.AlternativeHypothesis.LeftSided, localres.GetString("upper") & AlphaTxt & vbTab, ""), String).ToString _
                                             & vbCrLf
                                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                            End With

                            HeaderReport = ""
                            For c = 0 To iCat - 1
                                ' Group names are cut to 16 characters to keep the tab columns
                                ' aligned, and a statistic that cannot be computed for a group is
                                ' shown as ".".
                                HeaderReport = HeaderReport & Category(c).Substring(0, System.Math.Min(Category(c).Length, 16)) & vbTab _
                                             & iObj(c) & vbTab _
                                             & CType(IIf(iObj(c) > 0, FormatNumber(muest1(c), Decimals, mLeadingZero, mNegativeFormat, mGroupSep), "."), String).ToString & vbTab _
                                             & CType(IIf(iObj(c) > 1, FormatNumber(Math.Sqrt(muest2(c)), Decimals, mLeadingZero, mNegativeFormat, mGroupSep), "."), String).ToString & vbTab _
                                             & CType(IIf(iObj(c) > 1, FormatNumber(Math.Sqrt(muest2(c) / iObj(c)), Decimals, mLeadingZero, mNegativeFormat, mGroupSep), "."), String).ToString & vbTab _
                                             & CType(IIf(iObj(c) > 0, FormatNumber(MinValue(c), Decimals, mLeadingZero, mNegativeFormat, mGroupSep), "."), String).ToString & vbTab _
                                             & CType(IIf(iObj(c) > 0, FormatNumber(MaxValue(c), Decimals, mLeadingZero, mNegativeFormat, mGroupSep), "."), String).ToString & vbTab
                                If iObj(c) > 1 Then
                                    ' SSB is reused here as the half-width t times s over the
                                    ' square root of n. With n = 4 and variance 9 the standard
                                    ' error is 1.5, so the interval is the mean plus or minus 1.5
                                    ' times the t quantile.
                                    SSB = CDbl(mPt.tInverse(Level, iObj(c) - 1, Tails)) * Math.Sqrt(muest2(c)) / Math.Sqrt(iObj(c))
                                    If m_Tails <> STAT.AlternativeHypothesis.RightSided Then HeaderReport = HeaderReport _
                                     & FormatNumber(muest1(c) - SSB, Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab
                                    If m_Tails <> STAT.AlternativeHypothesis.LeftSided Then HeaderReport = HeaderReport _
                                     & FormatNumber(muest1(c) + SSB, Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab
                                Else
                                    HeaderReport = HeaderReport & "." & vbTab _
                                                 & "." & vbTab
                                End If
                                HeaderReport = HeaderReport & vbCrLf
                            Next

                            ' Total row
                            HeaderReport = HeaderReport & "Total" & vbTab _
                                         & RS & vbTab _
                                         & FormatNumber(muest1(iCat), Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab _
                                         & CType(IIf(RS > 1, FormatNumber(Math.Sqrt(muest2(iCat)), Decimals, mLeadingZero, mNegativeFormat, mGroupSep), "."), String).ToString & vbTab _
                                         & CType(IIf(RS > 1, FormatNumber(Math.Sqrt(muest2(iCat) / RS), Decimals, mLeadingZero, mNegativeFormat, mGroupSep), "."), String).ToString & vbTab _
                                         & FormatNumber(MinValue(iCat), Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab _
                                         & FormatNumber(MaxValue(iCat), Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab
                            ' The total row uses the same interval rule over all RS values and
                            ' gives "." when there is only one.
                            If RS > 1 Then
                                SSB = CDbl(mPt.tInverse(Level, RS - 1, Tails)) * Math.Sqrt(muest2(iCat)) / Math.Sqrt(RS)
                                If m_Tails <> STAT.AlternativeHypothesis.RightSided Then HeaderReport = HeaderReport _
                                 & FormatNumber(muest1(iCat) - SSB, Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab
                                If m_Tails <> STAT.AlternativeHypothesis.LeftSided Then HeaderReport = HeaderReport _
                                 & FormatNumber(muest1(iCat) + SSB, Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab
                            Else
                                HeaderReport = HeaderReport & "." & vbTab _
                                        & "." & vbTab
                            End If
                            HeaderLog.SelectedText = HeaderReport & vbCrLf & vbCrLf & vbCrLf & vbCrLf
                            HeaderReport = ""
                        End If

                        ' BarChart ------------------------------------------------------------------------------------
                        If chkBarChart.Checked Then
                            ' Each chart gets its own new chart window, which is flagged as
                            ' changed and added to ChartList once it is loaded.
                            Dim newform As frmChart = fMainForm.NewChart("", False)
                            Dim Plot As New ChartTools.Plot
                            ' ChartValues is jagged: one series holding the mean of each group, in
                            ' group order.
                            ReDim ChartValues(0)
                            ReDim ChartValues(0)(iCat - 1)
                            For i = 0 To iCat - 1
                                ChartValues(0)(i) = muest1(i)
                            Next
                            ' The kept group names and their count go to BarLabels and iii, so
                            ' Category, iCat, muest1, muest2 and iObj keep their original group order.
                            Dim BarLabels() As String = CType(Category.Clone(), String())
                            iii = iCat
                            ' When chkIrrelevant is checked, groups with no values are dropped by
                            ' moving the kept ones forward. Counts 3, 0, 2 give labels for groups
                            ' 0 and 2 with iii = 2; PointCount is set to iii, so later slots are
                            ' not used as points.
                            If chkIrrelevant.Checked Then
                                iii = 0
                                For i = 0 To iCat - 1
                                    If iObj(i) > 0 Then
                                        BarLabels(iii) = Category(i)
                                        ChartValues(0)(iii) = ChartValues(0)(i)
                                        iii = iii + 1
                                    End If
                                Next
                            End If
                            With Plot
                                .PointLabels = BarLabels
                                .SerieLabels = ColumnLabels
                                .XAxisTitle = ProcVariable
                                .YAxisTitle = mainres.GetString("chart.mean.of") & ProcVariable
                                .PointCount = iii
                                .SerieCount = 1
                                ' The chart is drawn inverted when the orientation combo item's
                                ' data is 0.
                                .Inverted = CInt(CType(cboOrientation.SelectedItem, XData).Data) = 0
                            End With
                            With newform
                                ChartTools.InitializeBarChart(.chtChart, Plot, Global.C1.Win.C1Chart.Chart2DTypeEnum.Bar)
                                ChartTools.LoadBarChart(.chtChart, ChartValues, Plot)
                            End With
                            newform.SetChange(True)
                            ChartList.Items.Add(newform)
                        End If

                        ' Intervall plot for the means
                        If chkErrorBar.Checked And Not flag Then
                            Dim newform As frmChart = fMainForm.NewChart("", False)
                            Dim ErrorBarPlot As ChartTools.ErrorBar
                            ' Three series per group: lower end, mean, upper end of the bar.
                            ReDim ChartValues(2)
                            For i = 0 To 2
                                ReDim ChartValues(i)(iCat - 1)
                            Next
                            For i = 0 To iCat - 1
                                ChartValues(1)(i) = muest1(i)
                                ' The half-width depends on the chosen option: a t-based
                                ' confidence interval, the standard error times the multiplier, or
                                ' the standard deviation times the multiplier. With variance 9, n
                                ' = 4 and multiplier 2, the standard-error bar is the mean plus or
                                ' minus 3.
                                Select Case CInt(CType(cboMeanOption.SelectedItem, XData).Data)
                                    Case ChartTools.AutoError.CI
                                        SSB = CDbl(mPt.tInverse(Level, iObj(i) - 1, Tails)) * Math.Sqrt(muest2(i)) / Math.Sqrt(iObj(i))
                                        ChartValues(0)(i) = muest1(i) - SSB
                                        ChartValues(2)(i) = muest1(i) + SSB
                                    Case ChartTools.AutoError.stderr
                                        SSB = Math.Sqrt(muest2(i) / iObj(i)) * Multiplier
                                        ChartValues(0)(i) = muest1(i) - SSB
                                        ChartValues(2)(i) = muest1(i) + SSB
                                    Case ChartTools.AutoError.stdev
                                        SSB = Math.Sqrt(muest2(i)) * Multiplier
                                        ChartValues(0)(i) = muest1(i) - SSB
                                        ChartValues(2)(i) = muest1(i) + SSB
                                End Select
                            Next
                            Dim BarLabels() As String = CType(Category.Clone(), String())
                            iii = iCat
                            If chkIrrelevant.Checked Then
                                iii = 0
                                For i = 0 To iCat - 1
                                    ' Here a group is kept only with at least two values, since
                                    ' the bar width needs its variance.
                                    If iObj(i) > 1 Then
                                        BarLabels(iii) = Category(i)
                                        For ii = 0 To 2
                                            ChartValues(ii)(iii) = ChartValues(ii)(i)
                                        Next
                                        iii = iii + 1
                                    End If
                                Next
                            End If
                            ' The error-bar type passed to the chart matches the option used to
                            ' compute the bars above.
                            ErrorBarPlot = New ChartTools.ErrorBar(CType(CInt(CType(cboMeanOption.SelectedItem, XData).Data), ChartTools.AutoError))
                            With ErrorBarPlot
                                .Level = Level
                                .Multiple = Multiplier
                                .PointLabels = BarLabels
                                .XAxisTitle = ColumnLabel
                                .YAxisTitle = ProcVariable
                                .PointCount = iii
                                .SerieCount = 3
                                .Inverted = CInt(CType(cboOrientation.SelectedItem, XData).Data) = 0
                            End With
                            With newform
                                ChartTools.InitializeErrorBar(.chtChart, ErrorBarPlot)
                                ChartTools.LoadErrorBar(.chtChart, ChartValues, ErrorBarPlot)
                            End With
                            newform.SetChange(True)
                            ChartList.Items.Add(newform)
                        End If

                        ' BOXPLOT ------------------------------------------------------------------------------------
                        If chkBoxplot.Checked Then
                            Dim newform As frmChart = fMainForm.NewChart("", False)
                            ' Six series per group in this order: low whisker, high whisker,
                            ' median, first quartile, third quartile and mean.
                            ReDim ChartValues(5)
                            For i = 0 To 5
                                ReDim ChartValues(i)(iCat - 1)
                            Next
                            For i = 0 To iCat - 1
                                ChartValues(0)(i) = LowWhisker(i)
                                ChartValues(1)(i) = HighWhisker(i)
                                ChartValues(2)(i) = demMed(i)
                                ChartValues(3)(i) = demQ1(i)
                                ChartValues(4)(i) = demQ3(i)
                                ChartValues(5)(i) = muest1(i)
                            Next
                            Dim BoxLabels() As String = CType(Category.Clone(), String())
                            iii = iCat
                            If chkIrrelevant.Checked Then
                                iii = 0
                                For i = 0 To iCat - 1
                                    ' As with the bar chart, empty groups are dropped by moving
                                    ' all six series of the kept groups forward.
                                    If iObj(i) > 0 Then
                                        BoxLabels(iii) = Category(i)
                                        For ii = 0 To 5
                                            ChartValues(ii)(iii) = ChartValues(ii)(i)
                                        Next
                                        iii = iii + 1
                                    End If
                                Next
                            End If
                            Dim BoxPlotHor As New ChartTools.BoxPlot
                            With BoxPlotHor
                                .PointLabels = BoxLabels
                                .XAxisTitle = ColumnLabel
                                .YAxisTitle = ProcVariable
                                .ChartTitle = mainres.GetString("chart.title.boxplot") & ProcVariable & localres.GetString("chart.by") & ColumnLabel
                                .PointCount = iii
                                .SerieCount = 6
                                .Inverted = CInt(CType(cboOrientation.SelectedItem, XData).Data) = 0
                            End With
                            With newform
                                ChartTools.InitializeBoxPlot(.chtChart, BoxPlotHor)
                                ChartTools.LoadBoxPlot(.chtChart, ChartValues, BoxPlotHor)
                            End With
                            newform.SetChange(True)
                            ChartList.Items.Add(newform)
                        End If

                        ' ANOVA ------------------------------------------------------------------------------------
                        With HeaderLog
                            ' The ANOVA table always follows once a response has usable values; it
                            ' does not depend on a check box.
                            .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                            .SelectedText = Space(7) & localres.GetString("anova") & vbCrLf
                            .SelectionFont = New Font(.SelectionFont, FontStyle.Italic)
                            .SelectedText = vbTab & _
                            mainres.GetString("test.df.s") & vbTab _
                          & mainres.GetString("anova.sce") & vbTab _
                          & mainres.GetString("anova.sce.mean") & vbTab _
                          & "F" & vbTab _
                          & mainres.GetString("test.p-value") & vbTab _
                          & "F crit" & vbCrLf
                        End With
                        ' The between-groups degrees of freedom use only the groups that have
                        ' values: k = iCat - Filler groups give k - 1. With iCat = 4 and one empty
                        ' group this is 2.
                        HeaderReport = mainres.GetString("grp.inter") & vbTab & iCat - Filler - 1 & vbTab
                        SSB = 0 : Alpha = 0
                        ' SSB sums each group's count times its squared distance from the grand
                        ' mean, and Alpha sums each group's variance times (count - 1), the
                        ' within-group sum of squares. Empty groups and groups of one add nothing
                        ' to either sum.
                        For c = 0 To iCat - 1
                            SSB = SSB + iObj(c) * (muest1(c) - muest1(iCat)) ^ 2
                            Alpha = Alpha + muest2(c) * (iObj(c) - 1)
                        Next
                        ' Alpha becomes the pooled within-group mean square, dividing by N - k.
                        ' Example: groups 1, 2, 3 and 4, 5, 6 have means 2 and 5, grand mean 3.5,
                        ' SSB = 3 * 1.5^2 * 2 = 13.5, within sum 4 over 6 - 2 = 4 degrees of
                        ' freedom, Alpha = 1, F = 13.5.
                        Alpha = Alpha / (RS - iCat + Filler)
                        HeaderReport = HeaderReport & FormatNumber(SSB, Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab _
                                 & FormatNumber(SSB / (iCat - Filler - 1), Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab _
                                 & FormatNumber(SSB / (iCat - Filler - 1) / Alpha, Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab
                        ' The p-value is the upper tail of the F distribution at the observed F,
                        ' with k - 1 and N - k degrees of freedom.
                        p = 1 - CDbl(mPt.FCDF(SSB / (iCat - Filler - 1) / Alpha, iCat - Filler - 1, RS - iCat + Filler))
                        NairY = p < Level
                        HeaderReport = HeaderReport & FormatNumber(p, Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab
                        ' F now holds the critical value at the upper Level tail, not the observed
                        ' statistic; an asterisk is added after it when p is below Level.
                        F = CDbl(mPt.FInverse(1 - Level, iCat - Filler - 1, RS - iCat + Filler))
                        HeaderReport = HeaderReport & FormatNumber(F, Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & CType(IIf(NairY, "*", ""), String).ToString & vbCrLf
                        HeaderReport = HeaderReport & mainres.GetString("grp.intra") & vbTab & RS - iCat + Filler & vbTab
                        HeaderReport = HeaderReport & FormatNumber(Alpha * (RS - iCat + Filler), Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab
                        HeaderReport = HeaderReport & FormatNumber(Alpha, Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbCrLf
                        ' The total row shows N - 1 degrees of freedom and the between plus within
                        ' sums of squares.
                        HeaderReport = HeaderReport & "Total" & vbTab & RS - 1 & vbTab
                        HeaderReport = HeaderReport & FormatNumber(SSB + Alpha * (RS - iCat + Filler), Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbCrLf
                        ' The significance note and the hint about post-hoc tests appear only when
                        ' the ANOVA p-value is below Level.
                        If NairY Then
                            HeaderReport = HeaderReport & vbCrLf
                            HeaderReport = HeaderReport & CType(IIf(NairY, "(*)", ""), String).ToString
                            HeaderReport = HeaderReport & localres.GetString("the") & (iCat - Filler).ToString
                            HeaderReport = HeaderReport & localres.GetString("significant") & Level & localres.GetString("level.end") & vbCrLf
                            HeaderReport = HeaderReport & localres.GetString("post.hoc") & vbCrLf
                        End If
                        HeaderLog.SelectedText = HeaderReport
                        HeaderReport = ""

                        ' Levene test for equal variances
                        If chkLevene.Checked Then
                            ' Levene's test runs a one-way ANOVA on the absolute deviations of
                            ' each value from its group mean; X1 and X2 collect per-group sums of
                            ' those deviations and of their squares.
                            ReDim X1(iCat)
                            ReDim X2(iCat)
                            sigX = 0 : sigX1 = 0
                            ' Only the values that went into the means are used: numeric values
                            ' with a matched group.
                            For row = 0 To Nrows - 1
                                If IsNumeric(nObj(row)) Then
                                    c = iGroup(row)
                                    If c <> -1 Then
                                        SSB = CDbl(nObj(row))
                                        SSB = Math.Abs(SSB - muest1(c))
                                        sigX = sigX + SSB
                                        sigX1 = sigX1 + SSB * SSB
                                        X1(c) = X1(c) + SSB
                                        X2(c) = X2(c) + SSB * SSB
                                    End If
                                End If
                            Next
                            ' X1 becomes each group's mean deviation, and X2 the sample variance
                            ' of the deviations, computed as the sum of squares over (n - 1) minus
                            ' n times the squared mean over (n - 1); groups of one keep the raw
                            ' sum of squares in X2, weighted by zero below.
                            For i = 0 To iCat - 1
                                If iObj(i) > 0 Then X1(i) = X1(i) / iObj(i)
                                If iObj(i) > 1 Then X2(i) = (X2(i) / (iObj(i) - 1)) - ((X1(i) * X1(i) * iObj(i)) / (iObj(i) - 1))
                            Next i
                            ' sigX becomes the grand mean of all deviations, the centre for the
                            ' between-groups sum below.
                            sigX = sigX / RS
                            If RS > 1 Then sigX1 = (sigX1 / (RS - 1)) - ((sigX * sigX * RS) / (RS - 1))
                            ' Same sums as the main ANOVA but on the deviations: SSB between
                            ' groups and AlphaLev the pooled within-group variance over N - k
                            ' degrees of freedom.
                            SSB = 0 : AlphaLev = 0
                            For i = 0 To iCat - 1
                                SSB = SSB + iObj(i) * (X1(i) - sigX) ^ 2
                                AlphaLev = AlphaLev + X2(i) * (iObj(i) - 1)
                            Next i
                            AlphaLev = AlphaLev / (RS - iCat + Filler)
                            With HeaderLog
                                .SelectedText = vbCrLf & vbCrLf & vbCrLf
                                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                                .SelectedText = Space(7) & localres.GetString("homo") & vbCrLf
                                .SelectionFont = New Font(.SelectionFont, FontStyle.Italic)
                                .SelectedText = vbTab & _
                                localres.GetString("df1") & vbTab _
                              & localres.GetString("df2") & vbTab _
                              & "F" & vbTab _
                              & mainres.GetString("test.p-value") & vbTab _
                              & "F crit" & vbCrLf
                            End With
                            HeaderReport = localres.GetString("levene") & vbTab
                            HeaderReport = HeaderReport & _
                                iCat - Filler - 1 & vbTab & _
                                RS - iCat + Filler & vbTab
                            HeaderReport = HeaderReport & FormatNumber(SSB / (iCat - Filler - 1) / AlphaLev, Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab
                            ' Same F tail and critical-value logic as the ANOVA table; here a
                            ' small p signals unequal variances across groups.
                            p = 1 - CDbl(mPt.FCDF(SSB / (iCat - Filler - 1) / AlphaLev, iCat - Filler - 1, RS - iCat + Filler))
                            NairY = p < Level
                            HeaderReport = HeaderReport & FormatNumber(p, Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab
                            F = CDbl(mPt.FInverse(1 - Level, iCat - Filler - 1, RS - iCat + Filler))
                            HeaderReport = HeaderReport & FormatNumber(F, Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & CType(IIf(NairY, "*", ""), String).ToString & vbCrLf
                            If NairY Then
                                HeaderReport = HeaderReport & vbCrLf
                                HeaderReport = HeaderReport & CType(IIf(NairY, "(*)", ""), String).ToString
                                HeaderReport = HeaderReport & localres.GetString("levene.significant") & Level & localres.GetString("level.end") & vbCrLf
                                HeaderReport = HeaderReport & localres.GetString("variance.equal") & vbCrLf
                            End If
                            HeaderLog.SelectedText = HeaderReport
                        End If

                        ' Plot values for PostHoc tests
                        If chkIntervalPlotPostHoc.Checked AndAlso Not flag Then
                            ' Counts the pairs of groups that both have values, so TestLabels and
                            ' the three interval series can be sized. With 4 groups of which one
                            ' is empty this gives 3 pairs.
                            ReDim ChartValues(2)
                            Dim n1 As Integer = 0
                            For c = 0 To iCat - 2
                                For c1 = c + 1 To iCat - 1
                                    If iObj(c) > 0 And iObj(c1) > 0 Then
                                        n1 = n1 + 1
                                    End If
                                Next
                            Next
                            ReDim TestLabels(n1 - 1)
                            For ii = 0 To 2
                                ReDim ChartValues(ii)(n1 - 1)
                            Next
                        End If

                        ' PostHoc FISHER Test
                        If chkFisher.Checked Then
                            ' The heading is written only when the box is really checked; an
                            ' Indeterminate box runs the test just to fill the interval plot.
                            If chkFisher.CheckState = CheckState.Checked Then
                                With HeaderLog
                                    .SelectedText = vbCrLf & vbCrLf & vbCrLf
                                    .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                                    .SelectedText = Space(7) & localres.GetString("post.hoc.fisher") & vbCrLf
                                    .SelectionFont = New Font(.SelectionFont, FontStyle.Italic)
                                    .SelectedText = vbTab & vbTab & _
                                        localres.GetString("mean.estimate") & vbTab _
                                      & localres.GetString("std.err") & vbTab _
                                      & localres.GetString("q.stat") & vbTab _
                                      & CType(IIf(m_Tails <> STAT.AlternativeHypothesis.RightSided, localres.GetString("lower") & AlphaTxt & vbTab, ""), String).ToString _
                                      & CType(IIf(m_Tails <> STAT.AlternativeHypothesis.LeftSided, localres.GetString("upper") & AlphaTxt & vbTab, ""), String).ToString _
                                      & vbCrLf
                                End With
                            End If
                            HeaderReport = ""
                            ' Critical t for unadjusted pairwise intervals at level Level with the
                            ' within-group degrees of freedom; every pair uses the same value.
                            crit = CDbl(mPt.tInverse(Level, RS - iCat + Filler, 2S))
                            ' ii is the next slot in the shared interval-plot arrays; it restarts
                            ' in each test block, and only the block matching PlotType writes to
                            ' them.
                            ii = 0
                            For c = 0 To iCat - 2
                                ' Each first group starts a line of the table, and every pair with
                                ' it then adds the second group's name and the statistics.
                                HeaderReport = HeaderReport & Category(c)
                                For c1 = c + 1 To iCat - 1
                                    If iObj(c) > 0 And iObj(c1) > 0 Then
                                        ' Estimated mean difference
                                        HeaderReport = HeaderReport & vbTab & Category(c1) & vbTab
                                        SSB = muest1(c) - muest1(c1)
                                        HeaderReport = HeaderReport & FormatNumber(SSB, Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab
                                        ' Standard error
                                        SSB = Math.Sqrt(Alpha * (1 / iObj(c) + 1 / iObj(c1)))
                                        HeaderReport = HeaderReport & FormatNumber(SSB, Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab
                                        ' q-statistic and pPT
                                        SSB = Math.Abs(muest1(c) - muest1(c1)) / SSB
                                        Plot1 = CDbl(mPt.tCDF(SSB, RS - iCat + Filler, 2S))
                                        NairY = Level > Plot1
                                        ' The table shows the ratio times the square root of 2 in
                                        ' the q column, matching the critical q printed under the
                                        ' table.
                                        HeaderReport = HeaderReport & FormatNumber(SSB * Math.Sqrt(2), Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab
                                        'Confidence interval
                                        SSB = muest1(c) - muest1(c1) - Math.Sqrt(Alpha * (1 / iObj(c) + 1 / iObj(c1))) * crit
                                        HeaderReport = HeaderReport & FormatNumber(SSB, Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab
                                        SSB = muest1(c) - muest1(c1) + Math.Sqrt(Alpha * (1 / iObj(c) + 1 / iObj(c1))) * crit
                                        'Significance flag
                                        HeaderReport = HeaderReport & FormatNumber(SSB, Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab & CType(IIf(NairY, "***", ""), String).ToString & vbCrLf
                                        ' The same interval is stored for the post-hoc plot when
                                        ' this is the chosen method, along with an "A - B" label
                                        ' for the pair.
                                        If chkIntervalPlotPostHoc.Checked AndAlso PlotType = PostHocPlot.Fisher AndAlso Not flag Then
                                            ChartValues(0)(ii) = muest1(c) - muest1(c1) - Math.Sqrt(Alpha * (1 / iObj(c) + 1 / iObj(c1))) * crit
                                            ChartValues(1)(ii) = muest1(c) - muest1(c1)
                                            ChartValues(2)(ii) = muest1(c) - muest1(c1) + Math.Sqrt(Alpha * (1 / iObj(c) + 1 / iObj(c1))) * crit
                                            TestLabels(ii) = Category(c) & " - " & Category(c1)
                                            ii = ii + 1
                                        End If
                                    End If
                                Next
                                HeaderReport = HeaderReport & vbCrLf
                            Next
                            Plot1 = CDbl(mPt.tInverse(Level, RS - iCat, 2S)) * Math.Sqrt(2)
                            HeaderReport = HeaderReport & localres.GetString("significant.flag") & Level & localres.GetString("level.end") & vbCrLf
                            HeaderReport = HeaderReport & localres.GetString("crit.value") & localres.GetString("q.stat") & " : " & FormatNumber(crit * Math.Sqrt(2), Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbCrLf
                            ' The table is added to the log only for a fully checked box; an
                            ' Indeterminate box leaves only the chart data.
                            If chkFisher.CheckState = CheckState.Checked Then HeaderLog.SelectedText = HeaderReport
                        End If

                        ' Bonferroni PostHoc Test
                        If chkBonferroni.Checked Then
                            If chkBonferroni.CheckState = CheckState.Checked Then
                                With HeaderLog
                                    .SelectedText = vbCrLf & vbCrLf & vbCrLf
                                    .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                                    .SelectedText = Space(7) & localres.GetString("post.hoc.bonferroni") & vbCrLf
                                    .SelectionFont = New Font(.SelectionFont, FontStyle.Italic)
                                    .SelectedText = vbTab & vbTab & _
                                        localres.GetString("mean.estimate") & vbTab _
                                      & localres.GetString("std.err") & vbTab _
                                      & localres.GetString("q.stat") & vbTab _
                                      & CType(IIf(m_Tails <> STAT.AlternativeHypothesis.RightSided, localres.GetString("lower") & AlphaTxt & vbTab, ""), String).ToString _
                                      & CType(IIf(m_Tails <> STAT.AlternativeHypothesis.LeftSided, localres.GetString("upper") & AlphaTxt & vbTab, ""), String).ToString _
                                      & vbCrLf
                                End With
                            End If
                            HeaderReport = ""
                            ii = 0
                            ' Bonferroni divides Level by the number of pairs m = k(k - 1)/2
                            ' before taking the critical t. With k = 4 groups, m = 6 and Level
                            ' 0.05 gives 0.05 / 6, about 0.0083.
                            crit = CDbl(mPt.tInverse(2 * Level / ((iCat - Filler) * (iCat - Filler - 1)), RS - iCat + Filler, 2S))
                            For c = 0 To iCat - 2
                                HeaderReport = HeaderReport & Category(c)
                                For c1 = c + 1 To iCat - 1
                                    If iObj(c) > 0 And iObj(c1) > 0 Then
                                        ' Estimated mean difference
                                        HeaderReport = HeaderReport & vbTab & Category(c1) & vbTab
                                        SSB = muest1(c) - muest1(c1)
                                        HeaderReport = HeaderReport & FormatNumber(SSB, Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab
                                        ' Standard error
                                        SSB = Math.Sqrt(Alpha * (1 / iObj(c) + 1 / iObj(c1)))
                                        HeaderReport = HeaderReport & FormatNumber(SSB, Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab
                                        ' Bonferroni adjusted q ststistic
                                        SSB = Math.Abs(muest1(c) - muest1(c1)) / SSB
                                        ' The pair's tCDF result is multiplied by the number of
                                        ' pairs and capped at 1 before being compared with Level.
                                        Plot1 = 0.5 * CDbl(mPt.tCDF(SSB, RS - iCat + Filler, 2S)) * (iCat - Filler) * (iCat - Filler - 1)
                                        If Plot1 > 1 Then Plot1 = 1
                                        NairY = Level > Plot1
                                        HeaderReport = HeaderReport & FormatNumber(SSB * Math.Sqrt(2), Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab
                                        'Confidence interval
                                        SSB = muest1(c) - muest1(c1) - Math.Sqrt(Alpha * (1 / iObj(c) + 1 / iObj(c1))) * crit
                                        HeaderReport = HeaderReport & FormatNumber(SSB, Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab
                                        SSB = muest1(c) - muest1(c1) + Math.Sqrt(Alpha * (1 / iObj(c) + 1 / iObj(c1))) * crit
                                        'Significant Bonferroni Flag
                                        HeaderReport = HeaderReport & FormatNumber(SSB, Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab & CType(IIf(NairY, "***", ""), String).ToString & vbCrLf
                                        If chkIntervalPlotPostHoc.Checked AndAlso PlotType = PostHocPlot.Bonferroni AndAlso Not flag Then
                                            ChartValues(0)(ii) = muest1(c) - muest1(c1) - Math.Sqrt(Alpha * (1 / iObj(c) + 1 / iObj(c1))) * crit
                                            ChartValues(1)(ii) = muest1(c) - muest1(c1)
                                            ChartValues(2)(ii) = muest1(c) - muest1(c1) + Math.Sqrt(Alpha * (1 / iObj(c) + 1 / iObj(c1))) * crit
                                            TestLabels(ii) = Category(c) & " - " & Category(c1)
                                            ii = ii + 1
                                        End If
                                    End If
                                Next
                                HeaderReport = HeaderReport & vbCrLf
                            Next
                            Plot1 = CDbl(mPt.tInverse(2 * Level / ((iCat - Filler) * (iCat - Filler - 1)), RS - iCat + Filler, 2S)) * Math.Sqrt(2)
                            HeaderReport = HeaderReport & localres.GetString("significant.flag") & Level & localres.GetString("level.end") & vbCrLf
                            HeaderReport = HeaderReport & localres.GetString("crit.value") & localres.GetString("q.stat") & " : " & FormatNumber(crit * Math.Sqrt(2), Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbCrLf
                            If chkBonferroni.CheckState = CheckState.Checked Then HeaderLog.SelectedText = HeaderReport
                        End If

                        ' PostHoc Sidak Test ------------------------------
                        If chkSidak.Checked Then
                            If chkSidak.CheckState = CheckState.Checked Then
                                With HeaderLog
                                    .SelectedText = vbCrLf & vbCrLf & vbCrLf
                                    .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                                    .SelectedText = Space(7) & localres.GetString("post.hoc.sidak") & vbCrLf
                                    .SelectionFont = New Font(.SelectionFont, FontStyle.Italic)
                                    .SelectedText = vbTab & vbTab & _
                                        localres.GetString("mean.estimate") & vbTab _
                                      & localres.GetString("std.err") & vbTab _
                                      & localres.GetString("q.stat") & vbTab _
                                      & CType(IIf(m_Tails <> STAT.AlternativeHypothesis.RightSided, localres.GetString("lower") & AlphaTxt & vbTab, ""), String).ToString _
                                      & CType(IIf(m_Tails <> STAT.AlternativeHypothesis.LeftSided, localres.GetString("upper") & AlphaTxt & vbTab, ""), String).ToString _
                                      & vbCrLf
                                End With
                            End If
                            HeaderReport = ""
                            ii = 0
                            ' Sidak uses the per-pair level 1 - (1 - Level)^(1/m). With k = 3
                            ' groups, m = 3 and Level 0.05 this is 1 - 0.95^(1/3), about 0.017.
                            crit = CDbl(mPt.tInverse(1 - (1 - Level) ^ (2 / ((iCat - Filler) * (iCat - Filler - 1))), RS - iCat + Filler, 2S))
                            For c = 0 To iCat - 2
                                HeaderReport = HeaderReport & Category(c)
                                For c1 = c + 1 To iCat - 1
                                    If iObj(c) > 0 And iObj(c1) > 0 Then
                                        ' Estimated mean difference
                                        HeaderReport = HeaderReport & vbTab & Category(c1) & vbTab
                                        SSB = muest1(c) - muest1(c1)
                                        HeaderReport = HeaderReport & FormatNumber(SSB, Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab
                                        ' Standard error
                                        SSB = Math.Sqrt(Alpha * (1 / iObj(c) + 1 / iObj(c1)))
                                        HeaderReport = HeaderReport & FormatNumber(SSB, Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab
                                        ' Sidak adjusted q ststistic
                                        SSB = Math.Abs(muest1(c) - muest1(c1)) / SSB
                                        ' The pair's tCDF result p becomes 1 - (1 - p)^m, capped
                                        ' at 1, before being compared with Level.
                                        Plot1 = 1 - (1 - CDbl(mPt.tCDF(SSB, RS - iCat + Filler, 2S))) ^ (0.5 * (iCat - Filler) * (iCat - Filler - 1))
                                        If Plot1 > 1 Then Plot1 = 1
                                        NairY = Level > Plot1
                                        HeaderReport = HeaderReport & FormatNumber(SSB * Math.Sqrt(2), Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab
                                        'Confidence interval
                                        SSB = muest1(c) - muest1(c1) - Math.Sqrt(Alpha * (1 / iObj(c) + 1 / iObj(c1))) * crit
                                        HeaderReport = HeaderReport & FormatNumber(SSB, Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab
                                        SSB = muest1(c) - muest1(c1) + Math.Sqrt(Alpha * (1 / iObj(c) + 1 / iObj(c1))) * crit
                                        'Significance flag
                                        HeaderReport = HeaderReport & FormatNumber(SSB, Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab & CType(IIf(NairY, "***", ""), String).ToString & vbCrLf
                                        If chkIntervalPlotPostHoc.Checked AndAlso PlotType = PostHocPlot.Sidak AndAlso Not flag Then
                                            ChartValues(0)(ii) = muest1(c) - muest1(c1) - Math.Sqrt(Alpha * (1 / iObj(c) + 1 / iObj(c1))) * crit
                                            ChartValues(1)(ii) = muest1(c) - muest1(c1)
                                            ChartValues(2)(ii) = muest1(c) - muest1(c1) + Math.Sqrt(Alpha * (1 / iObj(c) + 1 / iObj(c1))) * crit
                                            TestLabels(ii) = Category(c) & " - " & Category(c1)
                                            ii = ii + 1
                                        End If
                                    End If
                                Next
                                HeaderReport = HeaderReport & vbCrLf
                            Next
                            Plot1 = CDbl(mPt.tInverse(2 * Level / ((iCat - Filler) * (iCat - Filler - 1)), RS - iCat + Filler, 2S)) * Math.Sqrt(2)
                            HeaderReport = HeaderReport & localres.GetString("significant.flag") & Level & localres.GetString("level.end") & vbCrLf
                            HeaderReport = HeaderReport & localres.GetString("crit.value") & localres.GetString("q.stat") & " : " & FormatNumber(crit * Math.Sqrt(2), Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbCrLf
                            If chkSidak.CheckState = CheckState.Checked Then HeaderLog.SelectedText = HeaderReport
                        End If

                        ' SCheffé PostHoc Test
                        If chkScheffe.Checked Then
                            If chkScheffe.CheckState = CheckState.Checked Then
                                With HeaderLog
                                    .SelectedText = vbCrLf & vbCrLf & vbCrLf
                                    .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                                    .SelectedText = Space(7) & localres.GetString("post.hoc.scheffé") & vbCrLf
                                    .SelectionFont = New Font(.SelectionFont, FontStyle.Italic)
                                    .SelectedText = vbTab & vbTab & _
                                        localres.GetString("mean.estimate") & vbTab _
                                      & localres.GetString("std.err") & vbTab _
                                      & localres.GetString("q.stat") & vbTab _
                                      & CType(IIf(m_Tails <> STAT.AlternativeHypothesis.RightSided, localres.GetString("lower") & AlphaTxt & vbTab, ""), String).ToString _
                                      & CType(IIf(m_Tails <> STAT.AlternativeHypothesis.LeftSided, localres.GetString("upper") & AlphaTxt & vbTab, ""), String).ToString _
                                      & vbCrLf
                                End With
                            End If
                            HeaderReport = ""
                            ii = 0
                            ' Scheffé's critical value is the square root of (k - 1) times the
                            ' critical F used in the ANOVA table, the same for every pair.
                            crit = Math.Sqrt((iCat - Filler - 1) * CDbl(mPt.FInverse(1 - Level, iCat - Filler - 1, RS - iCat + Filler)))
                            For c = 0 To iCat - 2
                                HeaderReport = HeaderReport & Category(c)
                                For c1 = c + 1 To iCat - 1
                                    If iObj(c) > 0 And iObj(c1) > 0 Then
                                        ' Estimated mean difference
                                        HeaderReport = HeaderReport & vbTab & Category(c1) & vbTab
                                        SSB = muest1(c) - muest1(c1)
                                        HeaderReport = HeaderReport & FormatNumber(SSB, Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab
                                        ' Standard error
                                        SSB = Math.Sqrt(Alpha * (1 / iObj(c) + 1 / iObj(c1)))
                                        HeaderReport = HeaderReport & FormatNumber(SSB, Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab
                                        SSB = Math.Sqrt(Alpha * (1 / iObj(c) + 1 / iObj(c1)))
                                        SSB = Math.Abs(muest1(c) - muest1(c1)) / SSB
                                        ' Here the ratio of the absolute difference to its
                                        ' standard error is compared with the critical value
                                        ' directly, and that unscaled ratio is what the table
                                        ' shows.
                                        NairY = SSB > crit
                                        HeaderReport = HeaderReport & FormatNumber(SSB, Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab
                                        'Confidence interval
                                        SSB = muest1(c) - muest1(c1) - Math.Sqrt(Alpha * (1 / iObj(c) + 1 / iObj(c1))) * crit
                                        HeaderReport = HeaderReport & FormatNumber(SSB, Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab
                                        SSB = muest1(c) - muest1(c1) + Math.Sqrt(Alpha * (1 / iObj(c) + 1 / iObj(c1))) * crit
                                        'Significance flag
                                        HeaderReport = HeaderReport & FormatNumber(SSB, Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbTab & CType(IIf(NairY, "***", ""), String).ToString & vbCrLf
                                        If chkIntervalPlotPostHoc.Checked And PlotType = PostHocPlot.Scheffe And Not flag Then
                                            ChartValues(0)(ii) = muest1(c) - muest1(c1) - Math.Sqrt(Alpha * (1 / iObj(c) + 1 / iObj(c1))) * crit
                                            ChartValues(1)(ii) = muest1(c) - muest1(c1)
                                            ChartValues(2)(ii) = muest1(c) - muest1(c1) + Math.Sqrt(Alpha * (1 / iObj(c) + 1 / iObj(c1))) * crit
                                            TestLabels(ii) = Category(c) & " - " & Category(c1)
                                            ii = ii + 1
                                        End If
                                    End If
                                Next
                                HeaderReport = HeaderReport & vbCrLf
                            Next

                            HeaderReport = HeaderReport & localres.GetString("significant.flag") & Level & localres.GetString("level.end") & vbCrLf
                            HeaderReport = HeaderReport & localres.GetString("crit.value") & localres.GetString("q.stat") & " : " & FormatNumber(crit, Decimals, mLeadingZero, mNegativeFormat, mGroupSep) & vbCrLf
                            If chkScheffe.CheckState = CheckState.Checked Then HeaderLog.SelectedText = HeaderReport
                        End If

                        ' One interval chart of all pairs for the chosen method, filled in by the
                        ' matching test block above.
                        If chkIntervalPlotPostHoc.Checked And Not flag Then
                            Dim newform As frmChart = fMainForm.NewChart("", False)
                            Dim ErrorBarPlot As New ChartTools.ErrorBar(ChartTools.AutoError.CI)
                            With ErrorBarPlot
                                .Level = Level
                                .Multiple = Multiplier
                                .PointLabels = TestLabels
                                .XAxisTitle = ""
                                .YAxisTitle = ProcVariable
                                ' The number of points is the pair count found when the arrays
                                ' were sized, and the chart is always drawn inverted, whatever the
                                ' orientation option.
                                .PointCount = TestLabels.Length
                                .Inverted = True
                                Select Case PlotType
                                    Case PostHocPlot.Bonferroni : .ChartTitle = mainres.GetString("chart.title.posthoc.bonferroni")
                                    Case PostHocPlot.Fisher : .ChartTitle = mainres.GetString("chart.title.posthoc.fisher")
                                    Case PostHocPlot.Scheffe : .ChartTitle = mainres.GetString("chart.title.posthoc.scheffe")
                                    Case PostHocPlot.Sidak : .ChartTitle = mainres.GetString("chart.title.posthoc.sidak")
                                End Select
                            End With
                            With newform
                                ChartTools.InitializeErrorBar(.chtChart, ErrorBarPlot)
                                ChartTools.LoadErrorBar(.chtChart, ChartValues, ErrorBarPlot)
                            End With
                            newform.SetChange(True)
                            ChartList.Items.Add(newform)
                        End If

                    End If
                Next
            End With
            ' The blank line ends the log after all responses are done.
            HeaderLog.SelectedText = vbCrLf

            ' Report log management
            Report = CType(CType(cboWindow.SelectedItem, XData).Data, frmReport)
            If Report Is Nothing Then Report = fMainForm.NewReport(False)
            With Report
                ' In RTF mode the log keeps its fonts and is indented on both sides by a value
                ' from the report's left margin, LeftMargin 20 giving 1134; otherwise only its
                ' plain text is copied.
                If optReportRTF Then
                    HeaderLog.SelectionStart = 0
                    HeaderLog.SelectionLength = Len(HeaderLog.Rtf)
                    HeaderLog.SelectionIndent = CShort(567 * .LeftMargin / 10)
                    HeaderLog.SelectionRightIndent = CShort(567 * .LeftMargin / 10)
                    ' Moving the caret to the end makes the log append to whatever the report
                    ' already holds.
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedRtf = HeaderLog.Rtf
                Else
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedText = HeaderLog.Text
                End If
                ' Marks the report as changed, so it counts as having unsaved content.
                .ChangeMade = True
            End With

            If optNotificationNewReport Then PlaySound(gsNotificationNewReport, 1, 3)
            ' OK is returned only when the whole run finished; any exception returns Cancel
            ' instead.
            DialogResult = DialogResult.OK

        Catch ex As Exception
            ' Any failure after validation is reported through SetMessage rather than left to
            ' escape the click handler.
            SetMessage(ex)
            DialogResult = DialogResult.Cancel
        Finally
            ' Resumes the layout suspended at the start and releases the log control, each only if
            ' it was reached before a failure.
            If SuspendedBook IsNot Nothing Then SuspendedBook.vspBook.ResumeLayout()
            If HeaderLog IsNot Nothing Then HeaderLog.Dispose()
            ' The dialog closes after every run that passed validation, whether it succeeded or
            ' failed.
            Me.Close()
        End Try

    End Sub

End Class
