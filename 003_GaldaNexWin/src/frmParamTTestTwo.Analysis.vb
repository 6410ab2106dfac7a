' Compares the means of two samples when the dialog's OK button is pressed. The handler first
' checks the chosen columns, factor and settings. It then runs one comparison per pass: either a
' pair of columns (every first-list column against every second-list column) or a data column
' split into two factor groups. Each pass copies the numbers into a scratch sheet, lets the
' spreadsheet formula engine compute the summaries, and derives a t statistic, p-value, critical t
' and confidence limits under pooled or separate variances. All text is built in an off-screen
' RichTextBox, which is appended to a chosen or new report only after the last pass. Optional box
' plot, bar and error bar charts are created per pass and added to ChartList, and the book's
' layout stays suspended until Finally.
#Region " Independent T-Test (2 Samples) "

Partial Public Class frmParamTTestTwo
    Inherits System.Windows.Forms.Form

#Region " Event Handling "

    ''' <summary>
    ''' Every failed check below selects the tab and group holding the offending control, shows a
    ''' resource message, starts ActivateTimer on that control and leaves without touching the book.
    ''' The order of the checks therefore decides which problem is reported when several exist.
    ''' </summary>
    Private Sub cmdOK_Click( _
      ByVal sender As System.Object, ByVal e As System.EventArgs) _
      Handles cmdOK.Click
#Region " Variable Declaration "

        Dim tmpVar1 As Variable, tmpVar3 As Variable, iVar As Variable
        Dim liVars As ArrayList, column As String, colvar As String
        ' Two-element arrays, index 0 for the first sample and 1 for the second. After the
        ' per-comparison formulas, mean holds AVERAGE, stdev holds VARP (the population variance),
        ' ss holds sampsize times that variance, and df1 holds STDEV, the sample standard
        ' deviation.
        Dim df1 As Double(), mean As Double(), ss As Double()
        Dim stdev As Double(), sampsize As Int32(), stat As Statistic
        Dim l As Int32
        Dim dfTotal As Double, T As Double, p As Double, t1 As Double, value As Double
        Dim i As Int32, testTails As Tails
        ' tValue carries the tail count 1 or 2 for the objProb calls, while testTails carries the
        ' same choice as a Tails value for the objDis calls.
        Dim tValue As Object, dummy As Double, iData As Int32, j As Int32, k As Int32, iPlot As Int32
        Dim NHposit As String, NHequal As String, level As Double, PassValue As Boolean, FpCount As Int32
        Dim hypothesis As AlternativeHypothesis, hypothesisText As String, s1 As String(), s2 As String, s3 As String()
        Dim myRTF As RichTextBox, pair As SERIE
        Dim CompStatistic As String, dummy1 As String, count As Int32
        Dim myObject As Object, rng As FarPoint.Win.Spread.Cell, cellRange As String
        Dim sv1 As FarPoint.Win.Spread.SheetView, svBook As FarPoint.Win.Spread.SheetView
        ' Number-format settings read from the digit combo boxes; they are passed as the last
        ' three arguments of every FormatNumber call in the output.
        Dim iOneList As TriState, iTwoList As TriState, iThreeList As TriState, mean0 As Double
        Dim frmPlot2 As frmChart, plotBoxPlot As ChartTools.BoxPlot, plotBar As ChartTools.Plot, plotErrorBar As ChartTools.ErrorBar
        Dim ex As Exception
        Dim book As frmBook

#End Region

        ' An expired license ends the handler silently, before any validation or message.
        If VST.CurrentLicense.Expired Then
            Exit Sub
        End If

#Region " Validate Controls and Data "

        ' Column mode needs both column lists filled, and factor mode needs both the data list and
        ' the factor list filled, so a half-filled pair is rejected here. Both modes may be filled
        ' at once; then the column pairs run first and the factor comparisons after them.
        If lstVariable1.Items.Count = 0 And lstVariable2.Items.Count > 0 Then
            tabOptions.SelectedTab = tbpData
            exbData.Groups("egpColumn").Selected = True
            lstVariable1.Focus()
            MsgBox(mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
            ActivateTimer(lstVariable1)
            Exit Sub
        ElseIf lstVariable2.Items.Count = 0 And lstVariable1.Items.Count > 0 Then
            tabOptions.SelectedTab = tbpData
            exbData.Groups("egpColumn").Selected = True
            lstVariable2.Focus()
            MsgBox(mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
            ActivateTimer(lstVariable2)
            Exit Sub
        ElseIf lstData.Items.Count = 0 And lstFactor.Items.Count > 0 Then
            tabOptions.SelectedTab = tbpData
            exbData.Groups("egpFactor").Selected = True
            lstData.Focus()
            MsgBox(mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
            ActivateTimer(lstData)
            Exit Sub
        ElseIf lstData.Items.Count > 0 And lstFactor.Items.Count = 0 Then
            tabOptions.SelectedTab = tbpData
            exbData.Groups("egpFactor").Selected = True
            lstFactor.Focus()
            MsgBox(mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
            ActivateTimer(lstFactor)
            Exit Sub
        ElseIf CVal(txtLevel.Text) < 0 Or CVal(txtLevel.Text) > 1 Then
            tabOptions.SelectedTab = tbpHypothesis
            MsgBox(mainres.GetString("value.nonvalid"), MsgBoxStyle.Information)
            txtLevel.Focus()
            txtLevel.SelectAll()
            ActivateTimer(txtLevel, Nothing)
            Exit Sub
        ElseIf CVal(txtMultiplier.Text) < 0 Or CVal(txtMultiplier.Text) > 999 Then
            tabOptions.SelectedIndex = tabOptions.TabPages.IndexOf(tbpPlot)
            MsgBox(mainres.GetString("value.nonvalid"), MsgBoxStyle.Information)
            txtMultiplier.Focus()
            ActivateTimer(txtMultiplier, Nothing)
            Exit Sub
        End If

        'variable.is.empty = Selected data contained at least one empty variable : 
        'you must choose another variable's name.
        For Each iVar In lstVariable1.Items
            ' Only the first empty variable found is reported; it is selected in its list so the
            ' user sees which entry to replace.
            If iVar.IsEmpty Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpColumn").Selected = True
                MsgBox(mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                lstVariable1.SelectedItem = iVar
                ActivateTimer(lstVariable1)
                Exit Sub
            End If
        Next

        For Each iVar In lstVariable2.Items
            If iVar.IsEmpty Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpColumn").Selected = True
                MsgBox(mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                lstVariable2.SelectedItem = iVar
                ActivateTimer(lstVariable2)
                Exit Sub
            End If
        Next

        ' Same empty-variable check for the data columns used in factor mode.
        For Each iVar In lstData.Items
            If iVar.IsEmpty Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpFactor").Selected = True
                MsgBox(mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                lstData.SelectedItem = iVar
                ActivateTimer(lstData)
                Exit Sub
            End If
        Next

        ' Factor checks run only when a factor is chosen. Only the first item of lstFactor is ever
        ' used as the grouping column, here and in the main loop.
        If lstFactor.Items.Count > 0 Then
            tmpVar1 = DirectCast(lstFactor.Items(0), Variable)
            If tmpVar1.IsEmpty Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpFactor").Selected = True
                MsgBox(mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                lstFactor.SelectedItem = tmpVar1
                ActivateTimer(lstFactor)
                Exit Sub
            End If
            ' Both group combo boxes must hold entries, because their selected items become the
            ' group labels and the values matched against the factor column.
            If cboSample1.Items.Count = 0 Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpFactor").Selected = True
                MsgBox(mainres.GetString("variable.sample1.empty"), MsgBoxStyle.Information)
                cboSample1.Focus()
                ActivateTimer(cboSample1, Nothing)
                Exit Sub
            ElseIf cboSample2.Items.Count = 0 Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpFactor").Selected = True
                MsgBox(mainres.GetString("variable.sample2.empty"), MsgBoxStyle.Information)
                cboSample2.Focus()
                ActivateTimer(cboSample2, Nothing)
                Exit Sub
                'sample1 = Sample2 : please choose another group for sample2.
            ElseIf cboSample1.SelectedIndex = cboSample2.SelectedIndex Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpFactor").Selected = True
                MsgBox(mainres.GetString("variable.sample2=sample1"), MsgBoxStyle.Information)
                cboSample2.Focus()
                ActivateTimer(cboSample2, Nothing)
                Exit Sub
            End If
        End If

#End Region

#Region " Independent T-Test (2 Samples) "

        ' Any exception inside, including the Err.Raise from the t-test formulas, falls to the
        ' Catch below, which reports it, sets DialogResult to Cancel and closes the form. Nothing
        ' reaches a report in that case, because the append happens after the loop.
        Try
            ' set cursor to WaitCursor
            Cursor.Current = Cursors.WaitCursor

            ' create a RichTextBox to build the log
            myRTF = New RichTextBox
            ' The status panel shows the trimmed, upper-cased dialog caption followed by "
            ' running...".
            fMainForm.stbMain.Panels("cbtStatusMsg").Text = Me.Text.Trim.ToUpper & " running..."

            ' The active MDI child must be a frmBook. If it is not, CType throws before book is
            ' assigned, and the Finally block then skips ResumeLayout.
            book = CType(fMainForm.ActiveMdiChild, frmBook)
            book.vspBook.SuspendLayout()
            ' get number of decimal digit
            iData = cboDigitsAfterDecimal.SelectedIndex - 1
            ' get leading digit
            iOneList = DirectCast(cboLeadingDigit.SelectedItem, FormatSetting).Constant
            ' flag the possibility of inserting a delimiter symbol
            iTwoList = DirectCast(cboGroupDigits.SelectedItem, FormatSetting).Constant
            ' flag the possibility of inserting a symbol for negative num
            iThreeList = DirectCast(cboNegativeNumbers.SelectedItem, FormatSetting).Constant

            ' Two probability helpers are used. objProb serves the pooled-variance branch and the
            ' error bar's t quantile; objDis serves the separate-variance branch. They take the
            ' tail choice in different forms (tValue versus testTails).
            Dim objProb As New EntisoftTools2_0.MathProbabilityClass
            Dim objDis As New MathProbability
            liVars = New ArrayList

            ' Hypothesised difference mu1 - mu2 under the null. It is subtracted in both t
            ' statistics and printed in the hypothesis lines.
            mean0 = CVal(txtMean.Text)

#Region " Build Log "

            ' text in first line is used as ReportIndex key : 
            '      MUST NOT BE MODIFIED ¤
            ' convert values in TabStop cboTabStop
            If cboTabStop.Items.Count > 0 Then
                ' The tab-stop settings come back as a file path that LoadFile reads. The log
                ' therefore starts from that formatted document, and all later text is inserted at
                ' the selection.
                myRTF.LoadFile(GaldaNex.Library.RichText.VST.TabStopConvert(cboTabStop))
            End If
            myRTF.SelectedText = "¤" & vbCrLf
            ' log GaldaNex Header
            If optLogVSTHeader Then myRTF.SelectedText = SetLogHeader() & vbCrLf

            ' The caption banner is inserted in bold. The font is then reset to regular, because
            ' SelectionFont applies to whatever text is inserted next.
            myRTF.SelectionFont = New Font(myRTF.SelectionFont, FontStyle.Bold)
            myRTF.SelectedText = ">>>>>>>>>>>>>>>>  " & Me.Text.ToUpper & "  <<<<<<<<<<<<<<<<"
            myRTF.SelectionFont = New Font(myRTF.SelectionFont, FontStyle.Regular)
            myRTF.SelectedText = vbCrLf & vbCrLf
            'Dialog input section
            myRTF.SelectionFont = New Font(myRTF.SelectionFont, FontStyle.Bold)
            ' Each heading label is written bold and its value regular by switching SelectionFont
            ' before each SelectedText insert; the title line is skipped when the title box is
            ' empty.
            If txtTitle.Text <> "" Then
                myRTF.SelectedText = mainres.GetString("dialog.title")
                myRTF.SelectionFont = New Font(myRTF.SelectionFont, FontStyle.Regular)
                myRTF.SelectedText = txtTitle.Text & vbCrLf
            End If
            myRTF.SelectionFont = New Font(myRTF.SelectionFont, FontStyle.Bold)
            myRTF.SelectedText = mainres.GetString("dialog.databook")
            myRTF.SelectionFont = New Font(myRTF.SelectionFont, FontStyle.Regular)
            myRTF.SelectedText = (CType(fMainForm.ActiveMdiChild, frmBook)).FileName & vbCrLf

            myRTF.SelectionFont = New Font(myRTF.SelectionFont, FontStyle.Bold)
            myRTF.SelectedText = mainres.GetString("dialog.activesheet")
            myRTF.SelectionFont = New Font(myRTF.SelectionFont, FontStyle.Regular)
            myRTF.SelectedText = CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.SheetName & vbCrLf

            myRTF.SelectionFont = New Font(myRTF.SelectionFont, FontStyle.Bold)
            myRTF.SelectedText = mainres.GetString("dialog.variable.selected") & vbCrLf
            myRTF.SelectionFont = New Font(myRTF.SelectionFont, FontStyle.Regular)
            ' In column mode, each first-list column is listed after one tab and each second-list
            ' column after two. In factor mode, the data columns get one tab, and the factor label
            ' with each chosen group gets two.
            column = ""
            If lstVariable1.Items.Count > 0 Then
                column = column & mainres.GetString("dialog.groups-by-column") & vbCrLf
                For Each iVar In lstVariable1.Items
                    column = column & vbTab & iVar.ColumnLabel & vbCrLf
                Next
                For Each iVar In lstVariable2.Items
                    column = column & vbTab & vbTab & iVar.ColumnLabel & vbCrLf
                Next
            ElseIf lstData.Items.Count > 0 Then
                column = column & mainres.GetString("dialog.groups-by-factor") & vbCrLf
                For Each iVar In lstData.Items
                    column = column & vbTab & iVar.ColumnLabel & vbCrLf
                Next
                tmpVar1 = DirectCast(lstFactor.Items(0), Variable)
                column = column & vbTab & vbTab & tmpVar1.ColumnLabel & ": " & cboSample1.SelectedItem.ToString & vbCrLf
                column = column & vbTab & vbTab & tmpVar1.ColumnLabel & ": " & cboSample2.SelectedItem.ToString & vbCrLf
            End If

            myRTF.SelectedText = column
            column = ""

#End Region

            ' FpCount is the number of column pairs, e.g. 2 and 3 columns give 6 pairs. count adds
            ' one comparison per factor-mode data column, e.g. 6 + 4 = 10 loop passes.
            FpCount = lstVariable1.Items.Count * lstVariable2.Items.Count
            count = (FpCount) + lstData.Items.Count
            ' Pairs are added with i outer and j inner, which is the order the main loop reads
            ' them back by index l.
            For i = 0 To lstVariable1.Items.Count - 1
                For j = 0 To lstVariable2.Items.Count - 1
                    pair.i = DirectCast(lstVariable1.Items(i), Variable)
                    pair.j = DirectCast(lstVariable2.Items(j), Variable)
                    liVars.Add(pair)
                Next j
            Next

            ' The checked radio button sets the alternative hypothesis and the tail count: 1 for
            ' left- or right-sided, 2 for two-sided. That count is used in every t lookup below.
            If rdbHypLeftSided.Checked Then
                hypothesis = AlternativeHypothesis.LeftSided
                tValue = 1
                testTails = Tails.OneTailed
            ElseIf rdbHypRightSided.Checked Then
                hypothesis = AlternativeHypothesis.RightSided
                tValue = 1
                testTails = Tails.OneTailed
            ElseIf rdbHypTwoSided.Checked Then
                hypothesis = AlternativeHypothesis.TwoSided
                tValue = 2
                testTails = Tails.TwoTailed
            End If
            level = CVal(txtLevel.Text)

            ' svBook is the active sheet of the book. Every comparison reads its cells by column
            ' index, up to its last non-empty data row.
            svBook = CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet

            For l = 0 To count - 1
                ' ReDim gives fresh zero-filled arrays on each pass. The sampsize counters
                ' therefore start at 0, and earlier comparisons' means, labels and counts cannot
                ' carry over.
                ReDim df1(1), mean(1), ss(1), stdev(1), sampsize(1), s1(1)
                ' A new scratch sheet per comparison holds sample 1 in column 0 and sample 2 in
                ' column 1. Formulas are evaluated in cell (0, 9) through rng, a column the data
                ' never reaches.
                sv1 = New FarPoint.Win.Spread.SheetView
                ' RowCount is the last data row plus one, so every source row has a row here
                ' whether or not its value is copied.
                sv1.RowCount = svBook.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                sv1.ColumnCount = 10
                sv1.ClearRange(-1, -1, -1, -1, False)
                rng = sv1.Cells(0, 9)

                ' Passes below FpCount take a column pair from liVars. Later passes take data
                ' column l - FpCount from lstData and split it by the factor, e.g. with 6 pairs,
                ' pass 7 uses the second data column.
                If l < FpCount Then
                    pair = CType(liVars(l), SERIE)

                    i = pair.i.ColumnIndex
                    j = pair.j.ColumnIndex

                    s1(0) = pair.i.ColumnLabel
                    s1(1) = pair.j.ColumnLabel

                    ' Column mode copies each numeric cell to the same row index in the scratch
                    ' sheet. Non-numeric or blank source rows stay blank, so the two samples may
                    ' differ in length; sampsize counts only copied cells.
                    For k = 0 To svBook.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                        myObject = svBook.GetValue(k, i)
                        If IsNumeric(myObject) Then
                            value = CDbl(myObject)
                            sv1.SetText(k, 0, CStr(value))
                            sampsize(0) += 1
                        End If

                        myObject = svBook.GetValue(k, j)
                        If IsNumeric(myObject) Then
                            value = CDbl(myObject)
                            sv1.SetText(k, 1, CStr(value))
                            sampsize(1) = sampsize(1) + 1
                        End If

                    Next
                    ' Column mode has no grouping variable, so the serie label, the response axis
                    ' title and the group axis title are fixed strings.
                    ReDim s3(0)
                    s3(0) = "Response"
                    colvar = "Response"
                    s2 = "Group"

                Else
                    ' colvar and s3 come from the data column's labels and feed the chart titles
                    ' and the bar chart's serie labels.
                    tmpVar3 = DirectCast(lstData.Items(l - FpCount), Variable)
                    colvar = tmpVar3.ColumnLabel
                    s3 = tmpVar3.ColumnLabels
                    tmpVar3 = Nothing

                    i = CType(lstData.Items(l - FpCount), Variable).ColumnIndex
                    j = CType(lstFactor.Items(0), Variable).ColumnIndex

                    s1(0) = cboSample1.SelectedItem.ToString
                    s1(1) = cboSample2.SelectedItem.ToString
                    ' The factor names the box plot's groups: "Box plot of y by g".
                    s2 = CType(lstFactor.Items(0), Variable).ColumnLabel

                    ' Factor mode packs values. A numeric response whose factor text equals the
                    ' first or second chosen group is written at the next free row of column 0 or
                    ' 1, with sampsize as the row cursor. Rows with other group values or
                    ' non-numeric responses are dropped; e.g. factor values A, B, C, A with groups
                    ' A and B put rows 0 and 3 into column 0, rows 0 and 1.
                    For k = 0 To svBook.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                        myObject = svBook.GetValue(k, i)
                        If IsNumeric(myObject) Then
                            value = CDbl(myObject)
                            dummy1 = Convert.ToString(svBook.GetValue(k, j))
                            ' Matching is an exact string comparison between the factor cell's
                            ' text and the combo item's text.
                            If dummy1 = s1(0) Then
                                sv1.SetText(sampsize(0), 0, CStr(value))
                                sampsize(0) += 1
                            ElseIf dummy1 = s1(1) Then
                                sv1.SetText(sampsize(1), 1, CStr(value))
                                sampsize(1) = sampsize(1) + 1
                            End If
                        End If
                    Next
                End If
                ' Null-hypothesis text, e.g. "mu `A´ - mu `B´ = 0" when mean0 is 0. It is reused
                ' later in the line that contrasts it with the alternative.
                NHequal = "mu `" & s1(0) & "´ - mu `" & s1(1) & "´ = " & mean0.ToString

                ' build statistic of response
                myRTF.SelectedText = vbCrLf & vbCrLf & Me.Text.Trim & mainres.GetString("out.for")
                myRTF.SelectedText = s1(0) & " vs " & s1(1) & " "

                myRTF.SelectedText = (New String("-"c, 80)) & vbCrLf
                myRTF.SelectedText = mainres.GetString("test.hypothesis.null") & NHequal
                ' With level 0.05, FormatPercent(0.95, 0) gives "95%", which prefixes the
                ' confidence-limit labels.
                CompStatistic = FormatPercent(1 - level, 0) & mainres.GetString("test.ci")

                ' An empty sample leaves the handler at once. Text from earlier comparisons is
                ' never appended, because the report step follows the loop, and charts already
                ' added by earlier passes are not removed here. Finally still resumes the book
                ' layout.
                If sampsize(0) = 0 Then
                    MsgBox(mainres.GetString("error.group.empty") & s1(0), MsgBoxStyle.Critical)
                    Exit Sub
                End If
                If sampsize(1) = 0 Then
                    MsgBox(mainres.GetString("error.group.empty") & s1(1), MsgBoxStyle.Critical)
                    Exit Sub
                End If
                ' Optional descriptive table: one row per checked statistic, with one
                ' tab-separated value per sample. It is built in dummy1 and inserted in one go.
                If lstStatistic.CheckedItems.Count > 0 Then
                    dummy1 = ""
                    myRTF.SelectedText = vbCrLf
                    myRTF.SelectedText = vbCrLf
                    myRTF.SelectionFont = New Font(myRTF.SelectionFont, FontStyle.Bold)
                    myRTF.SelectedText = mainres.GetString("test.stat") & vbCrLf
                    myRTF.SelectionFont = New Font(myRTF.SelectionFont, FontStyle.Regular)
                    myRTF.SelectedText = vbTab & s1(0) & vbTab & s1(1) & vbCrLf
                    For Each stat In lstStatistic.CheckedItems
                        dummy1 = dummy1 & stat.Text & vbTab
                        For iIndex As Int32 = 0 To 1
                            ' The range spans the whole column of the scratch sheet, e.g. column 0
                            ' with 50 rows gives "A1:A50", so blank rows are part of it.
                            cellRange = sv1.GetColumnAutoText(iIndex) & "1:" & sv1.GetColumnAutoText(iIndex) & sv1.RowCount.ToString

                            Try
                                Select Case stat.Name
                                    ' Each case writes a formula into rng, and the value is read
                                    ' after the Select. Cases that combine several formulas
                                    ' compute t1 in code, clear the formula and store t1 as a
                                    ' plain value, so the same read works for them.
                                    Case CommonStatistic.CSS 'Corrected sum of squares 
                                        rng.Formula = "DEVSQ(" & cellRange & ")"
                                    Case CommonStatistic.CV 'Coefficient of variation
                                        ' CV is STDEV divided by AVERAGE, times 100; e.g. sd 2 and
                                        ' mean 4 give 50.
                                        rng.Formula = "STDEV(" & cellRange & ")"
                                        t1 = Val(rng.Value)
                                        rng.Formula = "AVERAGE(" & cellRange & ")"
                                        t1 = t1 / Val(rng.Value) * 100
                                        rng.Formula = ""
                                        rng.Value = t1
                                    Case CommonStatistic.GMEAN  'Geometric mean
                                        rng.Formula = "GEOMEAN(" & cellRange & ")"
                                    Case CommonStatistic.HMEAN  'Harmonic mean
                                        rng.Formula = "HARMEAN(" & cellRange & ")"
                                    Case CommonStatistic.KURT 'Kurtosis
                                        rng.Formula = "KURT(" & cellRange & ")"
                                    Case CommonStatistic.MAX  'Maximum
                                        rng.Formula = "MAX(" & cellRange & ")"
                                    Case CommonStatistic.MEAN  'Mean
                                        rng.Formula = "AVERAGE(" & cellRange & ")"
                                    Case CommonStatistic.MEDIAN  'Median
                                        rng.Formula = "MEDIAN(" & cellRange & ")"
                                    Case CommonStatistic.MIN  'Minimum
                                        rng.Formula = "MIN(" & cellRange & ")"
                                    Case CommonStatistic.MODE  'Mode
                                        rng.Formula = "MODE(" & cellRange & ")"
                                    Case CommonStatistic.N  'Number of observations
                                        ' N counts the non-blank cells as RowCount minus
                                        ' COUNTBLANK, e.g. 50 rows with 12 blanks give 38.
                                        rng.Formula = "COUNTBLANK(" & cellRange & ")"
                                        t1 = sv1.RowCount - CInt(Val(rng.Value))
                                        rng.Formula = ""
                                        rng.Value = t1
                                    Case CommonStatistic.NMISS  'Number of missing values
                                        rng.Formula = "COUNTBLANK(" & cellRange & ")"
                                    Case CommonStatistic.NOBS  'Total number of observations
                                        rng.Formula = ""
                                        ' NOBS reports the scratch sheet's row count, blanks
                                        ' included.
                                        rng.Value = Val(sv1.RowCount)
                                    Case CommonStatistic.P1  '1st percentile
                                        rng.Formula = "PERCENTILE(" & cellRange & ",0.01)"
                                    Case CommonStatistic.P10  '10th percentile
                                        rng.Formula = "PERCENTILE(" & cellRange & ",0.1)"
                                    Case CommonStatistic.P5  '5th percentile
                                        rng.Formula = "PERCENTILE(" & cellRange & ",0.05)"
                                    Case CommonStatistic.P90  '90th percentile
                                        rng.Formula = "PERCENTILE(" & cellRange & ",0.90)"
                                    Case CommonStatistic.P95  '95th percentile
                                        rng.Formula = "PERCENTILE(" & cellRange & ",0.95)"
                                    Case CommonStatistic.P99  '99th percentile
                                        rng.Formula = "PERCENTILE(" & cellRange & ",0.99)"
                                    Case CommonStatistic.Q1  'Lower quartile of the variable
                                        rng.Formula = "QUARTILE(" & cellRange & ",1)"
                                    Case CommonStatistic.Q3  'Upper quartile of the variable
                                        rng.Formula = "QUARTILE(" & cellRange & ",3)"
                                    Case CommonStatistic.RANGE  'Range of the variable
                                        ' RANGE is MAX minus MIN, e.g. 9 and 2 give 7.
                                        rng.Formula = "MAX(" & cellRange & ")"
                                        t1 = Val(rng.Value)
                                        rng.Formula = "MIN(" & cellRange & ")"
                                        t1 = t1 - Val(rng.Value)
                                        rng.Formula = ""
                                        rng.Value = t1
                                    Case CommonStatistic.SKEW  'Skewness
                                        rng.Formula = "SKEW(" & cellRange & ")"
                                    Case CommonStatistic.STDDEV  'Standard deviation
                                        rng.Formula = "STDEV(" & cellRange & ")"
                                    Case CommonStatistic.STDDEVP  'Sample standard deviation
                                        rng.Formula = "STDEVP(" & cellRange & ")"
                                    Case CommonStatistic.STDERR  'Standard error
                                        ' The count n is recovered as SUM divided by AVERAGE
                                        ' before STDEV is divided by its square root. E.g. 2, 4, 6
                                        ' give n = 12 / 4 = 3 and 2 / sqrt(3) ≈ 1.155.
                                        rng.Formula = "SUM(" & cellRange & ")"
                                        t1 = Val(rng.Value)
                                        rng.Formula = "AVERAGE(" & cellRange & ")"
                                        t1 = t1 / Val(rng.Value)
                                        rng.Formula = "STDEV(" & cellRange & ")"
                                        t1 = Val(rng.Value) / Math.Sqrt(t1)
                                        rng.Formula = ""
                                        rng.Value = t1
                                    Case CommonStatistic.SUM  'Total of the variable
                                        rng.Formula = "SUM(" & cellRange & ")"
                                    Case CommonStatistic.USS  'Uncorrected sum of squares
                                        rng.Formula = "SUMSQ(" & cellRange & ")"
                                    Case CommonStatistic.VAR  ' Variance
                                        rng.Formula = "VAR(" & cellRange & ")"
                                    Case CommonStatistic.VARP  'Sample variance
                                        rng.Formula = "VARP(" & cellRange & ")"
                                End Select

                                ' Statistics flagged IsInteger print without decimals; the rest
                                ' use the dialog's number format.
                                If stat.IsInteger Then
                                    dummy1 = dummy1 & FormatNumber(Val(rng.Value), 0) & vbTab
                                Else
                                    dummy1 = dummy1 & FormatNumber(Val(rng.Value), iData, iOneList, iThreeList, iTwoList) & vbTab
                                End If

                            Catch ex
                                ' A calc-engine error value prints its own text in that cell's
                                ' place, and any other exception prints **ERROR**. The table then
                                ' continues with the next value.
                                If TypeOf rng.Value Is FarPoint.CalcEngine.CalcError Then
                                    dummy1 = dummy1 & rng.Value.ToString & vbTab
                                Else
                                    dummy1 = dummy1 & "**ERROR**" & vbTab
                                End If
                            End Try
                        Next
                        dummy1 = dummy1 & vbCrLf
                    Next
                    ' The whole table, header row included, is inserted at once after all checked
                    ' statistics are done.
                    myRTF.SelectedText = dummy1
                    dummy1 = ""
                End If
                dummy1 = ""

                ' build statistic of response
                myRTF.SelectedText = vbCrLf & vbCrLf
                myRTF.SelectionFont = New Font(myRTF.SelectionFont, FontStyle.Bold)
                myRTF.SelectedText = Me.Text & vbCrLf
                ' These formulas feed the t-test for both samples. Any failure is re-raised with
                ' Err.Raise and ends the whole run through the outer Catch.
                For i = 0 To 1
                    Try
                        cellRange = sv1.GetColumnAutoText(i) & "1:" & sv1.GetColumnAutoText(i) & sv1.RowCount.ToString

                        rng.Formula = "AVERAGE(" & cellRange & ")"
                        mean(i) = Val(rng.Value)

                        ' The population variance is stored so that multiplying by n below yields
                        ' the sum of squared deviations.
                        rng.Formula = "VARP(" & cellRange & ")"
                        stdev(i) = Val(rng.Value)

                        ' n times the population variance is the sum of squared deviations, e.g.
                        ' 1, 2, 3 give VARP 2/3 and ss 2.
                        ss(i) = sampsize(i) * stdev(i)

                        rng.Formula = "STDEV(" & cellRange & ")"
                        df1(i) = Val(rng.Value)
                    Catch ex
                        Err.Raise(vbObjectError + 1, , ex.Message)
                    End Try

                Next

                ' Checked gives the pooled-variance test with n1 + n2 - 2 degrees of freedom.
                ' Unchecked gives separate variances, with the fractional degrees of freedom
                ' computed below.
                If chkEqualVariance.Checked Then
                    myRTF.SelectionFont = New Font(myRTF.SelectionFont, FontStyle.Bold)
                    myRTF.SelectedText = vbTab & localres.GetString("out.var.equal") & vbCrLf
                    myRTF.SelectionFont = New Font(myRTF.SelectionFont, FontStyle.Regular)

                    column = column & localres.GetString("expected.value") & vbTab & FormatNumber(mean0, iData, iOneList, iThreeList, iTwoList) & vbCrLf

                    t1 = mean(0) - mean(1)
                    ' statistic difference
                    column = column & mainres.GetString("test.difference.mean") & vbTab & FormatNumber(mean(0) - mean(1), iData, iOneList, iThreeList, iTwoList) & vbCrLf

                    'Standard error of the difference
                    column = column & mainres.GetString("test.stddev") & vbTab

                    '      Sqrt((((n1-1)s1^2+(n2-1)s2^2)/(n1+n2-2))(1/n1+1/n2))
                    t1 = (ss(0) + ss(1)) / (sampsize(0) - 1 + sampsize(1) - 1)
                    ' t1 here holds the pooled variance (ss1 + ss2) / (n1 + n2 - 2). The square
                    ' root of that times (1/n1 + 1/n2) is the standard error; e.g. samples 1, 2, 3
                    ' and 4, 5, 6 give (2 + 2) / 4 = 1 and sqrt(2/3) ≈ 0.8165.
                    t1 = Math.Sqrt(t1 * (1 / sampsize(0) + 1 / sampsize(1)))
                    column = column & FormatNumber(t1, iData, iOneList, iThreeList, iTwoList) & vbCrLf

                    column = column & mainres.GetString("test.df") & vbTab
                    ' E.g. 3 + 3 - 2 = 4.
                    dfTotal = sampsize(0) + sampsize(1) - 2
                    column = column & dfTotal.ToString & vbCrLf

                    ' statistic student
                    '      (Mean1-Mean2- Mean0)/spsqrt(1/n1+1/n2)
                    t1 = (mean(0) - mean(1) - mean0) / Math.Sqrt(1 / sampsize(0) + 1 / sampsize(1)) / Math.Sqrt((sampsize(0) * stdev(0) + sampsize(1) * stdev(1)) / (dfTotal))
                    ' t1 now holds the pooled t statistic, the same pooled quantity written as two
                    ' square-root divisions. With the example above and mean0 = 0, it is (2 - 5) /
                    ' 0.8165 ≈ -3.674.
                    column = column & mainres.GetString("test.stat.t") & vbTab & FormatNumber(t1, iData, iOneList, iThreeList, iTwoList) & vbCrLf
                    ' The tail count in tValue selects a one- or two-tailed probability from
                    ' objProb.tCDF.
                    p = CDbl(objProb.tCDF(t1, dfTotal, tValue))

                    ' compute p-value for one tail hypothesis
                    If (hypothesis = AlternativeHypothesis.RightSided And t1 < 0) Or _
                       (hypothesis = AlternativeHypothesis.LeftSided And t1 > 0) Then
                        ' For a one-sided alternative whose direction disagrees with the sign of
                        ' t, the complement is taken, e.g. right-sided with t = -3.674 turns p
                        ' into 1 - p.
                        p = 1 - p
                    End If

                    ' test for convergence between p-value and alpha risk
                    Select Case hypothesis
                        Case AlternativeHypothesis.TwoSided
                            ' p is the two-tailed area, so like a one-sided test PassValue
                            ' only needs p > level.
                            PassValue = p > level
                        Case Else
                            PassValue = p > level
                    End Select

                    column = column & mainres.GetString("test.p-value") & vbTab & FormatNumber(p, iData, iOneList, iThreeList, iTwoList) & vbCrLf
                    ' Alpha is printed as a whole percent, e.g. 0.05 as 5%.
                    column = column & mainres.GetString("test.alpha") & vbTab & FormatPercent(level, 0) & vbCrLf

                    ' find critical value for t from tables
                    t1 = CDbl(objProb.tInverse(level, (sampsize(0) - 1) + (sampsize(1) - 1), tValue))
                    ' t1 here holds the critical t from objProb.tInverse at the level with n1 + n2
                    ' - 2 degrees of freedom and the same tail count.
                    column = column & mainres.GetString("test.critical.t") & vbTab & FormatNumber(t1, iData, iOneList, iThreeList, iTwoList) & vbCrLf

                    ' build lower and upper limits of confidence interval
                    ' compute critical t of student from level of risk
                    t1 = (ss(0) + ss(1)) / (sampsize(0) - 1 + sampsize(1) - 1)
                    ' t1 is set back to the pooled variance, so the limits below are the
                    ' difference of means plus or minus T times the pooled standard error. A
                    ' one-sided alternative reports one limit and prints NA for the other.
                    T = CDbl(objProb.tInverse(level, dfTotal, tValue))

                    Select Case hypothesis
                        Case AlternativeHypothesis.TwoSided
                            value = (mean(0) - mean(1) - (T * (Math.Sqrt(t1 * (1 / sampsize(0) + 1 / sampsize(1))))))
                            column = column & mainres.GetString("test.lower") & CompStatistic & vbTab & FormatNumber(value, iData, iOneList, iThreeList, iTwoList) & vbCrLf
                            value = (mean(0) - mean(1) + (T * (Math.Sqrt(t1 * (1 / sampsize(0) + 1 / sampsize(1))))))
                            column = column & mainres.GetString("test.upper") & CompStatistic & vbTab & FormatNumber(value, iData, iOneList, iThreeList, iTwoList) & vbCrLf
                        Case AlternativeHypothesis.RightSided
                            value = (mean(0) - mean(1) - (T * (Math.Sqrt(t1 * (1 / sampsize(0) + 1 / sampsize(1))))))
                            column = column & mainres.GetString("test.lower") & CompStatistic & vbTab & FormatNumber(value, iData, iOneList, iThreeList, iTwoList) & vbCrLf
                            column = column & mainres.GetString("test.upper") & CompStatistic & vbTab & "NA" & vbCrLf
                        Case AlternativeHypothesis.LeftSided
                            column = column & mainres.GetString("test.lower") & CompStatistic & vbTab & "NA" & vbCrLf
                            value = (mean(0) - mean(1) + (T * (Math.Sqrt(t1 * (1 / sampsize(0) + 1 / sampsize(1))))))
                            column = column & mainres.GetString("test.upper") & CompStatistic & vbTab & FormatNumber(value, iData, iOneList, iThreeList, iTwoList) & vbCrLf
                    End Select
                Else
                    myRTF.SelectionFont = New Font(myRTF.SelectionFont, FontStyle.Bold)
                    myRTF.SelectedText = vbTab & localres.GetString("out.var.inequal") & vbCrLf
                    myRTF.SelectionFont = New Font(myRTF.SelectionFont, FontStyle.Regular)

                    column = column & mainres.GetString("test.mean.expected") & vbTab & FormatNumber(mean0, iData, iOneList, iThreeList, iTwoList) & vbCrLf

                    t1 = mean(0) - mean(1)
                    ' statistic difference
                    column = column & mainres.GetString("test.difference.mean") & vbTab & FormatNumber(mean(0) - mean(1), iData, iOneList, iThreeList, iTwoList) & vbCrLf

                    'Standard error of the difference
                    column = column & mainres.GetString("test.stddev") & vbTab
                    ' Separate variances: the standard error is sqrt(s1²/n1 + s2²/n2), using the
                    ' sample standard deviations in df1. E.g. sd 2 with n 4 in both samples gives
                    ' sqrt(1 + 1) ≈ 1.414.
                    t1 = Math.Sqrt(Math.Pow(df1(0), 2) / sampsize(0) + Math.Pow(df1(1), 2) / sampsize(1))
                    column = column & FormatNumber(t1, iData, iOneList, iThreeList, iTwoList) & vbCrLf

                    column = column & mainres.GetString("test.df") & vbTab
                    ' dummy first holds the share c of the first sample in that variance sum, then
                    ' the degrees of freedom 1 / (c²/(n1-1) + (1-c)²/(n2-1)). With the example, c
                    ' = 0.5 and df = 1 / (0.25/3 + 0.25/3) = 6; in general it is fractional.
                    dummy = (Math.Pow(df1(0), 2) / sampsize(0)) / (Math.Pow(df1(0), 2) / sampsize(0) + Math.Pow(df1(1), 2) / sampsize(1))
                    dummy = 1 / ((Math.Pow(dummy, 2) / (sampsize(0) - 1)) + (Math.Pow((1 - dummy), 2) / (sampsize(1) - 1)))
                    column = column & FormatNumber(dummy, iData, iOneList, iThreeList, iTwoList) & vbCrLf

                    ' statistic student
                    t1 = (mean(0) - mean(1) - mean0) / Math.Sqrt(Math.Pow(df1(0), 2) / sampsize(0) + Math.Pow(df1(1), 2) / sampsize(1))
                    column = column & mainres.GetString("test.stat.t") & vbTab & FormatNumber(t1, iData, iOneList, iThreeList, iTwoList) & vbCrLf
                    ' This branch uses objDis with the fractional degrees of freedom and the Tails
                    ' value.
                    p = objDis.tCDF(t1, dummy, testTails)

                    ' compute p-value for one tail hypothesis
                    If (hypothesis = AlternativeHypothesis.RightSided And t1 < 0) Or _
                       (hypothesis = AlternativeHypothesis.LeftSided And t1 > 0) Then
                        p = 1 - p
                    End If

                    ' test for convergence between p-value and alpha risk
                    Select Case hypothesis
                        Case AlternativeHypothesis.TwoSided
                            PassValue = p > level
                        Case Else
                            PassValue = p > level
                    End Select

                    column = column & mainres.GetString("test.p-value") & vbTab & FormatNumber(p, iData, iOneList, iThreeList, iTwoList) & vbCrLf
                    column = column & mainres.GetString("test.alpha") & vbTab & FormatPercent(level, 0) & vbCrLf

                    ' find critical value for t from tables
                    t1 = (Math.Pow(df1(0), 2) / sampsize(0)) + (Math.Pow(df1(1), 2) / sampsize(1))
                    ' t1 holds s1²/n1 + s2²/n2 again, whose square root is the standard error in
                    ' the limits below. T is the critical t for the same fractional degrees of
                    ' freedom.
                    T = objDis.tInverse(level, dummy, testTails)

                    Select Case hypothesis
                        Case AlternativeHypothesis.TwoSided
                            ' Two-sided limits are the difference of means minus and plus T times
                            ' that standard error, e.g. -3 ± T × 1.414.
                            value = mean(0) - mean(1) - (T * Math.Sqrt(t1))
                            column = column & mainres.GetString("test.lower") & CompStatistic & vbTab & FormatNumber(value, iData, iOneList, iThreeList, iTwoList) & vbCrLf
                            value = (mean(0) - mean(1) + (T * Math.Sqrt(t1)))
                            column = column & mainres.GetString("test.upper") & CompStatistic & vbTab & FormatNumber(value, iData, iOneList, iThreeList, iTwoList) & vbCrLf
                        Case AlternativeHypothesis.RightSided
                            ' build lower and upper limits of confidence interval
                            value = mean(0) - mean(1) - (T * Math.Sqrt(t1))
                            column = column & mainres.GetString("test.lower") & CompStatistic & vbTab & FormatNumber(value, iData, iOneList, iThreeList, iTwoList) & vbCrLf
                            column = column & mainres.GetString("test.upper") & CompStatistic & vbTab & "NA" & vbCrLf
                        Case AlternativeHypothesis.LeftSided
                            column = column & mainres.GetString("test.lower") & CompStatistic & vbTab & "NA" & vbCrLf
                            value = mean(0) - mean(1) + (T * Math.Sqrt(t1))
                            column = column & mainres.GetString("test.upper") & CompStatistic & vbTab & FormatNumber(value, iData, iOneList, iThreeList, iTwoList) & vbCrLf
                    End Select

                End If

                ' alternative hypothesis and conclusion
                column = column & mainres.GetString("test.hypothesis.alternative") & vbTab
                ' Alternative-hypothesis text, e.g. "mu `A´ - mu `B´ <> 0" for two-sided.
                ' hypothesisText picks the matching wording for the comment lines below.
                NHposit = "mu `" & s1(0) & "´ - mu `" & s1(1) & "´ "
                Select Case hypothesis
                    Case AlternativeHypothesis.TwoSided
                        ' not equal to
                        NHposit &= "<> "
                        hypothesisText = mainres.GetString("test.mean.different")
                    Case AlternativeHypothesis.RightSided
                        NHposit &= "> "
                        hypothesisText = mainres.GetString("test.mean.greater")
                    Case AlternativeHypothesis.LeftSided
                        NHposit &= "< "
                        hypothesisText = mainres.GetString("test.mean.less")
                End Select
                NHposit &= mean0.ToString
                column &= NHposit
                column &= vbCrLf
                ' PassValue chooses between the two conclusion resources. Only the second path
                ' adds the explanatory comment lines.
                If PassValue Then
                    column = column & mainres.GetString("test.conclusion.reject") & vbCrLf
                Else
                    column = column & mainres.GetString("test.conclusion.accept") & vbCrLf
                    ' The \h, \0, \1 and \n placeholders in the comment template are replaced by
                    ' the hypothesis wording, the two group labels and a space.
                    hypothesisText = mainres.GetString("test.comment.1").Replace("\h", hypothesisText).Replace("\0", s1(0)).Replace("\1", s1(1)).Replace("\n", " ")

                    column = column & vbTab & hypothesisText & FormatPercent(level, 0) & mainres.GetString("test.level") & vbCrLf
                    column = column & vbTab & mainres.GetString("test.comment.another") & NHequal & "  vs  " & NHposit & mainres.GetString("test.comment.another.2") & Val(level).ToString & vbCrLf
                End If
                ' set column of rtfReport
                myRTF.SelectedText = column
                column = ""

                ' build required plot
                If chkBoxplot.Checked Then
                    ' ChartValues is the shared chart data array. For the box plot it holds six
                    ' series of two points: 0 lower whisker, 1 upper whisker, 2 median, 3 first
                    ' quartile, 4 third quartile, 5 mean.
                    frmPlot2 = fMainForm.NewChart("", False)
                    ReDim ChartValues(5)
                    For k = 0 To 5
                        ChartValues(k) = CType(Array.CreateInstance(GetType(System.Double), 2), Double())
                    Next
                    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    ' build boxplot in chart window
                    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    For j = 0 To 1
                        cellRange = sv1.GetColumnAutoText(j) & "1:" & sv1.GetColumnAutoText(j) & sv1.RowCount.ToString

                        rng.Formula = "QUARTILE(" & cellRange & ",1)"
                        ChartValues(3)(j) = CDbl(rng.Value)
                        rng.Formula = "QUARTILE(" & cellRange & ",3)"
                        ChartValues(4)(j) = CDbl(rng.Value)
                        rng.Formula = "MEDIAN(" & cellRange & ")"
                        ChartValues(2)(j) = CDbl(rng.Value)
                        rng.Formula = "AVERAGE(" & cellRange & ")"
                        ChartValues(5)(j) = CDbl(rng.Value)
                        rng.Formula = "MAX(" & cellRange & ")"
                        ' The upper whisker is MAX capped at Q3 + 1.5 × IQR. E.g. Q1 = 2, Q3 = 6
                        ' and MAX = 15 give min(15, 6 + 6) = 12.
                        ChartValues(1)(j) = Math.Min(CDbl(rng.Value), ChartValues(4)(j) + 1.5 * (ChartValues(4)(j) - ChartValues(3)(j)))
                        rng.Formula = "MIN(" & cellRange & ")"

                        ' The lower whisker is MIN raised to at least Q1 - 1.5 × IQR. E.g. Q1 = 2,
                        ' Q3 = 6 and MIN = -10 give max(-10, -4) = -4.
                        ChartValues(0)(j) = Math.Max(CDbl(rng.Value), ChartValues(3)(j) - 1.5 * (ChartValues(4)(j) - ChartValues(3)(j)))
                    Next

                    ' With chkIrrelevant checked, groups whose sampsize is above zero are shifted
                    ' to the front of s1 and of every series, and iPlot becomes the number kept.
                    ' Otherwise both points are drawn.
                    iPlot = 2
                    If chkIrrelevant.Checked Then
                        j = 0
                        For i = 0 To 1
                            If sampsize(i) > 0 Then
                                s1(j) = s1(i)
                                For k = 0 To 5
                                    ChartValues(k)(j) = ChartValues(k)(i)
                                Next
                                j += 1
                            End If
                        Next
                        iPlot = j
                    End If
                    ' s1 is passed as point labels after any shifting, so each label stays with
                    ' its moved series values.
                    plotBoxPlot = New ChartTools.BoxPlot
                    With plotBoxPlot
                        .PointLabels = s1
                        .XAxisTitle = s2
                        .YAxisTitle = colvar
                        .ChartTitle = mainres.GetString("chart.title.boxplot") & colvar & localres.GetString("chart.by") & s2
                        .PointCount = iPlot
                        .SerieCount = 6
                        ' An orientation data value of 0 draws the chart inverted; the error bar
                        ' chart uses the same rule.
                        .Inverted = CInt(DirectCast(cboOrientation.SelectedItem, XData).Data) = 0
                    End With

                    With frmPlot2
                        ChartTools.InitializeBoxPlot(.chtChart, plotBoxPlot)
                        ChartTools.LoadBoxPlot(.chtChart, ChartValues, plotBoxPlot)
                        .SetChange(True)
                    End With

                    ' add chart to ChartList
                    ChartList.Items.Add(frmPlot2)

                End If

                '' Create Bar chart
                If chkBarChart.Checked Then
                    ' The bar chart plots the sample sizes: one series, one bar per group.
                    frmPlot2 = fMainForm.NewChart("", False)
                    plotBar = New ChartTools.Plot
                    iPlot = 2
                    If chkIrrelevant.Checked Then
                        j = 0
                        For i = 0 To iPlot - 1
                            If sampsize(i) > 0 Then
                                s1(j) = s1(i)
                                ' This shifting rewrites s1 and sampsize in place, and the error
                                ' bar chart below reads both after it.
                                sampsize(j) = sampsize(i)
                                j = j + 1
                            End If
                        Next
                        iPlot = j
                    End If
                    With plotBar
                        .PointLabels = s1
                        .SerieLabels = s3
                        .XAxisTitle = colvar
                        .YAxisTitle = mainres.GetString("chart.count")
                        .PointCount = iPlot
                        .SerieCount = 1
                    End With

                    With frmPlot2
                        ChartTools.InitializeBarChart(.chtChart, plotBar, C1.Win.C1Chart.Chart2DTypeEnum.Bar)
                        ReDim ChartValues(plotBar.SerieCount - 1)
                        ' ChartValues is resized to one series of PointCount doubles, replacing
                        ' the box plot's data.
                        ChartValues(0) = CType(Array.CreateInstance(GetType(System.Double), plotBar.PointCount), Double())
                        For j = 0 To plotBar.PointCount - 1
                            ChartValues(0)(j) = sampsize(j)
                        Next

                        ChartTools.LoadBarChart(.chtChart, ChartValues, plotBar)

                        .SetChange(True)
                    End With

                    ' add chart to ChartList
                    ChartList.Items.Add(frmPlot2)

                End If

                ' build error bar chart 
                If chkErrorBar.Checked Then
                    frmPlot2 = fMainForm.NewChart("", False)
                    ReDim ChartValues(2)
                    For k = 0 To 2
                        ChartValues(k) = CType(Array.CreateInstance(GetType(System.Double), 2), Double())
                    Next
                    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    ' build error bar in chart window
                    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
                    For j = 0 To 1
                        ChartValues(1)(j) = mean(j)
                        ' The mean-option data sets each bar's half-width around the mean. Option
                        ' 0 uses t at the level with n - 1 degrees of freedom times sd / sqrt(n);
                        ' option 1 uses the multiplier times sd / sqrt(n); option 2 uses the
                        ' multiplier times sd, e.g. sd 2 and multiplier 1.5 give mean ± 3.
                        Select Case CInt(DirectCast(cboMeanOption.SelectedItem, XData).Data)
                            Case 0
                                t1 = CDbl(objProb.tInverse(level, sampsize(j) - 1, tValue)) * df1(j) / Math.Sqrt(sampsize(j))
                                ChartValues(0)(j) = mean(j) - t1
                                ChartValues(2)(j) = mean(j) + t1
                            Case 2
                                t1 = df1(j) * CVal(txtMultiplier.Text)
                                ChartValues(0)(j) = mean(j) - t1
                                ChartValues(2)(j) = mean(j) + t1
                            Case 1
                                t1 = df1(j) / Math.Sqrt(sampsize(j)) * CVal(txtMultiplier.Text)
                                ChartValues(0)(j) = mean(j) - t1
                                ChartValues(2)(j) = mean(j) + t1
                        End Select
                    Next

                    iPlot = 2
                    If chkIrrelevant.Checked Then
                        j = 0
                        For i = 0 To iPlot - 1
                            If sampsize(i) > 0 Then
                                s1(j) = s1(i)
                                For k = 0 To 2
                                    ChartValues(k)(j) = ChartValues(k)(i)
                                Next
                                j = j + 1
                            End If
                        Next
                        iPlot = j
                    End If
                    ' The same mean-option number is cast to ChartTools.AutoError to tell the
                    ' chart which kind of error bar it draws.
                    plotErrorBar = New ChartTools.ErrorBar(CType(CInt(DirectCast(cboMeanOption.SelectedItem, XData).Data), ChartTools.AutoError))
                    With plotErrorBar
                        .Level = CVal(txtLevel.Text)
                        .Multiple = CVal(txtMultiplier.Text)
                        .PointLabels = s1
                        .XAxisTitle = s2
                        .YAxisTitle = colvar
                        .Inverted = CInt(DirectCast(cboOrientation.SelectedItem, XData).Data) = 0
                        .PointCount = iPlot
                        .SerieCount = 3
                        .ShowLines = chkShowLines.Checked
                    End With

                    With frmPlot2
                        ChartTools.InitializeErrorBar(.chtChart, plotErrorBar)
                        ChartTools.LoadErrorBar(.chtChart, ChartValues, plotErrorBar)
                        .SetChange(True)
                    End With

                    ' add chart to ChartList
                    ChartList.Items.Add(frmPlot2)

                End If

            Next ' For l = 0 To count - 1

            ' svBook is released once every comparison has been read.
            svBook = Nothing

            myRTF.SelectedText = vbCrLf

            ' The report window comes from the data of the selected combo item; Nothing there
            ' means a new report is created.
            Report = DirectCast(DirectCast(cboWindow.SelectedItem, XData).Data, frmReport)
            If Report Is Nothing Then
                ' no report selected, create a new one
                Report = fMainForm.NewReport(False)
            End If
            With Report
                ' RTF output keeps the fonts and indents the whole log on both sides by 567 (twips
                ' per centimetre) times LeftMargin / 10. Plain output appends only the text.
                ' Either way, the log goes after the report's existing text.
                If optReportRTF Then
                    myRTF.SelectionStart = 0
                    myRTF.SelectionLength = Len(myRTF.Rtf)
                    myRTF.SelectionIndent = CShort(567 * .LeftMargin / 10)
                    myRTF.SelectionRightIndent = CShort(567 * .LeftMargin / 10)

                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedRtf = myRTF.Rtf
                Else
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedText = myRTF.Text
                End If
                .ChangeMade = True
            End With
            ' The notification sound plays only when the new-report notification option is set.
            If optNotificationNewReport Then PlaySound(gsNotificationNewReport, 1, 3)

            ' set dialogbox result to OK
            Me.DialogResult = DialogResult.OK

            ' The dialog closes with OK only after every comparison has been written to the
            ' report.
            Me.Close()

        Catch ex
            ' error handler
            SetMessage(ex)
            ' set dialogbox result to Cancel
            Me.DialogResult = DialogResult.Cancel

            Me.Close()
        Finally
            ' Runs on every exit from the Try, including the Exit Sub for an empty group. The
            ' layout suspended at the start is therefore resumed whenever book was assigned.
            If book IsNot Nothing Then book.vspBook.ResumeLayout()
        End Try

#End Region

    End Sub

#End Region

End Class

#End Region
