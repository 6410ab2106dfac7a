' Runs a one-sample signed-rank test, using the normal approximation, against a user-given
' expected value for each selected numeric column of the active workbook sheet, and appends the
' formatted results to a report window. The OK handler validates the dialog, builds the whole
' report in a scratch RichTextBox, and copies it into the chosen or a newly created report only at
' the end, so an error part-way leaves the target report unchanged. Descriptive statistics come
' from spreadsheet formulas written into a spare cell of a throwaway SheetView. The two key
' handlers share m_CancelDecimalKey: KeyDown sets it and the KeyPress that follows reads it.
#Region "Imports"

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports System.Resources

#End Region

Partial Public Class frmNonParamWOne
    Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region '==> Declarations

#Region "Functions"

#End Region '==> Functions

#Region "Control Events"

    ''' <summary>
    ''' Validates the dialog, then for each selected variable computes signed ranks, a z statistic,
    ''' a p-value and a conclusion against the level in txtLevel. Every error raised inside the Try,
    ''' including the deliberate ones for short samples or failed sorts, ends in the Catch: the
    ''' message is shown, DialogResult becomes Cancel and nothing is appended to the report. The
    ''' Finally closes the form whether the run succeeds or fails.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles cmdOK.Click

        'Arrays
        Dim v_asortedmatrix()() As Double

        'Interger
        Dim i_variable As Variable
        ' m counts the numeric cells actually kept for the current variable and becomes the sample
        ' size n used in the rank mean.
        Dim i, j, m As Integer
        Dim q As Integer

        ' p is the number of decimals passed to every FormatNumber call in the report.
        Dim N, p As Integer

        'Double
        Dim d_lambda As Double
        ' d_p holds the p-value, which is compared with d_lambda to choose the conclusion.
        Dim d_p As Double
        ' c accumulates sign times rank, and d accumulates rank squared; z is c divided by the
        ' square root of d.
        Dim d As Double
        Dim c As Double
        Dim a As Double
        Dim d_absdif As Double

        'String
        Dim s_alternativehypothesis As String
        Dim s_nullhypothesis As String
        Dim s_range As String
        Dim s_conclusion As String
        Dim b_conclusion As Boolean

        'TriState
        Dim ts_leadingzeros As TriState
        Dim ts_groupdigits As TriState
        Dim ts_negativesign As TriState

        ' fpCell is a single spare cell (row 0, column 9) of the scratch sheet, reused as a
        ' formula calculator for each statistic.
        Dim fpCell As Cell
        Dim actsheet As SheetView

        ' With an expired licence the click is ignored without any message.
        If VST.CurrentLicense.Expired Then Exit Sub

        ' At least one variable must be in the selection list before anything runs.
        If lstData.Items.Count = 0 Then
            tabOptions.SelectedTab = tabOptions.TabPages(0)
            lstData.Focus()
            MsgBox(mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
            ActivateTimer(lstData)
            Exit Sub
        End If

        ' The level must lie in the closed range 0 to 1; for example 0.05 passes and 1.5 brings
        ' the user back to the hypothesis tab.
        If (CVal(txtLevel.Text) < 0 Or CVal(txtLevel.Text) > 1) Then
            '<Expression>
            tabOptions.SelectedTab = tbpHypothesis
            lstData.SelectedItem = i_variable
            txtLevel.Focus()
            MsgBox(mainres.GetString("value.nonvalid"), MsgBoxStyle.Information)
            ActivateTimer(txtLevel, Nothing)
            Exit Sub
            '</Expression>
        End If

        ' Every selected variable must be numeric and non-empty; the first one that fails is
        ' selected and the handler exits before any report text is built.
        For Each i_variable In lstData.Items
            If i_variable.IsNumeric Then
                If i_variable.IsEmpty Then
                    tabOptions.SelectedTab = tabOptions.TabPages(0)
                    lstData.SelectedItem = i_variable
                    lstData.Focus()
                    ActivateTimer(lstVariable)
                    MsgBox(mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                    Exit Sub
                End If
            Else
                tabOptions.SelectedTab = tabOptions.TabPages(0)
                lstData.SelectedItem = i_variable
                lstData.Focus()
                MsgBox(mainres.GetString("variable.need.numeric"), MsgBoxStyle.Critical)
                ActivateTimer(lstData)
                Exit Sub
            End If
        Next

        ' Declared outside the Try so the Finally can resume layout only if the book was actually
        ' fetched and suspended.
        Dim SuspendedBook As frmBook = Nothing
        Try
            Cursor.Current = Cursors.WaitCursor

            ' Scratch report: each assignment to SelectedText inserts at the caret and moves the
            ' caret past the new text, and a SelectionFont set just before an insertion applies to
            ' that text. The report therefore grows strictly in the order of the statements below.
            Dim rtfReport As New RichTextBox
            Dim s_line As String

            ' Shows progress in the main window's status bar while the test runs.
            fMainForm.stbMain.Panels("cbtStatusMsg").Text = Me.Text.Trim.ToUpper & " running..."
            SuspendedBook = CType(fMainForm.ActiveMdiChild, frmBook)
            ' Layout of the book's spread control stays suspended until the Finally block resumes
            ' it.
            SuspendedBook.vspBook.SuspendLayout()

            'Get Format Settings
            '====================
            p = CInt(cboDigitsAfterDecimal.SelectedIndex - 1)
            ts_leadingzeros = CType(cboLeadingDigit.SelectedItem, FormatSetting).Constant
            ts_groupdigits = CType(cboGroupDigits.SelectedItem, FormatSetting).Constant
            ts_negativesign = CType(cboNegativeNumbers.SelectedItem, FormatSetting).Constant

            Dim mathprob As New EntisoftTools2_0.MathProbabilityClass 'Metodo per calcolare la distribuzione gaussiana
            Dim test As New XDataTest 'test object

            With rtfReport
                'Start writing results to richtext object
                '========================================
                If cboTabStop.Items.Count > 0 Then
                    ' When tab stops are configured, the box is first filled through LoadFile, so
                    ' all the text below is appended after that loaded content.
                    .LoadFile(GaldaNex.Library.RichText.VST.TabStopConvert(cboTabStop))
                End If
                .SelectedText = "¤" & ControlChars.CrLf 'Text windows real Line Feed Character
                ' The optional log header goes before the bold title banner.
                If VST.optLogVSTHeader Then
                    .SelectedText = SetLogHeader() & ControlChars.CrLf
                End If
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = ">>>>>>>>>>>>>>>>  " & Me.Text.ToUpper & "  <<<<<<<<<<<<<<<<"
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = ControlChars.CrLf & ControlChars.CrLf

                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                If txtTitle.Text <> "" Then
                    .SelectedText = mainres.GetString("dialog.title")
                    .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                    .SelectedText = txtTitle.Text & ControlChars.CrLf
                End If
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = mainres.GetString("dialog.databook")
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = CType(fMainForm.ActiveMdiChild, frmBook).FileName & ControlChars.CrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = mainres.GetString("dialog.activesheet")
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.SheetName & ControlChars.CrLf

                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = mainres.GetString("dialog.variable.selected") & ControlChars.CrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                s_line = ""
                ' Lists each selected column label on its own tab-indented line.
                For Each i_variable In lstData.Items
                    s_line &= vbTab & i_variable.ColumnLabel & ControlChars.CrLf
                Next
                .SelectedText = s_line
                s_line = ""

                '--> Get scalar data 
                d_lambda = CVal(txtLevel.Text)

                '--> Create Data Object
                With test
                    ' The expected value is subtracted from every observation; the signs and sizes
                    ' of these differences drive the test.
                    .Mean = CVal(txtMean.Text)
                    ' N is set to 1 for one-sided and 2 for two-sided tests; the p-value and
                    ' critical value further down branch on test.Hypothesis instead.
                    If rdbHypLeftSided.Checked Then
                        'VAR TEST ONE TAIL Ha ...X1 < X2
                        .Hypothesis = STAT.AlternativeHypothesis.LeftSided
                        N = 1
                    ElseIf rdbHypRightSided.Checked Then
                        'VAR TEST ONE TAIL Ha ...X1 > X2
                        .Hypothesis = STAT.AlternativeHypothesis.RightSided
                        N = 1
                    ElseIf rdbHypTwoSided.Checked Then
                        'VAR TEST Two TAIL Ha ...X1 <> X2
                        .Hypothesis = STAT.AlternativeHypothesis.TwoSided
                        N = 2
                    End If
                End With

                '--> Start Data Analysis
                With CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
                    ' Each selected variable gets its own scratch sheet, rank matrix and report
                    ' section.
                    For Each i_variable In lstData.Items
                        actsheet = New SheetView
                        ' Sized from the last non-empty data row of the whole active sheet, so it
                        ' is an upper bound on the observations any single column can supply.
                        actsheet.RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                        actsheet.ColumnCount = 10
                        fpCell = actsheet.Cells(0, 9)
                        ' Jagged matrix with three rows of equal length: row 0 holds absolute
                        ' differences, row 1 holds signs (-1, 0 or 1), and row 2 receives the rank
                        ' values.
                        ReDim v_asortedmatrix(2)
                        '<Sort Data in Matrix />
                        For q = 0 To 2
                            ReDim v_asortedmatrix(q)(actsheet.RowCount - 1)
                        Next
                        j = i_variable.ColumnIndex

                        'Calculate properly alternative Hypothesis
                        '<AlternativeHypothesis calculation />
                        s_alternativehypothesis = FormatPercent(1 - d_lambda, 0) & mainres.GetString("test.ci")

                        m = 0
                        ' Non-numeric and blank cells are skipped, so kept values are packed at
                        ' the front of the arrays and m ends up as the count kept. Row 2 is not
                        ' written by this loop; it is left for the SortMatrixRank call below.
                        For i = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                            If IsNumeric(.GetValue(i, j)) Then
                                d_absdif = CType(.GetValue(i, j), Double)
                                d_absdif -= test.Mean
                                ' A value equal to the expected mean gives sign 0. It still
                                ' occupies a rank and adds rank squared to d, but adds nothing to
                                ' c.
                                v_asortedmatrix(0)(m) = Math.Abs(d_absdif)
                                v_asortedmatrix(1)(m) = Math.Sign(d_absdif)

                                '<Increment counter for nobs/>
                                m += 1

                            End If
                        Next

                        'Controllo sulle variabili empty
                        If m < 2 Then
                            ' With fewer than two usable values the error is raised right after
                            ' the message, so the outer Catch cancels the whole run, including
                            ' variables already processed.
                            MsgBox(mainres.GetString("out.sample.empty"), MsgBoxStyle.Critical)
                            Err.Raise(vbObjectError + 1, , i_variable.ColumnLabel & " :: " & mainres.GetString("out.sample.empty"))
                        End If

                        'Resize Matrix
                        ReDim Preserve v_asortedmatrix(0)(m - 1)
                        ReDim Preserve v_asortedmatrix(1)(m - 1)
                        ReDim Preserve v_asortedmatrix(2)(m - 1)

                        'Sort matrix according to first column
                        If Not Matrix.SortMatrix(v_asortedmatrix, 0) Then Err.Raise(vbObjectError + 1)
                        If Not Matrix.SortMatrixRank(v_asortedmatrix, 0, 2) Then Err.Raise(vbObjectError + 1)

                        ' Copies the variable's column from the active sheet into column 0 of the
                        ' scratch sheet, so the statistic formulas work on a clean single column.
                        actsheet.SetClip(-1, 0, -1, 1, .GetClipValue(0, i_variable.ColumnIndex, .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1, 1))
                        ' Drops trailing empty rows. Blank cells inside the data remain, which is
                        ' why N and NMISS are based on COUNTBLANK.
                        actsheet.RowCount = actsheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1 'Calculate N

                        'Write test Result
                        s_range = actsheet.GetColumnAutoText(0) & "1:" & actsheet.GetColumnAutoText(0) & CStr(actsheet.RowCount)

                        s_nullhypothesis = "mu `" & i_variable.ColumnLabel & "´ = " & test.Mean.ToString

                        'Write report
                        'Start writing results to richtext object
                        '========================================
                        With rtfReport
                            .SelectedText = ControlChars.CrLf & ControlChars.CrLf & Me.Text.Trim & mainres.GetString("out.for")
                            .SelectedText = i_variable.ColumnLabel & " "
                            .SelectedText = New String("-"c, 80) & ControlChars.CrLf
                            .SelectedText = mainres.GetString("test.hypothesis.null") & s_nullhypothesis
                        End With

                        ' The descriptive-statistics block is written only when at least one
                        ' statistic is checked.
                        If lstStatistic.CheckedItems.Count > 0 Then
                            s_line = ""
                            With rtfReport
                                .SelectedText = ControlChars.CrLf
                                .SelectedText = ControlChars.CrLf
                                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                                .SelectedText = mainres.GetString("test.stat") & ControlChars.CrLf
                                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                                .SelectedText = ControlChars.Tab & i_variable.ColumnLabel & ControlChars.CrLf
                            End With
                            For Each s_stat As Statistic In lstStatistic.CheckedItems
                                ' Each statistic has its own Try, so one failing formula prints an
                                ' error marker on its line and the rest are still reported.
                                Try
                                    Select Case s_stat.Name
                                        Case CommonStatistic.CSS : fpCell.Formula = "DEVSQ(" & s_range & ")"
                                        ' CV is computed in two formula passes as STDEV / AVERAGE
                                        ' * 100; for example, a standard deviation of 2 and a mean
                                        ' of 8 give 25. The result is then stored as a plain
                                        ' value.
                                        Case CommonStatistic.CV : fpCell.Formula = "STDEV(" & s_range & ")" : a = Val(fpCell.Value) : fpCell.Formula = "AVERAGE(" & s_range & ")" : a = a / Val(fpCell.Value) * 100 : fpCell.Formula = "" : fpCell.Value = a
                                        Case CommonStatistic.GMEAN : fpCell.Formula = "GEOMEAN(" & s_range & ")"
                                        Case CommonStatistic.HMEAN : fpCell.Formula = "HARMEAN(" & s_range & ")"
                                        Case CommonStatistic.KURT : fpCell.Formula = "KURT(" & s_range & ")"
                                        Case CommonStatistic.MAX : fpCell.Formula = "MAX(" & s_range & ")"
                                        Case CommonStatistic.MEAN : fpCell.Formula = "AVERAGE(" & s_range & ")"
                                        Case CommonStatistic.MEDIAN : fpCell.Formula = "MEDIAN(" & s_range & ")"
                                        Case CommonStatistic.MIN : fpCell.Formula = "MIN(" & s_range & ")"
                                        Case CommonStatistic.MODE : fpCell.Formula = "MODE(" & s_range & ")"
                                        ' N is the row count minus blank cells; for example, 25
                                        ' rows with 3 blanks give 22.
                                        Case CommonStatistic.N : fpCell.Formula = "COUNTBLANK(" & s_range & ")" : a = actsheet.RowCount - CInt(Val(fpCell.Value)) : fpCell.Formula = "" : fpCell.Value = a
                                        Case CommonStatistic.NMISS : fpCell.Formula = "COUNTBLANK(" & s_range & ")"
                                        ' NOBS is the trimmed row count, blanks included.
                                        Case CommonStatistic.NOBS : fpCell.Formula = "" : fpCell.Value = Val(actsheet.RowCount)
                                        Case CommonStatistic.P1 : fpCell.Formula = "PERCENTILE(" & s_range & ",0.01)"
                                        Case CommonStatistic.P10 : fpCell.Formula = "PERCENTILE(" & s_range & ",0.1)"
                                        Case CommonStatistic.P5 : fpCell.Formula = "PERCENTILE(" & s_range & ",0.05)"
                                        Case CommonStatistic.P90 : fpCell.Formula = "PERCENTILE(" & s_range & ",0.90)"
                                        Case CommonStatistic.P95 : fpCell.Formula = "PERCENTILE(" & s_range & ",0.95)"
                                        Case CommonStatistic.P99 : fpCell.Formula = "PERCENTILE(" & s_range & ",0.99)"
                                        Case CommonStatistic.Q1 : fpCell.Formula = "QUARTILE(" & s_range & ",1)"
                                        Case CommonStatistic.Q3 : fpCell.Formula = "QUARTILE(" & s_range & ",3)"
                                        ' RANGE is evaluated as MAX then MIN in the same cell; for
                                        ' example, 12 and 3 give 9.
                                        Case CommonStatistic.RANGE : fpCell.Formula = "MAX(" & s_range & ")" : a = Val(fpCell.Value) : fpCell.Formula = "MIN(" & s_range & ")" : a = a - Val(fpCell.Value) : fpCell.Formula = "" : fpCell.Value = a
                                        Case CommonStatistic.SKEW : fpCell.Formula = "SKEW(" & s_range & ")"
                                        Case CommonStatistic.STDDEV : fpCell.Formula = "STDEV(" & s_range & ")"
                                        Case CommonStatistic.STDDEVP : fpCell.Formula = "STDEVP(" & s_range & ")"
                                        ' SUM divided by AVERAGE recovers the count of values; for
                                        ' example, 30 / 6 gives 5. STDEV is then divided by its
                                        ' square root, so a STDEV of 2 gives about 0.894.
                                        Case CommonStatistic.STDERR : fpCell.Formula = "SUM(" & s_range & ")" : a = Val(fpCell.Value) : fpCell.Formula = "AVERAGE(" & s_range & ")" : a = a / Val(fpCell.Value) : fpCell.Formula = "STDEV(" & s_range & ")" : a = Val(fpCell.Value) / Math.Sqrt(a) : fpCell.Formula = "" : fpCell.Value = a
                                        Case CommonStatistic.SUM : fpCell.Formula = "SUM(" & s_range & ")"
                                        Case CommonStatistic.USS : fpCell.Formula = "SUMSQ(" & s_range & ")"
                                        Case CommonStatistic.VAR : fpCell.Formula = "VAR(" & s_range & ")"
                                        Case CommonStatistic.VARP : fpCell.Formula = "VARP(" & s_range & ")"
                                    End Select
                                    ' Integer-valued statistics are printed with no decimals, and
                                    ' the others use the dialog's format settings.
                                    s_line &= s_stat.Text & ControlChars.Tab & CType(IIf(s_stat.IsInteger, FormatNumber(Val(fpCell.Value), 0) & ControlChars.CrLf, FormatNumber(Val(fpCell.Value), p, ts_leadingzeros, ts_negativesign, ts_groupdigits) & ControlChars.CrLf), String)
                                Catch ex As Exception
                                    ' A spreadsheet calculation error left in the cell is printed
                                    ' by name; any other failure prints **ERROR**.
                                    If TypeOf fpCell.Value Is FarPoint.CalcEngine.CalcError Then
                                        s_line &= CType(fpCell.Value, FarPoint.CalcEngine.CalcError).ToString & ControlChars.CrLf
                                    Else
                                        s_line &= "**ERROR**" & ControlChars.CrLf
                                    End If
                                End Try
                            Next
                            s_line &= ControlChars.CrLf
                            rtfReport.SelectedText = s_line
                            s_line = ""
                        End If

                        'Write test Result
                        'Start writing results to richtext object
                        '========================================
                        With rtfReport
                            .SelectedText = ControlChars.CrLf & ControlChars.CrLf
                            .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                            .SelectedText = Me.Text & ControlChars.CrLf
                            .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                        End With

                        s_line = ""
                        ' The expected-value caption is read from localres, while the other
                        ' captions come from mainres.
                        s_line &= ControlChars.Tab & i_variable.ColumnLabel & ControlChars.CrLf _
                        & localres.GetString("value.expected") & ControlChars.Tab _
                        & FormatNumber(test.Mean, p, ts_leadingzeros, ts_negativesign, ts_groupdigits) & ControlChars.CrLf

                        'Calcola Rank-Somma dei segni...
                        c = 0 : d = 0
                        ' Example: differences -1, 2 and 3 with ranks 1, 2 and 3 give c = -1 + 2 +
                        ' 3 = 4 and d = 1 + 4 + 9 = 14.
                        For i = 0 To m - 1
                            c += v_asortedmatrix(1)(i) * v_asortedmatrix(2)(i)
                            d += v_asortedmatrix(2)(i) * v_asortedmatrix(2)(i)
                        Next

                        ' The rank mean divides the signed-rank sum by m; in the example, 4 / 3
                        ' gives about 1.333.
                        s_line &= mainres.GetString("test.rank.mean") & ControlChars.Tab _
                        & FormatNumber(c / m, p, ts_leadingzeros, ts_negativesign, ts_groupdigits) & ControlChars.CrLf
                        a = c
                        s_line &= mainres.GetString("test.rank.sum") & ControlChars.Tab _
                        & FormatNumber(a, p, ts_leadingzeros, ts_negativesign, ts_groupdigits) & ControlChars.CrLf
                        ' With the example values, z = 4 / sqrt(14), about 1.069.
                        a = c / Math.Sqrt(d) 'Differenza normalizzata
                        s_line &= mainres.GetString("test.stat.z") & ControlChars.Tab _
                        & FormatNumber(a, p, ts_leadingzeros, ts_negativesign, ts_groupdigits) & ControlChars.CrLf

                        'e qui il test vero e proprio
                        s_line &= "Distribution" & ControlChars.Tab & mainres.GetString("test.approx.normal") & ControlChars.CrLf
                        ' Rebuilt from the column label here, then completed with the operator and
                        ' the expected mean below.
                        s_alternativehypothesis = "mu `" & i_variable.ColumnLabel & "´"
                        Select Case test.Hypothesis
                            Case STAT.AlternativeHypothesis.TwoSided
                                ' The tail area beyond |z| is doubled; z = 1.069 gives about 2 *
                                ' 0.1425 = 0.285.
                                d_p = CDbl(mathprob.NormalCDF(-Math.Abs(a), 0, 1))
                                d_p = 2 * d_p
                                ' p is already two-tailed, so it is compared with lambda itself.
                                b_conclusion = (d_p > d_lambda)
                                s_alternativehypothesis &= " <> "
                                s_conclusion = mainres.GetString("test.mean.different")
                            Case STAT.AlternativeHypothesis.RightSided
                                ' Right-sided p-value is the upper tail P(Z > z), written as
                                ' NormalCDF(-z).
                                d_p = CDbl(mathprob.NormalCDF(-a, 0, 1))
                                ' A p-value above the level means the alternative is rejected; for
                                ' example, 0.285 > 0.05.
                                b_conclusion = (d_p > d_lambda)
                                s_alternativehypothesis &= " > "
                                s_conclusion = mainres.GetString("test.mean.greater")
                            Case STAT.AlternativeHypothesis.LeftSided
                                ' Left-sided p-value is the lower tail P(Z < z).
                                d_p = CDbl(mathprob.NormalCDF(a, 0, 1))
                                b_conclusion = (d_p > d_lambda)
                                s_alternativehypothesis &= " < "
                                s_conclusion = mainres.GetString("test.mean.less")
                        End Select

                        s_line &= mainres.GetString("test.p-value") & ControlChars.Tab & FormatNumber(d_p, p, ts_leadingzeros, ts_negativesign, ts_groupdigits) & ControlChars.CrLf _
                        & mainres.GetString("test.alpha") & ControlChars.Tab & FormatPercent(d_lambda, 0) & ControlChars.CrLf

                        ' Critical z is shown for reference only and takes no part in the
                        ' decision; a level of 0.05 gives about 1.96 two-sided and about 1.645
                        ' one-sided.
                        If test.Hypothesis = STAT.AlternativeHypothesis.TwoSided Then
                            a = CDbl(mathprob.NormalInverse(1 - (d_lambda / 2), 0, 1))
                        Else
                            a = CDbl(mathprob.NormalInverse((1 - d_lambda), 0, 1))
                        End If
                        s_line &= mainres.GetString("test.critical.z") & ControlChars.Tab & FormatNumber(a, p, ts_leadingzeros, ts_negativesign, ts_groupdigits) & ControlChars.CrLf

                        s_alternativehypothesis &= CType(test.Mean.ToString, String)

                        'Calculate Conclusion
                        s_line &= mainres.GetString("test.hypothesis.alternative") & ControlChars.Tab & s_alternativehypothesis & ControlChars.CrLf

                        ' True means the p-value exceeded the level, so the alternative is
                        ' rejected; otherwise the alternative is accepted and an explanatory
                        ' comment follows.
                        If b_conclusion Then
                            s_line &= "Conclusion" & ControlChars.Tab & mainres.GetString("test.hypothesis.alternative.reject") & ControlChars.CrLf
                        Else
                            s_line &= "Conclusion" & ControlChars.Tab & mainres.GetString("test.hypothesis.alternative.accept") & ControlChars.CrLf
                            'Write Level of significativity if true
                            s_conclusion = mainres.GetString("test.comment.5").Replace("\h", s_conclusion).Replace("\0", i_variable.ColumnLabel).Replace("\n", " ")
                            s_line &= ControlChars.Tab & s_conclusion & FormatPercent(d_lambda, 0) & mainres.GetString("test.level") & ControlChars.CrLf
                            s_line &= ControlChars.Tab & mainres.GetString("test.comment.another") & s_nullhypothesis & "  vs  " & _
                            s_alternativehypothesis & mainres.GetString("test.comment.another.2") & Val(d_lambda).ToString
                        End If

                        'Write line 
                        rtfReport.SelectedText = s_line : s_line = ""

                    Next i_variable
                End With

                rtfReport.SelectedText = ControlChars.CrLf

                ' The report window stored with the selected cboWindow entry is the target; when
                ' the entry carries none, a new report is created.
                Report = CType(CType(cboWindow.SelectedItem, XData).Data, frmReport)

                If Report Is Nothing Then Report = fMainForm.NewReport(False)

                With Report
                    ' In RTF mode the formatted content is appended at the end of the target
                    ' report; otherwise only the plain text is appended.
                    If optReportRTF Then
                        'Rich format test
                        rtfReport.SelectionStart = 0
                        rtfReport.SelectionLength = Len(rtfReport.Rtf)
                        ' Both indents are derived from the report's LeftMargin; for example,
                        ' LeftMargin 20 gives 567 * 20 / 10 = 1134.
                        rtfReport.SelectionIndent = CShort((567 * .LeftMargin) / 10)
                        rtfReport.SelectionRightIndent = CShort((567 * .LeftMargin) / 10)

                        .rtfReport.SelectionStart = .rtfReport.TextLength
                        .rtfReport.SelectedRtf = rtfReport.Rtf
                    Else
                        .rtfReport.SelectionStart = .rtfReport.TextLength
                        .rtfReport.SelectedText = rtfReport.Text
                    End If
                    '<Make sure that the current frmReport is flagged as changed />
                    .ChangeMade = True
                End With

                ' Plays the configured notification sound only after the report has been updated.
                If optNotificationNewReport Then PlaySound(gsNotificationNewReport, 1, 3)

            End With '==> rtfReport

            ' Success is signalled before the Finally closes the form.
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            SetMessage(ex)
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Finally
            If SuspendedBook IsNot Nothing Then SuspendedBook.vspBook.ResumeLayout()
            Me.Close()
        End Try

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles cmdCancel.Click
        'Bye by..
        Me.Close()
    End Sub

    ''' <summary>
    ''' Key code 110 is the numeric-keypad decimal key, and the flag records whether it was the key
    ''' just pressed.
    ''' </summary>
    Private Sub txtLevel_KeyDown(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.KeyEventArgs) _
            Handles txtLevel.KeyDown, txtMean.KeyDown
        'Manage Decimal Point
        If e.KeyCode = 110 Then
            m_CancelDecimalKey = True
        Else
            m_CancelDecimalKey = False
        End If
    End Sub

    Private Sub txtLevel_KeyPress(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.KeyPressEventArgs) _
            Handles txtLevel.KeyPress, txtMean.KeyPress
        'Manage Decimal Point
        e.Handled = m_CancelDecimalKey
        ' The keypad character is swallowed and replaced with the current culture's decimal
        ' separator, so the keypad key yields a comma under cultures that use one.
        If e.Handled = True Then CType(sender, TextBox).SelectedText = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator

    End Sub

    ''' <summary>
    ''' Entering the variable list switches the insert button caption to "[" and sets m_InsertData.
    ''' </summary>
    Private Sub lstVariable_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVariable.Enter
        cmdInsertData.Text = "["
        m_InsertData = True

    End Sub

    Private Sub lstVariable_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstData.MouseDown, lstVariable.MouseDown
        ' A double-click in either list acts like pressing the insert button, passing Nothing for
        ' both arguments, so cmdInsertData_Click must not rely on sender or e.
        If e.Clicks = 2 Then cmdInsertData_Click(Nothing, Nothing)
    End Sub

#End Region '==> Control Events

End Class
