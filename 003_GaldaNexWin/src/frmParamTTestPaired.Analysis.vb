' Runs a paired t-test from this dialog. The OK handler first validates the selections. It then
' builds one paired series per column combination, or per data column split by two factor levels,
' and writes each series' paired values and their differences into a scratch Spread sheet. Sheet
' formulas and the tdist object give the descriptive statistics, the mean and standard deviation
' of the differences, the t statistic, p-value, critical value and confidence bounds, which are
' appended as formatted text to an in-memory RichTextBox log. Box-plot and error-bar charts are
' optionally built per series and added to ChartList. After the last series the log is appended to
' the chosen or a new report; once the run has started, a raised error cancels instead, and the
' book layout is resumed and the form closed either way.
Option Strict Off
Option Explicit On

Imports GaldaNex.DataTools
Imports GaldaNex.ChartTools

Imports C1.Win.C1Chart

Partial Public Class frmParamTTestPaired
    Inherits Form

    ''' <summary>
    ''' Validation comes before the Try block, and each failed check returns at once: it switches to
    ''' the relevant tab, shows a message and calls STAT.ActivateTimer on the offending control,
    ''' leaving the dialog open. Once all checks pass, any problem is reported by raising or
    ''' throwing, so the Catch sets Cancel and the Finally still resumes layout and closes the form.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' An expired license makes the button do nothing: no message, and the dialog stays open.
        If VST.CurrentLicense.Expired = True Then Exit Sub

        'check for minimum requirements
        If lstVariable1.Items.Count = 0 And lstVariable2.Items.Count > 0 Then
            ' Column mode needs both lstVariable1 and lstVariable2 filled; this branch covers the
            ' case where only the second list has entries.
            tabOptions.SelectedTab = tbpData
            exbData.Groups("egpColumn").Selected = True
            lstVariable1.Focus()
            MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
            Call STAT.ActivateTimer(lstVariable1)
            Exit Sub
        ElseIf lstVariable2.Items.Count = 0 And lstVariable1.Items.Count > 0 Then
            ' Mirror case of the check above: the first column list is filled but the second is
            ' empty.
            tabOptions.SelectedTab = tbpData
            exbData.Groups("egpColumn").Selected = True
            lstVariable2.Focus()
            MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
            Call STAT.ActivateTimer(lstVariable2)
            Exit Sub
        ElseIf lstData.Items.Count = 0 And lstFactor.Items.Count > 0 Then
            ' Factor mode needs data columns plus a factor column; this branch covers a factor
            ' chosen without any data columns. Only the first item of lstFactor is ever read
            ' later.
            tabOptions.SelectedTab = tbpData
            exbData.Groups("egpFactor").Selected = True
            lstData.Focus()
            MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
            Call STAT.ActivateTimer(lstData)
            Exit Sub
        ElseIf lstData.Items.Count > 0 And lstFactor.Items.Count = 0 Then
            ' Data columns were chosen without a factor, so values could not be split into the two
            ' samples.
            tabOptions.SelectedTab = tbpData
            exbData.Groups("egpFactor").Selected = True
            lstFactor.Focus()
            MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
            Call STAT.ActivateTimer(lstFactor)
            Exit Sub
        ElseIf STAT.CVal(txtLevel.Text) < 0 Or STAT.CVal(txtLevel.Text) > 1 Then
            ' The significance level must lie in the closed range 0 to 1, e.g. 0.05; STAT.CVal
            ' converts the text before both bounds are compared.
            tabOptions.SelectedTab = tbpHypothesis
            MsgBox(VST.mainres.GetString("value.nonvalid"), MsgBoxStyle.Information)
            txtLevel.Focus()
            txtLevel.SelectAll()
            Call STAT.ActivateTimer(txtLevel, Nothing)
            Exit Sub
        ElseIf STAT.CVal(txtMultiplier.Text) < 0 Or STAT.CVal(txtMultiplier.Text) > 999 Then
            ' The multiplier scales the error-bar half width for the standard-error and
            ' standard-deviation options and must lie between 0 and 999.
            tabOptions.SelectedIndex = tabOptions.TabPages.IndexOf(tbpPlot)
            MsgBox(VST.mainres.GetString("value.nonvalid"), MsgBoxStyle.Information)
            txtMultiplier.Focus()
            Call STAT.ActivateTimer(txtMultiplier, Nothing)
            Exit Sub
        End If

        'check for empty variables and set the correct dialog
        Dim Var As Variable
        ' Each column variable is tested with IsEmpty; the first empty one is selected in its list
        ' so the user sees which column failed.
        For Each Var In lstVariable1.Items
            If Var.IsEmpty Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpColumn").Selected = True
                MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                lstVariable1.SelectedItem = Var
                Call STAT.ActivateTimer(lstVariable1)
                Exit Sub
            End If
        Next Var

        ' Same emptiness check for the second column list, which pairs with the first.
        For Each Var In lstVariable2.Items
            If Var.IsEmpty Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpColumn").Selected = True
                MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                lstVariable2.SelectedItem = Var
                Call STAT.ActivateTimer(lstVariable2)
                Exit Sub
            End If
        Next Var

        ' Same emptiness check for the data columns used in factor mode.
        For Each Var In lstData.Items
            If Var.IsEmpty Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpFactor").Selected = True
                MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                lstData.SelectedItem = Var
                Call STAT.ActivateTimer(lstData)
                Exit Sub
            End If
        Next Var

        ' Factor checks run only when a factor is chosen: the factor itself must have data, both
        ' level combos must have items, and the two chosen levels must differ. With equal levels,
        ' every matching value would go to the first sample in the splitting loop below.
        If lstFactor.Items.Count > 0 Then
            Var = lstFactor.Items.Item(0)
            If Var.IsEmpty Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpFactor").Selected = True
                MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                lstFactor.SelectedItem = Var
                Call STAT.ActivateTimer(lstFactor)
                Exit Sub
            ElseIf cboSample1.Items.Count = 0 Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpFactor").Selected = True
                MsgBox(VST.mainres.GetString("variable.sample1.empty"), MsgBoxStyle.Information)
                cboSample1.Focus()
                Call STAT.ActivateTimer(cboSample1, Nothing)
                Exit Sub
            ElseIf cboSample2.Items.Count = 0 Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpFactor").Selected = True
                MsgBox(VST.mainres.GetString("variable.sample2.empty"), MsgBoxStyle.Information)
                cboSample2.Focus()
                Call STAT.ActivateTimer(cboSample2, Nothing)
                Exit Sub
            ElseIf cboSample1.SelectedIndex = cboSample2.SelectedIndex Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpFactor").Selected = True
                MsgBox(VST.mainres.GetString("variable.sample2=sample1"), MsgBoxStyle.Information)
                cboSample2.Focus()
                Call STAT.ActivateTimer(cboSample2, Nothing)
                Exit Sub
            End If
        End If

        ' Declared outside the Try so the Finally can resume the layout that is suspended below.
        ' It stays Nothing if the failure happens before the book is fetched.
        Dim SuspendedBook As frmBook = Nothing
        Try

            Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Dim rtfLog As New RichTextBox

            Dim SampleVariables As ArrayList
            Dim CurrentSerie As STAT.SERIE

            'assign standard variables
            VST.fMainForm.stbMain.Panels("cbtStatusMsg").Text = Me.Text.Trim.ToUpper & " running..."

            ' CType throws if the active MDI child is not a frmBook; the Catch turns that into a
            ' message and Cancel.
            SuspendedBook = CType(VST.fMainForm.ActiveMdiChild, frmBook)
            SuspendedBook.vspBook.SuspendLayout()
            'get format settings
            Dim DigitsAfterDecimal As Integer = cboDigitsAfterDecimal.SelectedIndex - 1 'because first item of combobox is intelligent
            ' Each of these combo items carries a TriState constant, passed unchanged to every
            ' FormatNumber call below.
            Dim LeadingDigit As TriState = CType(cboLeadingDigit.SelectedItem, FormatSetting).Constant
            Dim GroupDigits As TriState = CType(cboGroupDigits.SelectedItem, FormatSetting).Constant
            Dim NegativeNumbers As TriState = CType(cboNegativeNumbers.SelectedItem, FormatSetting).Constant

            'initialize variables
            Dim tdist As New EntisoftTools2_0.MathProbabilityClass

            'Initialize variables
            SampleVariables = New ArrayList
            ' Hypothesised mean difference (mu0) of the null hypothesis; 0 tests whether the
            ' paired means differ at all.
            Dim Mean As Double = STAT.CVal(txtMean.Text)

            'Load Log file
            Dim rtfLogWork As RichTextBox = rtfLog
            'assign tab stops to log file (if present)
            If cboTabStop.Items.Count > 0 Then rtfLogWork.LoadFile(GaldaNex.Library.RichText.VST.TabStopConvert(cboTabStop))
            rtfLogWork.SelectedText = "¤" & vbCrLf
            'Log date in file (optional)
            If VST.optLogVSTHeader Then
                ' A header line is added only when the global option is on.
                rtfLogWork.SelectedText = STAT.SetLogHeader() & vbCrLf
            End If
            rtfLogWork.SelectionFont = New Font(rtfLogWork.SelectionFont, FontStyle.Bold)
            ' Banner line built from the dialog caption in upper case, written in bold.
            rtfLogWork.SelectedText = ">>>>>>>>>>>>>>>>  " & Text.ToUpper & "  <<<<<<<<<<<<<<<<"
            rtfLogWork.SelectionFont = New Font(rtfLogWork.SelectionFont, FontStyle.Regular)
            rtfLogWork.SelectedText = vbCrLf & vbCrLf

            'Log Title (optional)
            rtfLogWork.SelectionFont = New Font(rtfLogWork.SelectionFont, FontStyle.Bold)
            ' The title line appears only when the title box is not blank.
            If txtTitle.Text <> "" Then
                rtfLogWork.SelectedText = VST.mainres.GetString("dialog.title")
                rtfLogWork.SelectionFont = New Font(rtfLogWork.SelectionFont, FontStyle.Regular)
                rtfLogWork.SelectedText = txtTitle.Text & vbCrLf
            End If

            'Log selected databook and sheet
            rtfLogWork.SelectionFont = New Font(rtfLogWork.SelectionFont, FontStyle.Bold)
            rtfLogWork.SelectedText = VST.mainres.GetString("dialog.databook")
            rtfLogWork.SelectionFont = New Font(rtfLogWork.SelectionFont, FontStyle.Regular)
            ' Names the book file and its active sheet, which is also the sheet the data is read
            ' from below.
            rtfLogWork.SelectedText = CType(VST.fMainForm.ActiveMdiChild, frmBook).FileName & vbCrLf
            rtfLogWork.SelectionFont = New Font(rtfLogWork.SelectionFont, FontStyle.Bold)
            rtfLogWork.SelectedText = VST.mainres.GetString("dialog.activesheet")
            rtfLogWork.SelectionFont = New Font(rtfLogWork.SelectionFont, FontStyle.Regular)
            rtfLogWork.SelectedText = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.SheetName & vbCrLf

            rtfLogWork.SelectionFont = New Font(rtfLogWork.SelectionFont, FontStyle.Bold)
            rtfLogWork.SelectedText = VST.mainres.GetString("dialog.variable.selected") & vbCrLf
            rtfLogWork.SelectionFont = New Font(rtfLogWork.SelectionFont, FontStyle.Regular)

            'Log difference variables
            Dim fieldList As String = ""
            ' In column mode each first-list label is indented once and each second-list label
            ' twice. In factor mode the data columns are listed, then the factor label once for
            ' each chosen level.
            If lstVariable1.Items.Count > 0 Then
                fieldList = fieldList & VST.mainres.GetString("dialog.groups-by-column") & vbCrLf
                For Each Var In lstVariable1.Items
                    fieldList = fieldList & vbTab & Var.ColumnLabel & vbCrLf
                Next
                For Each Var In lstVariable2.Items
                    fieldList = fieldList & vbTab & vbTab & Var.ColumnLabel & vbCrLf
                Next
            ElseIf lstData.Items.Count > 0 Then
                fieldList = fieldList & VST.mainres.GetString("dialog.groups-by-factor") & vbCrLf
                For Each Var In lstData.Items
                    fieldList = fieldList & vbTab & Var.ColumnLabel & vbCrLf
                Next
                Var = lstFactor.Items.Item(0)
                fieldList = fieldList & vbTab & vbTab & Var.ColumnLabel & ": " & cboSample1.SelectedItem.ToString & vbCrLf
                fieldList = fieldList & vbTab & vbTab & Var.ColumnLabel & ": " & cboSample2.SelectedItem.ToString & vbCrLf
            End If
            rtfLogWork.SelectedText = fieldList
            fieldList = ""

            ' Only the local alias is cleared; rtfLog itself keeps the accumulated text for the
            ' rest of the run.
            rtfLogWork = Nothing
            'log variables end

            'assign variable labels to concerning variables
            Dim NCol1 As Integer = lstVariable1.Items.Count * lstVariable2.Items.Count
            Dim NoCol As Integer = NCol1 + lstData.Items.Count

            ' Pairs are added with n1 outer and n2 inner, so the series index is n1 * count2 + n2;
            ' for example, n1 = 1, n2 = 2 with three second-list entries is series 5.
            For n1 As Integer = 0 To lstVariable1.Items.Count - 1
                For n2 As Integer = 0 To lstVariable2.Items.Count - 1
                    CurrentSerie.i = lstVariable1.Items.Item(n1)
                    CurrentSerie.j = lstVariable2.Items.Item(n2)
                    SampleVariables.Add(CurrentSerie)
                Next
            Next

            'set alternative hypothesis and alpha level
            Dim HypothesisType As STAT.AlternativeHypothesis
            ' df holds 1 for a left- or right-sided alternative and 2 for a two-sided one, and is
            ' passed as the last argument to both tCDF and tInverse. The degrees of freedom used
            ' in the test are Sample1(0) - 1.
            Dim df As Object
            If rdbHypLeftSided.Checked Then
                HypothesisType = STAT.AlternativeHypothesis.LeftSided
                df = 1
            ElseIf rdbHypRightSided.Checked Then
                HypothesisType = STAT.AlternativeHypothesis.RightSided
                df = 1
            ElseIf rdbHypTwoSided.Checked Then
                HypothesisType = STAT.AlternativeHypothesis.TwoSided
                df = 2
            End If
            Dim Level As Double = STAT.CVal(txtLevel.Text)
            ' With Level 0.05, CIText starts with 95% (FormatPercent of 0.95 with no decimals),
            ' followed by the localized interval label.
            Dim CIText As String = FormatPercent(1 - Level, 0) & VST.mainres.GetString("test.ci")

            Dim StatText As String

            Dim a, NSerie As Integer
            Dim Result As Double
            Dim ind1, ind2, ind4 As Integer
            Dim Title, Comment As String
            Dim SDEV, SerieDif As Double
            Dim Lower, Upper, X As Double
            Dim Reject As Boolean

            'start analysing data
            Dim SpreadSheet As FarPoint.Win.Spread.SheetView = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet()
            'work with the values from the sheet

            For NSerie = 0 To NoCol - 1
                ' Each series gets a fresh scratch sheet: column A holds first-sample values, B
                ' second-sample values and C their differences. Cell J1 (row 0, column 9) is
                ' reused as the formula cell for every statistic. The row count matches the source
                ' sheet's last data row, so column-mode rows keep their source positions.
                Dim SpreadSheetWork As New FarPoint.Win.Spread.SheetView
                SpreadSheetWork.RowCount = SpreadSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                SpreadSheetWork.ColumnCount = 10
                Dim Cell As FarPoint.Win.Spread.Cell = SpreadSheetWork.Cells(0, 9)
                ' Sample1 counts the accepted values of the two samples; SampleName holds their
                ' display names for the log and charts.
                Dim Sample1 As Integer() = New Integer(1) {}
                Dim SampleName As String() = New String(1) {}
                If NSerie < NCol1 Then 'two columns
                    CurrentSerie = CType(SampleVariables(NSerie), STAT.SERIE)
                    ind1 = CurrentSerie.i.ColumnIndex
                    ind2 = CurrentSerie.j.ColumnIndex
                    SampleName(0) = CurrentSerie.i.ColumnLabel
                    SampleName(1) = CurrentSerie.j.ColumnLabel

                    'sample and difference determination
                    Dim ValueX1, ValueX2 As Object
                    Dim rw As Integer
                    Dim ValueY1, ValueY2 As Double
                    ' A row is used only when both cells are numeric, so the two counts stay equal
                    ' in this branch. Values are written at the source row index, so skipped rows
                    ' leave blanks: with rows 0 and 2 numeric and row 1 text, the scratch sheet
                    ' has values in rows 0 and 2 and an empty row 1.
                    For rw = 0 To SpreadSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                        ValueX1 = SpreadSheet.GetValue(rw, ind1)
                        ValueX2 = SpreadSheet.GetValue(rw, ind2)
                        If IsNumeric(ValueX1) And IsNumeric(ValueX2) Then
                            ValueY1 = CDbl(ValueX1)
                            SpreadSheetWork.SetText(rw, 0, ValueY1)
                            Sample1(0) += 1
                            ValueY2 = CDbl(ValueX2)
                            SpreadSheetWork.SetText(rw, 1, ValueY2)
                            Sample1(1) += 1
                            SpreadSheetWork.SetText(rw, 2, ValueY1 - ValueY2)
                        End If
                    Next

                Else 'columns from one
                    ' Factor mode: ind1 is this series' data column and ind2 the factor column.
                    ' The series index is offset by NCol1 because the column pairs come first.
                    ind1 = CType(lstData.Items.Item(NSerie - NCol1), Variable).ColumnIndex
                    ind2 = CType(lstFactor.Items.Item(0), Variable).ColumnIndex

                    'Determine sample size
                    SampleName(0) = cboSample1.SelectedItem.ToString
                    SampleName(1) = cboSample2.SelectedItem.ToString
                    Dim Valuex As Object
                    Dim SampleCol As String
                    Dim rw As Integer
                    Dim ValueY1, ValueY2 As Double
                    ' Each numeric value is routed by comparing the factor cell's text with the
                    ' two chosen level names. It is packed at the next free row of column A or B,
                    ' so the k-th value of each level forms the k-th pair; rows matching neither
                    ' level are ignored.
                    For rw = 0 To SpreadSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                        Valuex = SpreadSheet.GetValue(rw, ind1)
                        If IsNumeric(Valuex) Then
                            ValueY1 = CDbl(Valuex)
                            SampleCol = Convert.ToString(SpreadSheet.GetValue(rw, ind2))
                            If SampleCol = SampleName(0) Then
                                SpreadSheetWork.SetText(Sample1(0), 0, ValueY1)
                                Sample1(0) += 1
                            ElseIf SampleCol = SampleName(1) Then
                                SpreadSheetWork.SetText(Sample1(1), 1, ValueY1)
                                Sample1(1) += 1
                            End If
                        End If
                    Next
                    ' Pairing by position needs equal counts. SpreadSheetCopy refers to the same
                    ' SheetView object, so setting RowCount trims SpreadSheetWork itself to the
                    ' paired rows before the differences go into column C. With 4 values per
                    ' level, rows 0 to 3 get A minus B.
                    If Sample1(0) = Sample1(1) Then 'calculate difference in total array
                        Dim SpreadSheetCopy As FarPoint.Win.Spread.SheetView = SpreadSheetWork
                        SpreadSheetCopy.RowCount = Sample1(0)
                        For rw = 0 To SpreadSheetCopy.RowCount - 1
                            ValueY1 = SpreadSheetCopy.GetValue(rw, 0)
                            ValueY2 = SpreadSheetCopy.GetValue(rw, 1)
                            SpreadSheetCopy.SetText(rw, 2, ValueY1 - ValueY2)
                        Next
                        SpreadSheetCopy = Nothing
                    Else
                        ' Unequal level counts abort the whole run: Err.Raise throws into the
                        ' outer Catch, so no report text is written.
                        MsgBox(VST.mainres.GetString("error.sample1=sample2"), MsgBoxStyle.Critical)
                        Err.Raise(vbObjectError + 1, , VST.mainres.GetString("error.group.empty") & " : " & Sample1(0).ToString & "<>" & Sample1(1).ToString)
                    End If
                End If

                ' Null-hypothesis text such as mu `A´ - `B´ = 0; it is reused in the acceptance
                ' comment further down.
                StatText = "mu `" & SampleName(0) & "´ - `" & SampleName(1) & "´ = " & Mean.ToString
                'write title and info to logfile
                'initialize fonts and color of output
                Dim rtfWork As RichTextBox = rtfLog
                'Log title
                rtfWork.SelectedText = vbCrLf & vbCrLf & Me.Text.Trim & VST.mainres.GetString("out.for")
                rtfWork.SelectedText = SampleName(0) & " - " & SampleName(1) & " "
                rtfWork.SelectedText = StrDup(80, "-") & vbCrLf
                rtfWork.SelectedText = VST.mainres.GetString("test.hypothesis.null") & StatText
                rtfWork = Nothing

                'give warning when sample is empty.
                If Sample1(0) = 0 Then
                    ' A sample with no numeric values aborts the run through the Catch, even
                    ' though this series' heading is already in the log.
                    MsgBox(VST.mainres.GetString("error.group.empty") & SampleName(0), MsgBoxStyle.Critical)
                    Err.Raise(vbObjectError + 1, , VST.mainres.GetString("error.group.empty") & SampleName(0))
                ElseIf Sample1(1) = 0 Then
                    MsgBox(VST.mainres.GetString("error.group.empty") & SampleName(1), MsgBoxStyle.Critical)
                    Err.Raise(vbObjectError + 1, , VST.mainres.GetString("error.group.empty") & SampleName(1))
                End If

                'giving descriptive statistics
                If lstStatistic.CheckedItems.Count > 0 Then
                    ' Builds a table with one row per checked statistic and one tab-separated
                    ' column per sample (scratch columns A and B).
                    fieldList = ""
                    Dim rtfWork2 As RichTextBox = rtfLog
                    rtfWork2.SelectedText = vbCrLf
                    rtfWork2.SelectedText = vbCrLf
                    rtfWork2.SelectionFont = New Font(rtfWork2.SelectionFont, FontStyle.Bold)
                    rtfWork2.SelectedText = VST.mainres.GetString("test.stat") & vbCrLf
                    rtfWork2.SelectionFont = New Font(rtfWork2.SelectionFont, FontStyle.Regular)
                    rtfWork2.SelectedText = vbTab & SampleName(0) & vbTab & SampleName(1) & vbCrLf
                    rtfWork2 = Nothing
                    Dim StatItem As Statistic
                    For Each StatItem In lstStatistic.CheckedItems
                        fieldList = fieldList & StatItem.Text & vbTab
                        For a = 0 To 1 'over two columns
                            ' Range over column a of the scratch sheet, e.g. A1:A25 when RowCount
                            ' is 25; GetColumnAutoText supplies the column letter.
                            Dim DescriptiveCell As String = SpreadSheetWork.GetColumnAutoText(a) & "1:" & SpreadSheetWork.GetColumnAutoText(a) & SpreadSheetWork.RowCount.ToString

                            'determine required cell for value
                            Try
                                ' Each case sets a formula on the scratch cell, and the result is
                                ' read back from its Value. Composite statistics chain several
                                ' formulas and finally store a plain value in the cell, so the
                                ' shared formatting code below reads them the same way.
                                Select Case StatItem.Name
                                    Case STAT.CommonStatistic.CSS : Cell.Formula = "DEVSQ(" & DescriptiveCell & ")"
                                    ' Coefficient of variation as STDEV over AVERAGE times 100:
                                    ' values 2, 4 and 6 give 2 / 4 * 100 = 50.
                                    Case STAT.CommonStatistic.CV : Cell.Formula = "STDEV(" & DescriptiveCell & ")"
                                        Result = Val(Cell.Value) : Cell.Formula = "AVERAGE(" & DescriptiveCell & ")"
                                        Result = Result / Val(Cell.Value) * 100 : Cell.Formula = "" : Cell.Value = Result
                                    Case STAT.CommonStatistic.GMEAN : Cell.Formula = "GEOMEAN(" & DescriptiveCell & ")"
                                    Case STAT.CommonStatistic.HMEAN : Cell.Formula = "HARMEAN(" & DescriptiveCell & ")"
                                    Case STAT.CommonStatistic.KURT : Cell.Formula = "KURT(" & DescriptiveCell & ")"
                                    Case STAT.CommonStatistic.MAX : Cell.Formula = "MAX(" & DescriptiveCell & ")"
                                    Case STAT.CommonStatistic.MEAN : Cell.Formula = "AVERAGE(" & DescriptiveCell & ")"
                                    Case STAT.CommonStatistic.MEDIAN : Cell.Formula = "MEDIAN(" & DescriptiveCell & ")"
                                    Case STAT.CommonStatistic.MIN : Cell.Formula = "MIN(" & DescriptiveCell & ")"
                                    Case STAT.CommonStatistic.MODE : Cell.Formula = "MODE(" & DescriptiveCell & ")"
                                    ' N is rows minus blank cells: a RowCount of 10 with 3 blanks
                                    ' gives 7.
                                    Case STAT.CommonStatistic.N : Cell.Formula = "COUNTBLANK(" & DescriptiveCell & ")"
                                        Result = SpreadSheetWork.RowCount - CInt(Val(Cell.Value)) 'number of filled cells
                                        Cell.Formula = "" : Cell.Value = Result
                                    Case STAT.CommonStatistic.NMISS : Cell.Formula = "COUNTBLANK(" & DescriptiveCell & ")"
                                    ' NOBS is the full row count of the scratch sheet, blank rows
                                    ' included.
                                    Case STAT.CommonStatistic.NOBS : Cell.Formula = "" : Cell.Value = Val(SpreadSheetWork.RowCount)
                                    Case STAT.CommonStatistic.P1 : Cell.Formula = "PERCENTILE(" & DescriptiveCell & ",0.01)"
                                    Case STAT.CommonStatistic.P10 : Cell.Formula = "PERCENTILE(" & DescriptiveCell & ",0.1)"
                                    Case STAT.CommonStatistic.P5 : Cell.Formula = "PERCENTILE(" & DescriptiveCell & ",0.05)"
                                    Case STAT.CommonStatistic.P90 : Cell.Formula = "PERCENTILE(" & DescriptiveCell & ",0.90)"
                                    Case STAT.CommonStatistic.P95 : Cell.Formula = "PERCENTILE(" & DescriptiveCell & ",0.95)"
                                    Case STAT.CommonStatistic.P99 : Cell.Formula = "PERCENTILE(" & DescriptiveCell & ",0.99)"
                                    Case STAT.CommonStatistic.Q1 : Cell.Formula = "QUARTILE(" & DescriptiveCell & ",1)"
                                    Case STAT.CommonStatistic.Q3 : Cell.Formula = "QUARTILE(" & DescriptiveCell & ",3)"
                                    ' Range is MAX minus MIN, found by two successive formula
                                    ' evaluations on the same cell.
                                    Case STAT.CommonStatistic.RANGE : Cell.Formula = "MAX(" & DescriptiveCell & ")"
                                        Result = Val(Cell.Value) : Cell.Formula = "MIN(" & DescriptiveCell & ")"
                                        Result = Result - Val(Cell.Value) : Cell.Formula = "" : Cell.Value = Result
                                    Case STAT.CommonStatistic.SKEW : Cell.Formula = "SKEW(" & DescriptiveCell & ")"
                                    Case STAT.CommonStatistic.STDDEV : Cell.Formula = "STDEV(" & DescriptiveCell & ")"
                                    Case STAT.CommonStatistic.STDDEVP : Cell.Formula = "STDEVP(" & DescriptiveCell & ")"
                                    ' The count is derived as SUM divided by AVERAGE, and STDEV is
                                    ' then divided by its square root: values 2, 4 and 6 give 12 /
                                    ' 4 = 3 and 2 / sqrt(3), about 1.155.
                                    Case STAT.CommonStatistic.STDERR : Cell.Formula = "SUM(" & DescriptiveCell & ")"
                                        Result = Val(Cell.Value) : Cell.Formula = "AVERAGE(" & DescriptiveCell & ")"
                                        Result = Result / Val(Cell.Value) : Cell.Formula = "STDEV(" & DescriptiveCell & ")"
                                        Result = Val(Cell.Value) / Math.Sqrt(Result) : Cell.Formula = "" : Cell.Value = Result
                                    Case STAT.CommonStatistic.SUM : Cell.Formula = "SUM(" & DescriptiveCell & ")"
                                    Case STAT.CommonStatistic.USS : Cell.Formula = "SUMSQ(" & DescriptiveCell & ")"
                                    Case STAT.CommonStatistic.VAR : Cell.Formula = "VAR(" & DescriptiveCell & ")"
                                    Case STAT.CommonStatistic.VARP : Cell.Formula = "VARP(" & DescriptiveCell & ")"
                                End Select

                                'determining the value in the cell
                                If StatItem.IsInteger Then
                                    ' Integer statistics are shown with no decimals; all others
                                    ' use the dialog's format settings.
                                    fieldList = fieldList & FormatNumber(Val(Cell.Value), 0) & vbTab
                                Else
                                    fieldList = fieldList & FormatNumber(Val(Cell.Value), DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits) & vbTab
                                End If
                            Catch exp As Exception
                                ' A formula error surfaces as a CalcError value, which is printed
                                ' in place of the number, so one failing statistic does not stop
                                ' the table.
                                If TypeOf Cell.Value Is FarPoint.CalcEngine.CalcError Then 'if value not conforms
                                    fieldList = fieldList & CType(Cell.Value, FarPoint.CalcEngine.CalcError).ToString & vbTab
                                Else
                                    fieldList = fieldList & "**ERROR**" & vbTab
                                End If
                            End Try
                        Next
                        fieldList = fieldList & vbCrLf
                    Next
                    rtfLog.SelectedText = fieldList
                    fieldList = ""
                End If


                'Additional text fields
                Dim rtfWork3 As RichTextBox = rtfLog
                rtfWork3.SelectedText = vbCrLf & vbCrLf
                rtfWork3.SelectionFont = New Font(rtfWork3.SelectionFont, FontStyle.Bold)
                ' Per-series results heading: the dialog caption in bold, then the pair as first
                ' minus second.
                rtfWork3.SelectedText = Me.Text & vbCrLf
                rtfWork3.SelectedText = vbTab & SampleName(0) & " - " & SampleName(1) & vbCrLf
                rtfWork3 = Nothing

                'giving result
                fieldList = ""
                ' The expected value printed here is mu0 from txtMean.
                fieldList = fieldList & localres.GetString("expected.value") & vbTab & FormatNumber(Mean, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits) & vbCrLf
                ind4 = Sample1(0) 'number of observations of group 1

                'CALCULATION of the MEAN, STDDEV and the STDERROR IN SAMPLES
                Dim DifferenceCellValues As String = "C1:C" & SpreadSheetWork.RowCount.ToString
                'difference mean in columns
                Cell.Formula = "AVERAGE(" & DifferenceCellValues & ")"
                ' Mean of the paired differences in column C, read back from the scratch cell.
                SerieDif = Val(Cell.Value)
                'difference standard deviation in column
                Cell.Formula = "STDEV(" & DifferenceCellValues & ")"
                ' Sample standard deviation of the differences in column C.
                SDEV = Val(Cell.Value)
                fieldList = fieldList & VST.mainres.GetString("test.mean.difference") & vbTab & FormatNumber(SerieDif, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits) & vbCrLf
                fieldList = fieldList & VST.mainres.GetString("test.stddev") & vbTab & FormatNumber(SDEV, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits) & vbCrLf
                ' Standard error of the mean difference: SDEV 2 with 16 pairs gives 0.5.
                ' Sample1(0) serves as n because both counts are equal by this point.
                Result = SDEV / Math.Sqrt(Sample1(0))
                fieldList = fieldList & VST.mainres.GetString("test.stderr") & vbTab & FormatNumber(Result, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits) & vbCrLf

                'CALCULATION of the STATISTIC
                fieldList = fieldList & VST.mainres.GetString("test.df") & vbTab & Sample1(0) - 1 & vbCrLf
                'Test value
                Result = (SerieDif - Mean) / (SDEV / Math.Sqrt(Sample1(0)))
                ' Result holds t = (mean difference - mu0) / standard error: a mean difference of
                ' 1.5, mu0 0, SDEV 2 and n 16 give t = 1.5 / 0.5 = 3 with 15 degrees of freedom.
                fieldList = fieldList & VST.mainres.GetString("test.stat.t") & vbTab & FormatNumber(Result, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits) & vbCrLf

                'CALCULATION of the P-VALUE of the Test statistic
                Dim P_Value As Double = tdist.tCDF(Math.Abs(Result), Sample1(0) - 1, df)
                Select Case HypothesisType
                    Case STAT.AlternativeHypothesis.RightSided
                        If Result < 0 Then
                            P_Value = 1 - P_Value
                        End If
                    Case STAT.AlternativeHypothesis.LeftSided
                        If Result > 0 Then
                            P_Value = 1 - P_Value
                        End If
                End Select

                Select Case HypothesisType
                    ' Reject is true when P exceeds Level; two-sided P is already the
                    ' two-tailed area.
                    Case STAT.AlternativeHypothesis.TwoSided : Reject = P_Value > Level
                    Case Else : Reject = P_Value > Level
                End Select

                ' The p-value uses the same format settings as the other results; alpha is shown
                ' as a whole percent.
                fieldList = fieldList & VST.mainres.GetString("test.p-value") & vbTab & FormatNumber(P_Value, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits) & vbCrLf
                'error level
                fieldList = fieldList & VST.mainres.GetString("test.alpha") & vbTab & FormatPercent(Level, 0) & vbCrLf
                'Criticial T-value
                fieldList = fieldList & VST.mainres.GetString("test.critical.t") & vbTab
                ' Critical t comes from tInverse with the same level, degrees of freedom and df;
                ' it is printed and sets the confidence bounds below.
                Result = tdist.tInverse(Level, Sample1(0) - 1, df)

                Title = "mu `" & SampleName(0) & "´ - `" & SampleName(1) & "´"

                Select Case HypothesisType
                    Case STAT.AlternativeHypothesis.TwoSided
                        fieldList = fieldList & FormatNumber(Result, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits) & vbCrLf
                        ' Two-sided bounds are the mean difference plus or minus critical t times
                        ' the standard error: 1.5 with SE 0.5 and a critical value of 2.0 gives
                        ' 0.5 to 2.5.
                        Lower = SerieDif - Result * SDEV / Math.Sqrt(Sample1(0))
                        fieldList = fieldList & VST.mainres.GetString("test.lower") & CIText & vbTab & FormatNumber(Lower, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits) & vbCrLf
                        Upper = SerieDif + Result * SDEV / Math.Sqrt(Sample1(0))
                        fieldList = fieldList & VST.mainres.GetString("test.upper") & CIText & vbTab & FormatNumber(Upper, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits) & vbCrLf
                        Title = Title & " <> "
                        Comment = VST.mainres.GetString("test.mean.different")

                    Case STAT.AlternativeHypothesis.RightSided
                        fieldList = fieldList & FormatNumber(Result, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits) & vbCrLf
                        ' The right-sided case gives only a lower bound; the upper bound is
                        ' printed as NA.
                        Lower = SerieDif - Result * SDEV / Math.Sqrt(Sample1(0))
                        fieldList = fieldList & VST.mainres.GetString("test.lower") & CIText & vbTab & FormatNumber(Lower, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits) & vbCrLf
                        fieldList = fieldList & VST.mainres.GetString("test.upper") & CIText & vbTab & "NA" & vbCrLf
                        Title = Title & " > "
                        Comment = VST.mainres.GetString("test.mean.greater")

                    Case STAT.AlternativeHypothesis.LeftSided
                        fieldList = fieldList & FormatNumber(Result, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits) & vbCrLf
                        ' The left-sided case gives only an upper bound; the lower bound is
                        ' printed as NA.
                        fieldList = fieldList & VST.mainres.GetString("test.lower") & CIText & vbTab & "NA" & vbCrLf
                        Upper = SerieDif + Result * SDEV / Math.Sqrt(Sample1(0))
                        fieldList = fieldList & VST.mainres.GetString("test.upper") & CIText & vbTab & FormatNumber(Upper, DigitsAfterDecimal, LeadingDigit, NegativeNumbers, GroupDigits) & vbCrLf
                        Title = Title & " < "
                        Comment = VST.mainres.GetString("test.mean.less")

                End Select
                ' Completes the alternative hypothesis text, e.g. mu `A´ - `B´ <> 0.
                Title = Title & Mean.ToString
                fieldList = fieldList & VST.mainres.GetString("test.hypothesis.alternative") & vbTab & Title & vbCrLf
                'Some extra info about the test
                If Reject Then
                    fieldList = fieldList & "Conclusion" & vbTab & VST.mainres.GetString("test.hypothesis.alternative.reject") & vbCrLf
                Else
                    fieldList = fieldList & "Conclusion" & vbTab & VST.mainres.GetString("test.hypothesis.alternative.accept") & vbCrLf
                    ' The template's \h, \0, \1 and \n markers are replaced with the hypothesis
                    ' comment, both sample names and a space.
                    Comment = VST.mainres.GetString("test.comment.2").Replace("\h", Comment).Replace("\0", SampleName(0)).Replace("\1", SampleName(1)).Replace("\n", " ")
                    fieldList = fieldList & vbTab & Comment & FormatPercent(Level, 0) & VST.mainres.GetString("test.level") & vbCrLf
                    fieldList = fieldList & vbTab & VST.mainres.GetString("test.comment.another") & StatText & "  vs  " & Title & VST.mainres.GetString("test.comment.another.2") & Val(Level).ToString
                End If
                ' The whole results block for this series is appended in one step, after the
                ' descriptive table.
                rtfLog.SelectedText = fieldList
                fieldList = ""

                'Ending statistic

                'declare boxplot chart
                If chkBoxplot.Checked Then
                    ' Each series gets its own box-plot chart form, which is added to ChartList
                    ' once it is loaded.
                    Dim BoxPlotChart1 As frmChart = VST.fMainForm.NewChart("", False)
                    Dim BoxPlot1 As New BoxPlot
                    'define some standard attributes
                    With BoxPlot1
                        .XAxisTitle = ""
                        .YAxisTitle = SampleName(0) & " - " & SampleName(1)
                        .ChartTitle = localres.GetString("chart.title.boxplot")
                        .PointCount = 1
                        ' The chart is inverted when the orientation combo item's Data is 0.
                        .Inverted = (CInt(CType(cboOrientation.SelectedItem, XData).Data) = 0)
                    End With

                    'make the chart with the right attributes
                    With BoxPlotChart1
                        InitializeBoxPlot(.chtChart, BoxPlot1)
                    End With

                    'default color assignments
                    ReDim ChartValues(5)
                    'Initialize the values
                    For o As Integer = 0 To 5
                        ' ChartValues becomes six one-element arrays over column C: 0 lower
                        ' whisker, 1 upper whisker, 2 median, 3 first quartile, 4 third quartile,
                        ' 5 mean. The quartiles must be filled first because the whisker lines
                        ' read them.
                        ReDim ChartValues(o)(0)
                    Next
                    Cell.Formula = "QUARTILE(" & DifferenceCellValues & ",1)"
                    ChartValues(3)(0) = Cell.Value
                    Cell.Formula = "QUARTILE(" & DifferenceCellValues & ",3)"
                    ChartValues(4)(0) = Cell.Value
                    Cell.Formula = "MEDIAN(" & DifferenceCellValues & ")"
                    ChartValues(2)(0) = Cell.Value
                    Cell.Formula = "AVERAGE(" & DifferenceCellValues & ")"
                    ChartValues(5)(0) = Cell.Value
                    Cell.Formula = "MAX(" & DifferenceCellValues & ")"
                    ' Whiskers stop 1.5 interquartile ranges beyond the quartiles: Q1 2, Q3 6 and
                    ' a maximum of 20 give min(20, 6 + 1.5 * 4) = 12. The lower whisker likewise
                    ' takes the larger of the minimum and 2 - 6 = -4.
                    ChartValues(1)(0) = Math.Min(CDbl(Cell.Value), ChartValues(4)(0) + 1.5 * (ChartValues(4)(0) - ChartValues(3)(0)))
                    Cell.Formula = "MIN(" & DifferenceCellValues & ")"
                    ChartValues(0)(0) = Math.Max(CDbl(Cell.Value), ChartValues(3)(0) - 1.5 * (ChartValues(4)(0) - ChartValues(3)(0)))

                    'do the loading
                    With BoxPlotChart1
                        LoadBoxPlot(.chtChart, ChartValues, BoxPlot1)
                        .SetChange(True)
                    End With

                    ChartList.Items.Add(BoxPlotChart1)
                End If

                'declaring error bar chart
                If chkErrorBar.Checked Then
                    Dim ErrorBarChart1 As frmChart = VST.fMainForm.NewChart("", False)
                    ' The ErrorBar takes the mean-option Data, which also selects the chart title
                    ' and the half-width rule below.
                    Dim ErrorBar1 As New ErrorBar(CType(cboMeanOption.SelectedItem, XData).Data)
                    'define some standard attributes
                    With ErrorBar1
                        .Level = STAT.CVal(txtLevel.Text)
                        .Multiple = STAT.CVal(txtMultiplier.Text)
                        .XAxisTitle = ""
                        .YAxisTitle = SampleName(0) & " - " & SampleName(1)
                        .PointCount = 1
                        .ShowLines = chkShowLines.Checked
                        .Inverted = (CInt(CType(cboOrientation.SelectedItem, XData).Data) = 0)
                        Select Case CInt(CType(cboMeanOption.SelectedItem, XData).Data)
                            ' Options 0, 1 and 2 title the chart as confidence interval, standard
                            ' error and standard deviation of the difference.
                            Case 0 : .ChartTitle = localres.GetString("chart.title.diff.ci")
                            Case 1 : .ChartTitle = localres.GetString("chart.title.diff.stderr")
                            Case 2 : .ChartTitle = localres.GetString("chart.title.diff.stddev")
                        End Select
                    End With

                    'make the chart with the right attributes
                    With ErrorBarChart1
                        InitializeErrorBar(.chtChart, ErrorBar1)
                    End With

                    'Initialize the values
                    ReDim ChartValues(2)
                    For o As Integer = 0 To 2
                        ReDim ChartValues(o)(0)
                    Next
                    ' The centre is the mean difference. Option 0 uses critical t times the
                    ' standard error, 1 the standard error times the multiplier, and 2 SDEV times
                    ' the multiplier: SDEV 2, n 16 and a multiplier of 2 give half widths of 1.0
                    ' and 4.0 for options 1 and 2.
                    ChartValues(1)(0) = SerieDif
                    Select Case CInt(CType(cboMeanOption.SelectedItem, XData).Data)
                        Case 0 'ci
                            X = CDbl(tdist.tInverse(Level, Sample1(0) - 1, df)) * SDEV / Math.Sqrt(Sample1(0))
                            ChartValues(0)(0) = SerieDif - X
                            ChartValues(2)(0) = SerieDif + X
                        Case 2 'st.dev
                            X = SDEV * STAT.CVal(txtMultiplier.Text)
                            ChartValues(0)(0) = SerieDif - X
                            ChartValues(2)(0) = SerieDif + X
                        Case 1 'st.err
                            X = SDEV / Math.Sqrt(Sample1(0)) * STAT.CVal(txtMultiplier.Text)
                            ChartValues(0)(0) = SerieDif - X
                            ChartValues(2)(0) = SerieDif + X
                    End Select

                    'do the loading
                    With ErrorBarChart1
                        LoadErrorBar(.chtChart, ChartValues, ErrorBar1)
                        .SetChange(True)
                    End With

                    ChartList.Items.Add(ErrorBarChart1)
                End If


            Next

            SpreadSheet = Nothing

            'final carriage return for next text
            rtfLog.SelectedText = vbCrLf

            ' The target report comes from cboWindow's selected item; Nothing in its Data means a
            ' new report window is created.
            Report = CType(cboWindow.SelectedItem, XData).Data
            If Report Is Nothing Then Report = VST.fMainForm.NewReport(False)
            With Report
                If VST.optReportRTF Then
                    ' In RTF mode the whole log is selected and indented on both sides by 567 *
                    ' LeftMargin / 10 (1134 for a margin of 20) before its RTF is appended at the
                    ' end of the report. Otherwise only the plain text is appended.
                    rtfLog.SelectionStart = 0
                    rtfLog.SelectionLength = Len(rtfLog.Rtf)
                    rtfLog.SelectionIndent = CShort(567 * .LeftMargin / 10)
                    rtfLog.SelectionRightIndent = CShort(567 * .LeftMargin / 10)
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedRtf = rtfLog.Rtf
                Else
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedText = rtfLog.Text
                End If
                ' Flags the report as modified.
                .ChangeMade = True
            End With
            If VST.optNotificationNewReport Then
                VST.PlaySound(VST.gsNotificationNewReport, 1, 3)
            End If
            DialogResult = DialogResult.OK
        Catch exp As Exception
            ' Any Err.Raise or library exception ends here: VST.SetMessage shows it and the report
            ' is left untouched, but charts already added to ChartList for earlier series stay
            ' there.
            VST.SetMessage(exp)
            DialogResult = DialogResult.Cancel
        Finally
            ' Pairs with the SuspendLayout above and is guarded because the failure may come
            ' before the book was fetched. The form then closes whether or not the run succeeded.
            If SuspendedBook IsNot Nothing Then SuspendedBook.vspBook.ResumeLayout()
            Me.Close()
        End Try

    End Sub

End Class
