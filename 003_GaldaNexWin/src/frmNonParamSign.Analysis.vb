' Runs a sign test on paired values when OK is clicked, then appends a formatted report to a
' report window. Pairs come either from every combination of a group-1 column with a group-2
' column, or from one data column split by two chosen levels of a factor column, where the kth
' value of one level is paired with the kth value of the other. After the input checks, each test
' copies its pairs into a temporary two-column SheetView and counts positive, negative and zero
' differences. It can also evaluate the checked descriptive statistics through formulas in a
' scratch cell, then computes an exact binomial or normal-approximation p-value. All text builds
' up in an off-screen RichTextBox that reaches the report only if no test throws; the book's
' layout is resumed and the form closed on every path past validation.
Imports System.Math
Imports FarPoint.Win.Spread
Imports EntisoftTools2_0

Partial Public Class frmNonParamSign
    Inherits System.Windows.Forms.Form

    'Chương trình con chính của form
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        'Chuong trinh tinh cac dai luong thong ke sau : so quan sat, trung binh, so sanh trung binh theo phuong phap so cap.

        If VST.CurrentLicense.Expired Then Exit Sub

        'Kiem tra xem so bien cua nhom 1 va nhom 2
        If lstVariable1.Items.Count = 0 And lstVariable2.Items.Count > 0 Then
            ' Each validation failure switches to the tab holding the offending control, focuses
            ' or selects it, shows a message and leaves before the Try block. The form therefore
            ' stays open for correction, since only the Finally below closes it. The And here
            ' means that leaving both group lists empty passes this check.
            tabOptions.SelectedTab = tbpData
            exbData.Groups("egpColumn").Selected = True
            lstVariable1.Focus()
            MsgBox(VST.mainres.GetString("select.one.atleast"), 16)
            ActivateTimer(lstVariable1)
            Exit Sub
        ElseIf lstVariable2.Items.Count = 0 And lstVariable1.Items.Count > 0 Then
            tabOptions.SelectedTab = tbpData
            exbData.Groups("egpColumn").Selected = True
            lstVariable2.Focus()
            MsgBox(VST.mainres.GetString("select.one.atleast"), 16)
            ActivateTimer(lstVariable2)
            Exit Sub
        End If

        'Kiem tra xem so bien cua nhom 1 va nhom 2
        If lstData.Items.Count = 0 And lstFactor.Items.Count > 0 Then
            ' Factor mode needs both a data column and a factor column. With both lists empty this
            ' check passes, and if the group lists are empty too, no tests run and the report
            ' holds only its header.
            tabOptions.SelectedTab = tbpData
            exbData.Groups("egpFactor").Selected = True
            lstData.Focus()
            MsgBox(VST.mainres.GetString("select.one.atleast"), 16)
            ActivateTimer(lstData)
            Exit Sub
        ElseIf lstData.Items.Count > 0 And lstFactor.Items.Count = 0 Then
            tabOptions.SelectedTab = tbpData
            exbData.Groups("egpFactor").Selected = True
            lstFactor.Focus()
            MsgBox(VST.mainres.GetString("select.one.atleast"), 16)
            ActivateTimer(lstFactor)
            Exit Sub
        End If

        'Kiem tra xem RangeLabmda co nam trong khoang (0-1) khong? 
        If (CVal(txtLevel.Text) < 0 Or CVal(txtLevel.Text) > 1) Then
            ' The level is accepted anywhere from 0 to 1 inclusive. It is later compared directly
            ' with the p-value, so 0.05 means rejection below 5%.
            tabOptions.SelectedTab = tbpHypothesis
            MsgBox(VST.mainres.GetString("value.nonvalid"), 64)
            txtLevel.Focus()
            txtLevel.SelectAll()
            ActivateTimer(txtLevel)
            Exit Sub
        End If

        'Kiem tra gia tri rong cac bien
        Dim cVariable As Variable
        ' Stops at the first empty variable and selects it in its list, so the user sees which one
        ' was rejected.
        For Each cVariable In lstVariable1.Items
            If cVariable.IsEmpty Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpColumn").Selected = True
                MsgBox(VST.mainres.GetString("variable.is.empty"), 16)
                lstVariable1.SelectedItem = cVariable
                ActivateTimer(lstVariable1)
                Exit Sub
            End If
        Next

        For Each cVariable In lstVariable2.Items
            If cVariable.IsEmpty Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpColumn").Selected = True
                MsgBox(VST.mainres.GetString("variable.is.empty"), 16)
                lstVariable2.SelectedItem = cVariable
                ActivateTimer(lstVariable2)
                Exit Sub
            End If
        Next

        For Each cVariable In lstData.Items
            If cVariable.IsEmpty Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpFactor").Selected = True
                MsgBox(VST.mainres.GetString("variable.is.empty"), 16)
                lstData.SelectedItem = cVariable
                ActivateTimer(lstData)
                Exit Sub
            End If
        Next

        ' Only the first factor item is ever used. Its two sample levels must both have entries
        ' and must sit at different indexes in their combo boxes, because the same level on both
        ' sides would pair a sample with itself.
        If lstFactor.Items.Count > 0 Then
            cVariable = lstFactor.Items(0)
            If cVariable.IsEmpty Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpFactor").Selected = True
                MsgBox(VST.mainres.GetString("variable.is.empty"), 16)
                lstFactor.SelectedItem = cVariable
                ActivateTimer(lstFactor)
                Exit Sub
            ElseIf cboSample1.Items.Count = 0 Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpFactor").Selected = True
                MsgBox(VST.mainres.GetString("variable.sample1.empty"), 64)
                cboSample1.Focus()
                ActivateTimer(cboSample1)
                Exit Sub
            ElseIf cboSample2.Items.Count = 0 Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpFactor").Selected = True
                MsgBox(VST.mainres.GetString("variable.sample2.empty"), 64)
                cboSample2.Focus()
                ActivateTimer(cboSample2)
                Exit Sub
            ElseIf cboSample1.SelectedIndex = cboSample2.SelectedIndex Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpFactor").Selected = True
                MsgBox(VST.mainres.GetString("variable.sample2=sample1"), 64)
                cboSample2.Focus()
                ActivateTimer(cboSample2)
                Exit Sub
            End If
        End If

        'Declare variables
        Dim i, j, k, ii As Integer
        Dim lngCount, lngDelta1MinusDelta2, lngDelta1PlusDelta2, lngDeltaEqualZero As Integer
        Dim lngActual As Integer
        Dim dblValue1, dblValue2 As Double
        Dim dblPValue As Double
        Dim strTestStatistic As String
        Dim cValue, cValue1, cValue2 As Object
        Dim cSampleCount() As Integer
        Dim cMinSheet As SheetView
        Dim cSample() As String
        Dim alttail As AlternativeHypothesis
        Dim NumTails As Object
        Dim cTails As Tails
        Dim NSERIE As Integer
        Dim cSerie As SERIE
        Dim cSerieList As ArrayList
        Dim TableCol As Integer
        Dim str As String
        Dim lngDecimal As Integer
        Dim lngLeadingZero, lngNegativeNumbers, lngGroupDigits As TriState
        Dim cMath As MathProbabilityClass
        Dim strTempReport As String

        ' Declared outside the Try so that Finally can resume the layout even when an exception
        ' occurs after the suspend.
        Dim SuspendedBook As frmBook = Nothing
        Try
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            Dim RichReport As New Windows.Forms.RichTextBox
            VST.fMainForm.stbMain.Panels("cbtStatusMsg").Text = Me.Text.Trim.ToUpper & " running..."
            ' The active MDI child must be a frmBook. Any other window makes this cast throw,
            ' which the Catch reports before cancelling the dialog.
            SuspendedBook = CType(VST.fMainForm.ActiveMdiChild, frmBook)
            SuspendedBook.vspBook.SuspendLayout()
            ' The first digits entry gives -1, which FormatNumber treats as the regional default
            ' number of decimals. Entry 3 gives 2 decimals.
            lngDecimal = cboDigitsAfterDecimal.SelectedIndex - 1
            lngLeadingZero = CType(cboLeadingDigit.SelectedItem, FormatSetting).Constant
            lngGroupDigits = CType(cboGroupDigits.SelectedItem, FormatSetting).Constant
            lngNegativeNumbers = CType(cboNegativeNumbers.SelectedItem, FormatSetting).Constant
            cMath = New MathProbabilityClass
            cSerieList = New ArrayList
            With RichReport
                'Add Tab to RichTextBox
                If cboTabStop.Items.Count > 0 Then
                    ' Tab stops are loaded before any text is written, so the tab-separated
                    ' columns below line up under them.
                    .LoadFile(Library.RichText.VST.TabStopConvert(cboTabStop))
                End If
                ' Every report block opens with this marker line, ahead of the optional log
                ' header.
                .SelectedText = "¤" & vbCrLf
                If VST.optLogVSTHeader Then
                    .SelectedText = STAT.SetLogHeader() & vbCrLf
                End If

                ' Text is always inserted at the caret, so setting SelectionFont right before each
                ' SelectedText makes just that piece bold or regular. The same pattern repeats
                ' throughout.
                .SelectionFont = New System.Drawing.Font(.SelectionFont, Drawing.FontStyle.Bold)
                .SelectedText = ">>>>>>>>>>>>>>>>  " & Me.Text.ToUpper() & "  <<<<<<<<<<<<<<<<"
                .SelectionFont = New System.Drawing.Font(.SelectionFont, Drawing.FontStyle.Regular)
                .SelectedText = vbCrLf & vbCrLf

                .SelectionFont = New System.Drawing.Font(.SelectionFont, Drawing.FontStyle.Bold)
                If txtTitle.Text <> "" Then
                    .SelectedText = VST.mainres.GetString("dialog.title")
                    .SelectionFont = New System.Drawing.Font(.SelectionFont, Drawing.FontStyle.Regular)
                    .SelectedText = txtTitle.Text & vbCrLf
                End If
                .SelectionFont = New System.Drawing.Font(.SelectionFont, Drawing.FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.databook")
                .SelectionFont = New System.Drawing.Font(.SelectionFont, Drawing.FontStyle.Regular)
                .SelectedText = CType(VST.fMainForm.ActiveMdiChild, frmBook).FileName & vbCrLf
                .SelectionFont = New System.Drawing.Font(.SelectionFont, Drawing.FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.activesheet")
                .SelectionFont = New System.Drawing.Font(.SelectionFont, Drawing.FontStyle.Regular)
                .SelectedText = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.SheetName & vbCrLf
                .SelectionFont = New System.Drawing.Font(.SelectionFont, Drawing.FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.variable.selected") & vbCrLf
                .SelectionFont = New System.Drawing.Font(.SelectionFont, Drawing.FontStyle.Regular)

                strTempReport = ""
            End With

            ' The column groups are checked first; the factor listing appears only when no group-1
            ' column is selected. Group-2 columns and factor levels get a double tab to show them
            ' beneath their group.
            If lstVariable1.Items.Count > 0 Then
                strTempReport &= VST.mainres.GetString("dialog.groups-by-column") & vbCrLf
                For Each cVariable In lstVariable1.Items
                    strTempReport &= vbTab & cVariable.ColumnLabel & vbCrLf
                Next
                For Each cVariable In lstVariable2.Items
                    strTempReport &= vbTab & vbTab & cVariable.ColumnLabel & vbCrLf
                Next
            ElseIf lstData.Items.Count > 0 Then
                strTempReport &= VST.mainres.GetString("dialog.groups-by-factor") & vbCrLf
                For Each cVariable In lstData.Items
                    strTempReport &= vbTab & cVariable.ColumnLabel & vbCrLf
                Next
                cVariable = lstFactor.Items(0)
                strTempReport &= vbTab & vbTab & cVariable.ColumnLabel & ": " & cboSample1.SelectedItem.ToString & vbCrLf
                strTempReport &= vbTab & vbTab & cVariable.ColumnLabel & ": " & cboSample2.SelectedItem.ToString & vbCrLf
            End If
            RichReport.SelectedText = strTempReport

            strTempReport = ""

            Dim intSerie1, intSerie As Integer
            ' Column mode tests every group-1 column against every group-2 column. For example, 2
            ' and 3 columns give 6 pairs, and one data column in factor mode adds a seventh test.
            intSerie1 = lstVariable1.Items.Count * lstVariable2.Items.Count
            NSERIE = intSerie1 + lstData.Items.Count
            'Create matrix index of serie
            For i = 0 To lstVariable1.Items.Count - 1
                For ii = 0 To lstVariable2.Items.Count - 1
                    cSerie.i = lstVariable1.Items(i)
                    cSerie.j = lstVariable2.Items(ii)
                    cSerieList.Add(cSerie)
                Next
            Next

            'Test Alternative Hypothesis
            If rdbHypLeftSided.Checked Then
                alttail = AlternativeHypothesis.LeftSided
                NumTails = 1
                cTails = Tails.OneTailed
            ElseIf rdbHypRightSided.Checked Then
                alttail = AlternativeHypothesis.RightSided
                NumTails = 1
                cTails = Tails.OneTailed
            ElseIf rdbHypTwoSided.Checked Then
                alttail = AlternativeHypothesis.TwoSided
                NumTails = 2
                cTails = Tails.TwoTailed
            End If

            'Gan tham so tin cay RangeLadmda vao bien dblLevel
            Dim dblLevel As Double = CVal(txtLevel.Text)

            ' All values are read from the book's active sheet, the same sheet named in the report
            ' header.
            Dim cMainSheet As FarPoint.Win.Spread.SheetView = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
            For j = 0 To NSERIE - 1

                ' A fresh sheet is created for each test, so values from an earlier pair never
                ' leak into this one.
                cMinSheet = New SheetView 'Initialize minisheet contains 2 column
                ' The row count matches the source rows, so column mode can write each value at
                ' its original row index.
                cMinSheet.RowCount = cMainSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                cMinSheet.ColumnCount = 10
                ' Column J acts as a scratch cell for statistic formulas. It lies outside the A
                ' and B data ranges, so a formula there never refers to itself.
                Dim cCell As Cell = cMinSheet.Cells(0, 9)

                ' Index 0 belongs to the first sample and index 1 to the second. The counters
                ' restart at zero for every test.
                ReDim cSample(1)
                ReDim cSampleCount(1)
                lngCount = 0
                lngDeltaEqualZero = 0
                lngDelta1PlusDelta2 = 0
                lngDelta1MinusDelta2 = 0

                ' Tests below intSerie1 come from the column pair list; later ones map to lstData
                ' entries offset by intSerie1.
                If j < intSerie1 Then
                    cSerie = CType(cSerieList.Item(j), SERIE)
                    intSerie = cSerie.i.ColumnIndex
                    TableCol = cSerie.j.ColumnIndex
                    cSample(0) = cSerie.i.ColumnLabel
                    cSample(1) = cSerie.j.ColumnLabel
                    ' Walks every row up to the last one holding data, inclusive.
                    For i = 0 To cMainSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data)

                        cValue1 = cMainSheet.GetValue(i, intSerie)
                        cValue2 = cMainSheet.GetValue(i, TableCol)
                        ' A row is used only when both cells are numeric, so a row with a text or
                        ' blank value on either side is dropped from the pair counts.
                        If IsNumeric(cValue1) And IsNumeric(cValue2) Then
                            lngCount += 1
                            dblValue1 = CType(cValue1, Double)
                            dblValue2 = CType(cValue2, Double)

                            ' The sign of value1 - value2 picks the counter. For example, 7 vs 4
                            ' goes to lngDelta1PlusDelta2, 4 vs 7 to lngDelta1MinusDelta2, and 5
                            ' vs 5 counts as a tie.
                            Select Case Math.Sign(dblValue1 - dblValue2)
                                'Count number Delta<0
                                Case -1
                                    lngDelta1MinusDelta2 += 1
                                    'Count number Delta=0
                                Case 0
                                    lngDeltaEqualZero += 1
                                    'Count number Delta>0
                                Case 1
                                    lngDelta1PlusDelta2 += 1
                            End Select
                            'Fill data to minisheet
                            cMinSheet.SetText(i, 0, CStr(dblValue1))
                            ' Values keep their source row index, so dropped rows stay blank here.
                            ' The range formulas skip those blanks, while RowCount still spans
                            ' them.
                            cMinSheet.SetText(i, 1, CStr(dblValue2))
                        End If
                    Next
                Else
                    ' With 6 column pairs, test 6 takes lstData item 0.
                    intSerie = CType(lstData.Items(j - intSerie1), Variable).ColumnIndex
                    TableCol = CType(lstFactor.Items(0), Variable).ColumnIndex
                    cSample(0) = cboSample1.SelectedItem.ToString
                    cSample(1) = cboSample2.SelectedItem.ToString
                    For i = 0 To cMainSheet.GetLastNonEmptyRow(NonEmptyItemFlag.[Data])
                        cValue = cMainSheet.GetValue(i, intSerie)
                        If (IsNumeric(cValue)) Then
                            dblValue1 = CType(cValue, System.Double)
                            ' The factor cell is compared with the selected level as text. Rows
                            ' matching neither level are ignored.
                            str = Convert.ToString(cMainSheet.GetValue(i, TableCol))
                            If str = cSample(0) Then
                                ' Each level's values are packed downward in its own column in
                                ' order of appearance, so the nth value of one level pairs with
                                ' the nth value of the other.
                                cMinSheet.SetText(cSampleCount(0), 0, CStr(dblValue1))
                                cSampleCount(0) += 1
                            ElseIf str = cSample(1) Then
                                cMinSheet.SetText(cSampleCount(1), 1, CStr(dblValue1))
                                cSampleCount(1) += 1
                            End If
                        End If
                    Next
                    ' Pairing by position needs equal sample sizes. Trimming RowCount to that size
                    ' makes the formula ranges cover exactly the packed values.
                    If cSampleCount(0) = cSampleCount(1) Then
                        lngCount = cSampleCount(0)
                        With cMinSheet
                            .RowCount = cSampleCount(0)
                            For i = 0 To .RowCount - 1
                                dblValue1 = CType(.GetValue(i, 0), Double)
                                dblValue2 = CType(.GetValue(i, 1), Double)
                                Select Case Sign(dblValue1 - dblValue2)
                                    'Count number Delta<0
                                    Case -1
                                        lngDelta1MinusDelta2 += 1
                                        'Count number Delta=0
                                    Case 0
                                        lngDeltaEqualZero += 1
                                        'Count number Delta>0
                                    Case 1
                                        lngDelta1PlusDelta2 += 1
                                End Select
                            Next
                        End With
                    Else    'SO PHAN TU N1 KHAC N2, CHUONG TRINH SE KET THUC
                        ' After the message, the raised error jumps to the outer Catch. The loop
                        ' stops, the collected report text is never written, and the dialog result
                        ' becomes Cancel.
                        MsgBox(VST.mainres.GetString("error.sample1=sample2"), 16)
                        Err.Raise(vbObjectError + 1, , VST.mainres.GetString("error.group.empty") & " : " & cSampleCount(0) & "<>" & cSampleCount(1))
                    End If
                End If
                ' Ties are dropped from the effective sample size. For example, 10 pairs with 5
                ' plus, 3 minus and 2 ties give n = 8.
                lngActual = lngDelta1MinusDelta2 + lngDelta1PlusDelta2
                '1. Null Hypothesis
                strTestStatistic = VST.mainres.GetString("test.hypothesis.null.text")

                'Report KQ
                With RichReport
                    ' Each test gets its own heading naming the two columns or factor levels being
                    ' compared.
                    .SelectedText = vbCrLf & vbCrLf & Me.Text.Trim & VST.mainres.GetString("out.for")
                    .SelectedText = cSample(0) & " vs " & cSample(1) & " "
                    .SelectedText = New String("-"c, 80) & vbCrLf
                    .SelectedText = VST.mainres.GetString("test.hypothesis.null") & strTestStatistic
                End With

                Dim strCI As String = FormatPercent(1 - dblLevel, 0) & VST.mainres.GetString("test.ci")

                'Print Report
                If lstStatistic.CheckedItems.Count > 0 Then
                    ' Each checked statistic becomes one row: its label, then the value for the
                    ' first sample and the value for the second, separated by tabs.
                    strTempReport = ""
                    With RichReport
                        .SelectedText = vbCrLf
                        .SelectedText = vbCrLf
                        .SelectionFont = New System.Drawing.Font(.SelectionFont, Drawing.FontStyle.Bold)
                        .SelectedText = VST.mainres.GetString("test.stat") & vbCrLf
                        .SelectionFont = New System.Drawing.Font(.SelectionFont, Drawing.FontStyle.Regular)
                        .SelectedText = vbTab & cSample(0) & vbTab & cSample(1) & vbCrLf
                    End With
                    For Each cStat As Statistic In lstStatistic.CheckedItems
                        strTempReport &= cStat.Text & vbTab
                        For k = 0 To 1
                            ' Builds an A1-style range over the whole column, such as A1:A10 for k
                            ' = 0 with 10 rows.
                            Dim str1 As String = cMinSheet.GetColumnAutoText(k) & "1:" & cMinSheet.GetColumnAutoText(k) & cMinSheet.RowCount.ToString
                            Try
                                Select Case cStat.Name
                                    ' Most statistics are a single formula whose result is read
                                    ' from cCell below. Composite ones evaluate several formulas
                                    ' in turn, then clear the formula and store the final number
                                    ' as a plain value so the shared read-out below picks it up.
                                    Case CommonStatistic.CSS
                                        cCell.Formula = "DEVSQ(" & str1 & ")"
                                    Case CommonStatistic.CV
                                        cCell.Formula = "STDEV(" & str1 & ")"
                                        ' The coefficient of variation is a percentage. For
                                        ' example, STDEV 2 over AVERAGE 10 gives 20.
                                        dblValue1 = Val(cCell.Value)
                                        cCell.Formula = "AVERAGE(" & str1 & ")"
                                        dblValue1 = dblValue1 / Val(cCell.Value) * 100
                                        cCell.Formula = ""
                                        cCell.Value = dblValue1
                                    Case CommonStatistic.GMEAN
                                        cCell.Formula = "GEOMEAN(" & str1 & ")"
                                    Case CommonStatistic.HMEAN
                                        cCell.Formula = "HARMEAN(" & str1 & ")"
                                    Case CommonStatistic.KURT
                                        cCell.Formula = "KURT(" & str1 & ")"
                                    Case CommonStatistic.MAX
                                        cCell.Formula = "MAX(" & str1 & ")"
                                    Case CommonStatistic.MEAN
                                        cCell.Formula = "AVERAGE(" & str1 & ")"
                                    Case CommonStatistic.MEDIAN
                                        cCell.Formula = "MEDIAN(" & str1 & ")"
                                    Case CommonStatistic.MIN
                                        cCell.Formula = "MIN(" & str1 & ")"
                                    Case CommonStatistic.MODE
                                        cCell.Formula = "MODE(" & str1 & ")"
                                    Case CommonStatistic.N
                                        ' Counts non-blank cells as RowCount minus the blanks. For
                                        ' example, 10 rows with 2 dropped gives 8.
                                        cCell.Formula = "COUNTBLANK(" & str1 & ")"
                                        dblValue1 = cMinSheet.RowCount - CInt(Val(cCell.Value))
                                        cCell.Formula = ""
                                        cCell.Value = dblValue1
                                    Case CommonStatistic.NMISS
                                        cCell.Formula = "COUNTBLANK(" & str1 & ")"
                                    Case CommonStatistic.NOBS
                                        cCell.Formula = ""
                                        ' Reports the full row span of the minisheet, blanks
                                        ' included.
                                        cCell.Value = Val(cMinSheet.RowCount)
                                    Case CommonStatistic.P1
                                        cCell.Formula = "PERCENTILE(" & str1 & ",0.01)"
                                    Case CommonStatistic.P10
                                        cCell.Formula = "PERCENTILE(" & str1 & ",0.1)"
                                    Case CommonStatistic.P5
                                        cCell.Formula = "PERCENTILE(" & str1 & ",0.05)"
                                    Case CommonStatistic.P90
                                        cCell.Formula = "PERCENTILE(" & str1 & ",0.90)"
                                    Case CommonStatistic.P95
                                        cCell.Formula = "PERCENTILE(" & str1 & ",0.95)"
                                    Case CommonStatistic.P99
                                        cCell.Formula = "PERCENTILE(" & str1 & ",0.99)"
                                    Case CommonStatistic.Q1
                                        cCell.Formula = "QUARTILE(" & str1 & ",1)"
                                    Case CommonStatistic.Q3
                                        cCell.Formula = "QUARTILE(" & str1 & ",3)"
                                    Case CommonStatistic.RANGE
                                        ' For example, MAX 9 minus MIN 2 gives 7.
                                        cCell.Formula = "MAX(" & str1 & ")"
                                        dblValue1 = Val(cCell.Value)
                                        cCell.Formula = "MIN(" & str1 & ")"
                                        dblValue1 = dblValue1 - Val(cCell.Value)
                                        cCell.Formula = ""
                                        cCell.Value = dblValue1
                                    Case CommonStatistic.SKEW
                                        cCell.Formula = "SKEW(" & str1 & ")"
                                    Case CommonStatistic.STDDEV
                                        cCell.Formula = "STDEV(" & str1 & ")"
                                    Case CommonStatistic.STDDEVP
                                        cCell.Formula = "STDEVP(" & str1 & ")"
                                    Case CommonStatistic.STDERR
                                        ' SUM divided by AVERAGE equals the number of numeric
                                        ' values. For example, 50 over 10 gives 5, and with STDEV
                                        ' 2 the result is 2 / sqrt(5), about 0.894.
                                        cCell.Formula = "SUM(" & str1 & ")"
                                        dblValue1 = Val(cCell.Value)
                                        cCell.Formula = "AVERAGE(" & str1 & ")"
                                        dblValue1 = dblValue1 / Val(cCell.Value)
                                        cCell.Formula = "STDEV(" & str1 & ")"
                                        dblValue1 = Val(cCell.Value) / Math.Sqrt(dblValue1)
                                        cCell.Formula = ""
                                        cCell.Value = dblValue1
                                    Case CommonStatistic.SUM
                                        cCell.Formula = "SUM(" & str1 & ")"
                                    Case CommonStatistic.USS
                                        cCell.Formula = "SUMSQ(" & str1 & ")"
                                    Case CommonStatistic.VAR
                                        cCell.Formula = "VAR(" & str1 & ")"
                                    Case CommonStatistic.VARP
                                        cCell.Formula = "VARP(" & str1 & ")"
                                End Select
                                ' Statistics flagged as integers are printed with no decimals; all
                                ' others follow the user's number format.
                                If cStat.IsInteger Then
                                    strTempReport &= FormatNumber(Val(cCell.Value), 0) & vbTab
                                Else
                                    strTempReport &= FormatNumber(Val(cCell.Value), lngDecimal, lngLeadingZero, lngNegativeNumbers, lngGroupDigits) & vbTab
                                End If
                            Catch exStat As Exception
                                ' A spreadsheet calculation error left in the cell is printed by
                                ' its own text; any other failure prints a marker. Either way the
                                ' row continues with the next sample.
                                If TypeOf cCell.Value Is FarPoint.CalcEngine.CalcError Then
                                    strTempReport &= cCell.Value.ToString & vbTab
                                Else
                                    strTempReport = strTempReport & "**ERROR**" & vbTab
                                End If
                            End Try
                        Next
                        strTempReport &= vbCrLf
                    Next
                    RichReport.SelectedText = strTempReport
                    strTempReport = ""
                End If


                With RichReport
                    .SelectedText = vbCrLf
                    .SelectionFont = New System.Drawing.Font(.SelectionFont, Drawing.FontStyle.Bold)
                    .SelectedText = New String(" "c, 7) & Me.Text & vbCrLf
                    .SelectionFont = New System.Drawing.Font(.SelectionFont, Drawing.FontStyle.Regular)
                    ' The continuity line is printed in exact mode as well, although only the
                    ' normal branch uses the correction.
                    If chkContinuity.Checked Then
                        .SelectedText = vbTab & VST.mainres.GetString("out.correction.continuity.yes") & vbCrLf
                    Else
                        .SelectedText = vbTab & VST.mainres.GetString("out.correction.continuity.no") & vbCrLf
                    End If
                End With

                strTempReport = ""

                strTempReport &= VST.mainres.GetString("test.type") & vbTab
                Select Case alttail
                    Case AlternativeHypothesis.TwoSided
                        strTempReport &= VST.mainres.GetString("test.hypothesis.two-sided") & vbCrLf
                    Case AlternativeHypothesis.RightSided
                        strTempReport &= VST.mainres.GetString("test.hypothesis.right-sided") & vbCrLf
                    Case AlternativeHypothesis.LeftSided
                        strTempReport &= VST.mainres.GetString("test.hypothesis.left-sided") & vbCrLf
                End Select
                ' The rows show how many pairs had the first value larger, smaller or equal.
                strTempReport &= localres.GetString("out.diff.+") & vbTab & lngDelta1PlusDelta2 & vbCrLf
                strTempReport &= localres.GetString("out.diff.-") & vbTab & lngDelta1MinusDelta2 & vbCrLf
                strTempReport &= localres.GetString("out.diff.=") & vbTab & lngDeltaEqualZero & vbCrLf


                If chkExact.Checked Then
                    ' In exact mode the reported statistic is the count of positive differences.
                    strTempReport &= VST.mainres.GetString("test.stat.z") & vbTab & lngDelta1PlusDelta2 & vbCrLf
                    ' Exact mode uses Binomial(n, 0.5), with n counting only nonzero differences.
                    ' Two-sided takes the CDF at n - max(plus, minus), which by the symmetry of
                    ' p = 0.5 is the smaller tail (doubled below). Example: n 10, plus 8 gives
                    ' CDF(2) = 56/1024, about 0.0547. Left-sided is P(X <= plus) and right-sided
                    ' P(X >= plus), which by the same symmetry is the CDF at minus.
                    dblPValue = CDbl(cMath.BinomialCDF(lngActual - Math.Max(lngDelta1MinusDelta2, lngDelta1PlusDelta2), lngActual, 0.5))
                    ' These overwrite the two-sided tail computed above, so the one-sided choices
                    ' take effect.
                    If alttail = AlternativeHypothesis.LeftSided Then dblPValue = CDbl(cMath.BinomialCDF(lngDelta1PlusDelta2, lngActual, 0.5))
                    If alttail = AlternativeHypothesis.RightSided Then dblPValue = CDbl(cMath.BinomialCDF(lngDelta1MinusDelta2, lngActual, 0.5))
                    strTempReport &= "Distribution" & vbTab & VST.mainres.GetString("test.exact") & vbCrLf
                Else
                    ' Normal approximation with ties dropped: z = -(max(plus, minus) - c - n/2) /
                    ' sqrt(n/4), where n = plus + minus and c is 0.5 with continuity correction,
                    ' else 0. Example: plus 12, minus 4, no correction gives n 16, z = -(12 - 8) /
                    ' 2 = -2, then signed as plus - minus: +2. As in the Wilcoxon tests, right-sided
                    ' takes the upper tail of z, left-sided the lower, two-sided the smaller
                    ' (doubled below). With n = 0 the divisor is zero, and Double division yields
                    ' NaN or infinity rather than an exception.
                    dblValue1 = -(Math.Max(lngDelta1MinusDelta2, lngDelta1PlusDelta2) - CDbl(IIf(chkContinuity.Checked, 0.5, 0)) - 0.5 * (lngDelta1PlusDelta2 + lngDelta1MinusDelta2)) / Math.Sqrt((lngDelta1PlusDelta2 + lngDelta1MinusDelta2) * 0.5 * 0.5)
                    If lngDelta1PlusDelta2 > lngDelta1MinusDelta2 Then dblValue1 = -dblValue1
                    dblPValue = CDbl(cMath.NormalCDF(-Math.Abs(dblValue1), 0, 1))
                    If alttail = AlternativeHypothesis.LeftSided Then dblPValue = CDbl(cMath.NormalCDF(dblValue1, 0, 1))
                    If alttail = AlternativeHypothesis.RightSided Then dblPValue = CDbl(cMath.NormalCDF(-dblValue1, 0, 1))
                    ' The z value is printed with the user's formatting, while the p-value below
                    ' is computed from the unrounded z.
                    strTempReport &= VST.mainres.GetString("test.stat.z") & vbTab & FormatNumber(dblValue1, lngDecimal, lngLeadingZero, lngNegativeNumbers, lngGroupDigits) & vbCrLf
                    strTempReport &= "Distribution" & vbTab & VST.mainres.GetString("test.approx.normal") & vbCrLf
                End If

                ' The smaller tail from above is doubled for two-sided; one-sided keeps its tail.
                Select Case alttail
                    Case AlternativeHypothesis.TwoSided
                        dblPValue = 2 * dblPValue
                End Select

                'Kết luận về giả thuyết có bị loại bỏ hay không ?
                Dim RejectHypothesis As Boolean = (dblPValue < dblLevel)

                strTempReport &= VST.mainres.GetString("test.p-value") & vbTab & FormatNumber(dblPValue, lngDecimal, lngLeadingZero, lngNegativeNumbers, lngGroupDigits) & vbCrLf
                strTempReport &= VST.mainres.GetString("test.alpha") & vbTab & FormatPercent(dblLevel, 0) & vbCrLf
                ' The hypothesis is rejected only when the p-value is strictly below the level.
                ' For example, p 0.05 at level 0.05 is not rejected.
                strTempReport &= "Conclusion" & vbTab & _
                    VST.mainres.GetString(IIf(RejectHypothesis, "test.hypothesis.reject", "test.hypothesis.accept").ToString) & vbCrLf

                ' The extra sentence naming the level is added only on rejection.
                If RejectHypothesis Then
                    strTempReport &= vbTab & _
                        localres.GetString("out.conclusion") & _
                        FormatPercent(dblLevel, 0) & VST.mainres.GetString("test.level") & vbCrLf
                End If

                ' Each test's results are flushed to the off-screen box before the next iteration
                ' clears the buffer.
                RichReport.SelectedText = strTempReport
                strTempReport = ""
            Next
            cMainSheet = Nothing
            'End of Myreport
            RichReport.SelectedText = vbCrLf
            ' Put richtextbox data to location specified by window data.
            Report = CType(cboWindow.SelectedItem, XData).Data
            ' If window not found, create new one.
            If Report Is Nothing Then
                ' Output goes to the window chosen in cboWindow; a new report window is opened
                ' only when that choice carries no window.
                Report = VST.fMainForm.NewReport(False)
            End If

            With Report
                ' In RTF mode, all of the built text gets left and right indents derived from the
                ' report's LeftMargin. For example, 20 gives 1134 for both. Otherwise only plain
                ' text is copied, and fonts are lost.
                If VST.optReportRTF Then
                    RichReport.SelectionStart = 0
                    RichReport.SelectionLength = Len(RichReport.Rtf)
                    RichReport.SelectionIndent = CShort(567 * .LeftMargin / 10)
                    RichReport.SelectionRightIndent = CShort(567 * .LeftMargin / 10)
                    ' The caret moves to the end first, so the new block is appended after any
                    ' existing report content.
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedRtf = RichReport.Rtf
                Else
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedText = RichReport.Text
                End If
                ' Marks the report as changed once the new text is in place.
                .ChangeMade = True
            End With

            If VST.optNotificationNewReport Then
                VST.PlaySound(VST.gsNotificationNewReport, 1, 3)
            End If

            ' OK is set only after the report has been written. Any exception above leads instead
            ' to the Cancel set in the Catch.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            VST.SetMessage(ex)
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Finally
            ' Always undoes the suspend made at the start of the Try. The form is then closed
            ' whether the run succeeded or failed.
            If SuspendedBook IsNot Nothing Then SuspendedBook.vspBook.ResumeLayout()
            Me.Close()
        End Try

    End Sub

End Class
