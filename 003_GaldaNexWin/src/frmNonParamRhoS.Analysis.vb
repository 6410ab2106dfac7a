' Runs a rank correlation test from a dialog, over paired numeric columns or over two levels of a
' factor column. The OK handler first checks the selections and the significance level. For each
' column pair, and then for each data column split by the factor, it copies the paired values into
' a scratch SheetView. It then ranks both samples, computes rho and its Student t approximation,
' and can add descriptive statistics computed through spreadsheet formulas. All text goes into an
' off-screen RichTextBox, which is appended to the chosen or a new report window; the active
' book's layout is suspended for the run and resumed in Finally. Binary comparison makes the
' factor-level match below case-sensitive and exact.
Option Compare Binary
Option Explicit On 


Partial Public Class frmNonParamRhoS
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Validates first, showing a message and returning focus to the offending control on any
    ''' failure. Otherwise it builds every result, and the Finally block closes the form whether the
    ''' run succeeds or raises.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' An expired license leaves this branch empty, so the click does nothing at all.
        If VST.CurrentLicense.Expired Then
        ElseIf lstVariable1.Items.Count = 0 And lstVariable2.Items.Count > 0 Then
            Me.tabOptions.SelectedTab = Me.tbpData
            Me.exbData.Groups("egpColumn").Selected = True
            lstVariable1.Focus()
            ' The timer call follows the message box, so it only starts once the user has closed
            ' the message.
            MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical) : STAT.ActivateTimer(lstVariable1)
        ElseIf lstVariable2.Items.Count = 0 And lstVariable1.Items.Count > 0 Then
            Me.tabOptions.SelectedTab = Me.tbpData
            Me.exbData.Groups("egpColumn").Selected = True
            lstVariable2.Focus()
            MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical) : STAT.ActivateTimer(lstVariable2)
        ElseIf lstData.Items.Count = 0 And lstFactor.Items.Count > 0 Then
            Me.tabOptions.SelectedTab = Me.tbpData
            Me.exbData.Groups("egpFactor").Selected = True
            lstData.Focus()
            MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical) : STAT.ActivateTimer(lstData)
        ElseIf lstData.Items.Count > 0 And lstFactor.Items.Count = 0 Then
            Me.tabOptions.SelectedTab = Me.tbpData
            Me.exbData.Groups("egpFactor").Selected = True
            lstFactor.Focus()
            MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical) : STAT.ActivateTimer(lstFactor)
        ElseIf STAT.CVal(txtLevel.Text) < 0 Or STAT.CVal(txtLevel.Text) > 1 Then
            Me.tabOptions.SelectedTab = Me.tbpHypothesis
            MsgBox(VST.mainres.GetString("value.nonvalid"), MsgBoxStyle.Information)
            txtLevel.Focus()
            txtLevel.SelectAll()
            STAT.ActivateTimer(txtLevel, Nothing)
        Else
            Dim I As Variable
            Dim Alternative As STAT.AlternativeHypothesis
            ' The value stored here is 1 for one-sided and 2 for two-sided tests, and it is passed
            ' as the third argument of tCDF.
            Dim dDegreeFreedom As Object
            Dim Tail As STAT.Tails
            ' The first selected variable reporting IsEmpty is selected in its list, and the
            ' handler exits before any output is built.
            For Each I In lstVariable1.Items
                If I.IsEmpty Then
                    Me.tabOptions.SelectedTab = Me.tbpData
                    Me.exbData.Groups("egpColumn").Selected = True
                    MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                    lstVariable1.SelectedItem = I
                    STAT.ActivateTimer(lstVariable1)
                    Exit Sub
                End If
            Next
            For Each I In lstVariable2.Items
                If I.IsEmpty Then
                    Me.tabOptions.SelectedTab = Me.tbpData
                    Me.exbData.Groups("egpColumn").Selected = True
                    MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                    lstVariable2.SelectedItem = I
                    STAT.ActivateTimer(lstVariable2)
                    Exit Sub
                End If
            Next
            For Each I In lstData.Items
                If I.IsEmpty Then
                    Me.tabOptions.SelectedTab = Me.tbpData
                    Me.exbData.Groups("egpFactor").Selected = True
                    MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                    lstData.SelectedItem = I
                    STAT.ActivateTimer(lstData)
                    Exit Sub
                End If
            Next
            ' Only the first factor item is checked and used. The two sample combos must be filled
            ' and must point at different levels, or both samples would be the same rows.
            If lstFactor.Items.Count > 0 Then
                I = lstFactor.Items(0)
                If I.IsEmpty Then
                    Me.tabOptions.SelectedTab = Me.tbpData
                    Me.exbData.Groups("egpFactor").Selected = True
                    MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                    lstFactor.SelectedItem = I
                    STAT.ActivateTimer(lstFactor)
                    Exit Sub
                ElseIf cboSample1.Items.Count = 0 Then
                    Me.tabOptions.SelectedTab = Me.tbpData
                    Me.exbData.Groups("egpFactor").Selected = True
                    MsgBox(VST.mainres.GetString("variable.sample1.empty"), MsgBoxStyle.Information)
                    cboSample1.Focus()
                    STAT.ActivateTimer(cboSample1, Nothing)
                    Exit Sub
                ElseIf cboSample2.Items.Count = 0 Then
                    Me.tabOptions.SelectedTab = Me.tbpData
                    Me.exbData.Groups("egpFactor").Selected = True
                    MsgBox(VST.mainres.GetString("variable.sample2.empty"), MsgBoxStyle.Information)
                    cboSample2.Focus()
                    STAT.ActivateTimer(cboSample2, Nothing)
                    Exit Sub
                ElseIf cboSample1.SelectedIndex = cboSample2.SelectedIndex Then
                    Me.tabOptions.SelectedTab = Me.tbpData
                    Me.exbData.Groups("egpFactor").Selected = True
                    MsgBox(VST.mainres.GetString("variable.sample2=sample1"), MsgBoxStyle.Information)
                    cboSample2.Focus()
                    STAT.ActivateTimer(cboSample2, Nothing)
                    Exit Sub
                End If
            End If
            ' Declared outside the Try so that Finally can resume layout only if the suspend
            ' actually happened.
            Dim SuspendedBook As frmBook = Nothing
            Try
                ' The wait cursor covers the whole computation; it is not reset explicitly in this
                ' handler.
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                '******************************************************************************************
                ' COMMENTS: Create A New RichTextBox To Build The Output Results List
                '******************************************************************************************
                Dim rtbOutput As New RichTextBox
                ' The status bar shows the dialog title in upper case followed by "running...",
                ' which tells the user which test is being computed.
                VST.fMainForm.stbMain.Panels("cbtStatusMsg").Text = Me.Text.Trim.ToUpper & " running..."
                '================
                'open the active spreadsheet
                '----------------
                SuspendedBook = CType(VST.fMainForm.ActiveMdiChild, frmBook)
                ' The book's layout stays suspended while results are read, and it is resumed in
                ' Finally even when an error is raised.
                SuspendedBook.vspBook.SuspendLayout()
                '******************************************************************************************
                '=====================================
                'IDENTIFICATION DES VARIABLES
                '-------------------------------------
                Dim tSerie As STAT.SERIE
                Dim aSerie As ArrayList
                Dim itemp As Variable
                '=====================================
                'GROUPES/PARAMETRES A TESTER
                '-------------------------------------
                Dim Group1 As Integer
                Dim Group2 As Integer
                Dim ISerie As Integer
                Dim ConfidenceLevel As Double
                Dim strConfidenceLevel As String
                Dim dSerieDblValue1 As Double
                Dim dSerieDblValue2 As Double
                Dim Rejected As Boolean
                Dim s As Statistic
                Dim idxn, idxData As Integer
                Dim SheetXp As FarPoint.Win.Spread.SheetView
                Dim datarange As String
                Dim vntData, vntData2 As Object
                Dim strFactorValue As String
                Dim VstSheetXp As FarPoint.Win.Spread.SheetView
                Dim CellXp As FarPoint.Win.Spread.Cell
                Dim mpc As EntisoftTools2_0.MathProbabilityClass
                'variables relatives aux parametres affich√©s
                Dim strSampleName() As String
                Dim strSampleLabel() As String
                Dim strOutput As String
                Dim Conclusion As String
                Dim dblpvalue As Double
                Dim dblValue As Double
                Dim intObs As Integer
                Dim lngDigitAfterDecimal As Integer
                Dim iDfltRow1, iDfltCol1, iDfltRow2, iDfltCol2 As Integer
                Dim DecimalSeparator As TriState
                Dim GroupDigitsDelimiter As TriState
                Dim NegativeNumber As TriState
                Dim InxGrp1, InxGrp2, IcntS1, IcntS2 As Integer
                Dim Items1 As Integer
                Dim Items2 As Integer
                Dim TABLE_SQU() As Integer
                '******************************************************************************************
                'DEFINED THE LOWEST NUMBER OF GROUP TO COMPARE
                '******************************************************************************************
                Dim lngSamplesCount As Integer
                Dim lngColumnsCount As Integer
                Dim lngTotalSamples As Integer
                Dim dgridata_1()() As Double
                Dim dgridata_2()() As Double
                Dim jdata_1, jdata_2 As String
                Dim sDataGrid_1, sDataGrid_2 As String
                Dim vst_formula As String
                Dim Label1, Label2 As String
                Dim strColtoCol1, strColtoCol2 As String
                Dim col1, col2 As Integer
                Dim Row As Integer
                Dim X, Y As Double
                Dim model1, model2, model3, model As String
                Dim treeFormat() As Object
                Dim format As Object

                ' The digits combo is offset by one, so its first entry gives -1, which
                ' FormatNumber treats as the regional default; index 3 gives 2 decimals.
                lngDigitAfterDecimal = cboDigitsAfterDecimal.SelectedIndex - 1
                DecimalSeparator = CType(cboLeadingDigit.SelectedItem, FormatSetting).Constant
                GroupDigitsDelimiter = CType(cboGroupDigits.SelectedItem, FormatSetting).Constant
                NegativeNumber = CType(cboNegativeNumbers.SelectedItem, FormatSetting).Constant
                ' The probability helper is created once per run and supplies the t distribution
                ' CDF for every series.
                mpc = New EntisoftTools2_0.MathProbabilityClass
                aSerie = New ArrayList
                '========================================
                'SEARCH THE TABSTOP POINT FROM TABSTOPOBJECT
                Dim rtbText As RichTextBox = rtbOutput

                ' LoadFile replaces the box content with the converted tab-stop document, so it
                ' must run before any text is added.
                If Me.cboTabStop.Items.Count > 0 Then rtbText.LoadFile(Library.RichText.VST.TabStopConvert(Me.cboTabStop))

                '========================================
                'IDENTIFICATION DES VARIABLES
                '-------------------------------------
                rtbText.SelectedText = "¤" & vbNewLine
                '========================================
                If VST.optLogVSTHeader Then
                    ' The optional log header is written only when the global option is set.
                    rtbText.SelectedText = STAT.SetLogHeader & vbNewLine
                End If
                ' Each label is written bold and each value regular, by switching SelectionFont
                ' before inserting at the caret.
                rtbText.SelectionFont = New Font(rtbText.SelectionFont, FontStyle.Bold)
                rtbText.SelectedText = ">>>>>>>>>>>>>>>>  " & Me.Text.ToUpper & "  <<<<<<<<<<<<<<<<"
                rtbText.SelectionFont = New Font(rtbText.SelectionFont, FontStyle.Regular)
                rtbText.SelectedText = vbNewLine & vbNewLine
                rtbText.SelectionFont = New Font(rtbText.SelectionFont, FontStyle.Bold)
                If txtTitle.Text <> "" Then
                    rtbText.SelectedText = VST.mainres.GetString("dialog.title")
                    rtbText.SelectionFont = New Font(rtbText.SelectionFont, FontStyle.Regular)
                    rtbText.SelectedText = txtTitle.Text & vbNewLine
                End If
                rtbText.SelectionFont = New Font(rtbText.SelectionFont, FontStyle.Bold)
                rtbText.SelectedText = VST.mainres.GetString("dialog.databook")
                rtbText.SelectionFont = New Font(rtbText.SelectionFont, FontStyle.Regular)
                ' The book is taken again from ActiveMdiChild, so the active MDI child must still
                ' be the book suspended above.
                rtbText.SelectedText = CType(VST.fMainForm.ActiveMdiChild, frmBook).FileName & vbNewLine
                rtbText.SelectionFont = New Font(rtbText.SelectionFont, FontStyle.Bold)
                rtbText.SelectedText = VST.mainres.GetString("dialog.activesheet")
                rtbText.SelectionFont = New Font(rtbText.SelectionFont, FontStyle.Regular)
                rtbText.SelectedText = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.SheetName & vbNewLine

                '========================================
                'IDENTIFICATION DES VARIABLES
                '-------------------------------------
                rtbText.SelectionFont = New Font(rtbText.SelectionFont, FontStyle.Bold)
                rtbText.SelectedText = VST.mainres.GetString("dialog.variable.selected") & vbNewLine
                rtbText.SelectionFont = New Font(rtbText.SelectionFont, FontStyle.Regular)
                Dim s1 As String = ""
                ' In column mode, first-list labels are indented one tab and second-list labels
                ' two tabs, so the pairing structure is visible in the report.
                If lstVariable1.Items.Count > 0 Then
                    s1 = s1 & VST.mainres.GetString("dialog.groups-by-column") & vbNewLine
                    For Each I In lstVariable1.Items
                        s1 = s1 & vbTab & I.ColumnLabel & vbNewLine
                    Next
                    For Each I In lstVariable2.Items
                        s1 = s1 & vbTab & vbTab & I.ColumnLabel & vbNewLine
                    Next
                ElseIf lstVariable2.Items.Count > 0 Then
                    s1 = s1 & VST.mainres.GetString("dialog.groups-by-factor") & vbNewLine
                    For Each I In lstData.Items
                        s1 = s1 & vbTab & I.ColumnLabel & vbNewLine
                    Next
                    I = lstFactor.Items.Item(0)
                    s1 = s1 & vbTab & vbTab & I.ColumnLabel & ": " & cboSample1.SelectedItem.ToString & vbNewLine
                    s1 = s1 & vbTab & vbTab & I.ColumnLabel & ": " & cboSample2.SelectedItem.ToString & vbNewLine
                End If
                ' The variable listing is inserted in one piece after the header lines.
                rtbOutput.SelectedText = s1

                '======================================
                IcntS2 = lstVariable1.Items.Count * lstVariable2.Items.Count
                IcntS1 = IcntS2 + lstData.Items.Count
                For InxGrp1 = 0 To lstVariable1.Items.Count - 1
                    For InxGrp2 = 0 To lstVariable2.Items.Count - 1
                        ' Series are stored in first-list-major order, and the loop reads them
                        ' back by index for ISerie below IcntS2.
                        tSerie.i = lstVariable1.Items.Item(InxGrp1)
                        tSerie.j = lstVariable2.Items.Item(InxGrp2)
                        aSerie.Add(tSerie)
                    Next
                Next
                '======================================================
                'DEFINITION DES PARAMETRES D'HYPOTHESES H0 et H1
                '------------------------------------------------------
                If rdbHypLeftSided.Checked = True Then
                    Alternative = STAT.AlternativeHypothesis.LeftSided
                    dDegreeFreedom = 1
                    Tail = STAT.Tails.OneTailed
                ElseIf rdbHypRightSided.Checked = True Then
                    Alternative = STAT.AlternativeHypothesis.RightSided
                    dDegreeFreedom = 1
                    Tail = STAT.Tails.OneTailed
                ElseIf rdbHypTwoSided.Checked = True Then
                    Alternative = STAT.AlternativeHypothesis.TwoSided
                    dDegreeFreedom = 2
                    Tail = STAT.Tails.TwoTailed
                End If
                ConfidenceLevel = STAT.CVal(txtLevel.Text)
                ' The complement of the level is formatted as a percentage, so 0.05 gives 95%.
                strConfidenceLevel = FormatPercent(1 - ConfidenceLevel, 0) & VST.mainres.GetString("test.ci")
                ' All input values are read from the active sheet of the active book.
                SheetXp = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
                ' Each series gets a fresh scratch sheet and fresh arrays, so nothing carries over
                ' from the previous pair.
                For ISerie = 0 To IcntS1 - 1
                    ' create a new sheetview into a new worksheet
                    VstSheetXp = New FarPoint.Win.Spread.SheetView
                    ' The scratch sheet starts as tall as the used rows of the source sheet,
                    ' because at most that many pairs can be collected.
                    VstSheetXp.RowCount = SheetXp.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                    ' Ten columns leave room for the data in columns 0 and 1 and for the formula
                    ' cell in column 9, which lies outside the ranges it evaluates.
                    VstSheetXp.ColumnCount = 10
                    ' clear all data from the sheetview
                    VstSheetXp.ClearRange(-1, -1, -1, -1, False)
                    ' fill the formula attribut of cell
                    CellXp = VstSheetXp.Cells(0, 9)
                    '==========================================================================
                    'DEFINITION DES ARRAY UTILISES POUR SAUVEGARDER LES VALEURS, LEURS FORMULES
                    '==========================================================================
                    ReDim strSampleName(1)
                    ReDim TABLE_SQU(1)
                    ' Each matrix has three rows: row 0 holds values, row 1 the position they came
                    ' from, and row 2 is read later as ranks.
                    ReDim dgridata_1(2)
                    ReDim dgridata_2(2)
                    For idxn = 0 To 2
                        ReDim dgridata_1(idxn)(VstSheetXp.RowCount - 1) ' contains the values from the dataset
                        ReDim dgridata_2(idxn)(VstSheetXp.RowCount - 1) ' contains the values from the dataset
                    Next
                    lngColumnsCount = 0
                    ' Indexes below IcntS2 are column pairs; the rest map to lstData items
                    ' starting at index 0.
                    If ISerie < IcntS2 Then
                        tSerie = aSerie.Item(ISerie)
                        idxData = tSerie.i.ColumnIndex
                        col1 = tSerie.j.ColumnIndex
                        strSampleName(0) = tSerie.i.ColumnLabel
                        strSampleName(1) = tSerie.j.ColumnLabel
                        ' Only rows where both cells are numeric are kept, so pairs stay aligned.
                        ' Rows 0..5 with row 2 blank in one column yield 5 pairs at compacted
                        ' positions 0..4.
                        For Row = 0 To SheetXp.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                            vntData = SheetXp.GetValue(Row, idxData)
                            vntData2 = SheetXp.GetValue(Row, col1)
                            If IsNumeric(vntData) And IsNumeric(vntData2) Then
                                dblValue = vntData
                                dgridata_1(0)(lngColumnsCount) = dblValue
                                ' The original sheet row is kept beside each value while the write
                                ' position is compacted.
                                dgridata_1(1)(lngColumnsCount) = Row
                                VstSheetXp.SetText(lngColumnsCount, 0, dblValue)
                                dblValue = vntData2
                                dgridata_2(0)(lngColumnsCount) = dblValue
                                dgridata_2(1)(lngColumnsCount) = Row
                                VstSheetXp.SetText(lngColumnsCount, 1, dblValue)
                                lngColumnsCount = lngColumnsCount + 1
                            End If
                        Next
                    Else
                        ' ISerie - IcntS2 picks the data column: with 6 pairs, ISerie 6 selects
                        ' lstData item 0.
                        idxData = CType(lstData.Items.Item(ISerie - IcntS2), Variable).ColumnIndex
                        col1 = CType(lstFactor.Items.Item(0), Variable).ColumnIndex
                        strSampleName(0) = cboSample1.SelectedItem.ToString
                        strSampleName(1) = cboSample2.SelectedItem.ToString
                        ' Each numeric data value is filed under level 1 or level 2 by the exact
                        ' text of its factor cell. Values of any other level are dropped, and each
                        ' level fills its own scratch column in order of appearance.
                        For Row = 0 To SheetXp.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                            vntData = SheetXp.GetValue(Row, idxData)
                            If IsNumeric(vntData) Then
                                dblValue = vntData
                                strFactorValue = Convert.ToString(SheetXp.GetValue(Row, col1))
                                Select Case strFactorValue
                                    Case strSampleName(0)
                                        VstSheetXp.SetText(TABLE_SQU(0), 0, dblValue)
                                        TABLE_SQU(0) += 1
                                    Case strSampleName(1)
                                        VstSheetXp.SetText(TABLE_SQU(1), 1, dblValue)
                                        TABLE_SQU(1) += 1
                                End Select
                            End If
                        Next
                        ' Pairs are formed by order of appearance: the k-th value of level 1 goes
                        ' with the k-th value of level 2. Counts of 7 and 7 give 7 pairs.
                        If TABLE_SQU(0) = TABLE_SQU(1) Then
                            lngColumnsCount = TABLE_SQU(0)
                            With VstSheetXp
                                For Row = 0 To lngColumnsCount - 1
                                    ' In this mode row 1 records the pair position, not the sheet
                                    ' row.
                                    dblValue = .GetValue(Row, 0)
                                    dgridata_1(0)(Row) = dblValue
                                    dgridata_1(1)(Row) = Row
                                    dblValue = .GetValue(Row, 1)
                                    dgridata_2(0)(Row) = dblValue
                                    dgridata_2(1)(Row) = Row
                                Next
                            End With
                        Else
                            ' Unequal level counts show a message and raise, which the outer Catch
                            ' turns into a Cancel result.
                            MsgBox(VST.mainres.GetString("error.sample1=sample2"), MsgBoxStyle.Critical)
                            Err.Raise(-2147221503, , VST.mainres.GetString("error.group.empty") & " : " & TABLE_SQU(0) & "<>" & TABLE_SQU(1))
                        End If
                    End If
                    ' Trimming the scratch sheet to the pair count makes the A1:A<n> and B1:B<n>
                    ' ranges below cover exactly the collected values.
                    VstSheetXp.RowCount = lngColumnsCount
                    ' The section header and null hypothesis text are written before the size
                    ' check, so they appear even for a series that is then rejected.
                    strOutput = localres.GetString("test.hypothesis.null.text")
                    With rtbOutput
                        .SelectedText = vbNewLine & vbNewLine & Me.Text.Trim & VST.mainres.GetString("out.for")
                        .SelectedText = strSampleName(0) & " vs " & strSampleName(1) & " "
                        .SelectedText = New String("-"c, 80) & vbNewLine
                        .SelectedText = VST.mainres.GetString("test.hypothesis.null") & strOutput
                        .SelectedText = vbNewLine
                    End With
                    ' Fewer than 2 pairs leaves no correlation and no n-2 degrees of freedom, so
                    ' the whole run is aborted through the raise.
                    If lngColumnsCount < 2 Then
                        MsgBox(VST.mainres.GetString("out.sample.empty"), MsgBoxStyle.Critical)
                        Err.Raise(-2147221503, , strSampleName(0) & " :: " & strSampleName(1) & " :: " & VST.mainres.GetString("out.sample.empty"))
                    End If
                    ' Every matrix row is shortened to n entries so that sorting and ranking see
                    ' no trailing zeros from the oversized buffers.
                    ReDim Preserve dgridata_1(0)(lngColumnsCount - 1)
                    ReDim Preserve dgridata_1(1)(lngColumnsCount - 1)
                    ReDim Preserve dgridata_1(2)(lngColumnsCount - 1)
                    ReDim Preserve dgridata_2(0)(lngColumnsCount - 1)
                    ReDim Preserve dgridata_2(1)(lngColumnsCount - 1)
                    ReDim Preserve dgridata_2(2)(lngColumnsCount - 1)
                    '******************************************************************************************
                    'order matrix in increasing order
                    If Not Matrix.SortMatrixRankOnePass(dgridata_1, 0, 2) Then Err.Raise(-2147221503)
                    If Not Matrix.SortMatrixRankOnePass(dgridata_2, 0, 2) Then Err.Raise(-2147221503)
                    ' The three sums are the cross product of the rank rows and the sum of squares
                    ' of each rank row.
                    Dim sum_rank As Double = 0
                    Dim sum_rank_1 As Double = 0
                    Dim sum_rank_2 As Double = 0
                    For Row = 0 To lngColumnsCount - 1
                        sum_rank = sum_rank + (dgridata_1(2)(Row) * dgridata_2(2)(Row))
                        sum_rank_1 = sum_rank_1 + (dgridata_1(2)(Row) * dgridata_1(2)(Row))
                        sum_rank_2 = sum_rank_2 + (dgridata_2(2)(Row) * dgridata_2(2)(Row))
                    Next Row
                    ' X is n times the squared mean rank, since ranks 1..n average (n+1)/2. Y is
                    ' the correlation of the two rank rows. For n = 4, X = 4*2.5*2.5 = 25;
                    ' identical rankings give sums of 30, so Y = (30-25)/sqrt(5*5) = 1.
                    X = lngColumnsCount * ((lngColumnsCount + 1) / 2) * ((lngColumnsCount + 1) / 2)
                    Y = (sum_rank - X) / Math.Sqrt((sum_rank_1 - X) * (sum_rank_2 - X))

                    ' Descriptive statistics are output only when at least one statistic is
                    ' checked.
                    If Me.lstStatistic.CheckedItems.Count > 0 Then
                        '==========================================================================
                        'OUTPUT DESCRIPTIVE STATISTIC
                        '--------------------------------------------------------------------------
                        s1 = ""
                        With rtbOutput
                            .SelectedText = vbNewLine
                            .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                            .SelectedText = VST.mainres.GetString("test.stat") & vbNewLine
                            .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                            ' One row per statistic follows, with one tab-separated column for
                            ' each sample.
                            .SelectedText = vbTab & strSampleName(0) & vbTab & strSampleName(1) & vbNewLine
                        End With
                        For Each s In Me.lstStatistic.CheckedItems
                            'format TREEXp
                            s1 = s1 & s.Text & vbTab
                            For idxn = 0 To 1
                                ' The range is built from the scratch column header, for example
                                ' A1:A12 for column 0 with 12 pairs.
                                datarange = VstSheetXp.GetColumnAutoText(idxn) & "1:" & VstSheetXp.GetColumnAutoText(idxn) & VstSheetXp.RowCount.ToString
                                Try
                                    ' Every statistic is computed by assigning a formula to the
                                    ' scratch cell and reading back its evaluated Value, so one
                                    ' cell serves all statistics and both samples.
                                    Select Case s.Name
                                        Case STAT.CommonStatistic.CSS
                                            CellXp.Formula = "DEVSQ(" & datarange & ")"
                                        Case STAT.CommonStatistic.CV
                                            ' CV is the standard deviation over the mean, times
                                            ' 100; a stdev of 2 and a mean of 8 give 25.
                                            CellXp.Formula = "STDEV(" & datarange & ")"
                                            dblValue = Val(CellXp.Value)
                                            CellXp.Formula = "AVERAGE(" & datarange & ")"
                                            dblValue = dblValue / Val(CellXp.Value) * 100
                                            'to avoid excel error
                                            CellXp.Formula = ""
                                            CellXp.Value = dblValue
                                        Case STAT.CommonStatistic.GMEAN
                                            CellXp.Formula = "GEOMEAN(" & datarange & ")"
                                        Case STAT.CommonStatistic.HMEAN
                                            CellXp.Formula = "HARMEAN(" & datarange & ")"
                                        Case STAT.CommonStatistic.KURT
                                            CellXp.Formula = "KURT(" & datarange & ")"
                                        Case STAT.CommonStatistic.MAX
                                            CellXp.Formula = "MAX(" & datarange & ")"
                                        Case STAT.CommonStatistic.MEAN
                                            CellXp.Formula = "AVERAGE(" & datarange & ")"
                                        Case STAT.CommonStatistic.MEDIAN
                                            CellXp.Formula = "MEDIAN(" & datarange & ")"
                                        Case STAT.CommonStatistic.MIN
                                            CellXp.Formula = "MIN(" & datarange & ")"
                                        Case STAT.CommonStatistic.MODE
                                            CellXp.Formula = "MODE(" & datarange & ")"
                                        Case STAT.CommonStatistic.N
                                            ' N is the row count minus blanks, so 12 rows with 2
                                            ' blanks gives 10.
                                            CellXp.Formula = "COUNTBLANK(" & datarange & ")"
                                            dblValue = VstSheetXp.RowCount - CInt(Val(CellXp.Value))
                                            'to avoid excel error
                                            CellXp.Formula = ""
                                            CellXp.Value = dblValue
                                        Case STAT.CommonStatistic.NMISS
                                            CellXp.Formula = "COUNTBLANK(" & datarange & ")"
                                        Case STAT.CommonStatistic.NOBS
                                            'to avoid excel error
                                            CellXp.Formula = ""
                                            ' NOBS is the scratch sheet's row count, which here
                                            ' equals the pair count.
                                            CellXp.Value = Val(VstSheetXp.RowCount)
                                            'excel doesn't have obs unit
                                        Case STAT.CommonStatistic.P1
                                            CellXp.Formula = "PERCENTILE(" & datarange & ",0.01)"
                                        Case STAT.CommonStatistic.P10
                                            CellXp.Formula = "PERCENTILE(" & datarange & ",0.1)"
                                        Case STAT.CommonStatistic.P5
                                            CellXp.Formula = "PERCENTILE(" & datarange & ",0.05)"
                                        Case STAT.CommonStatistic.P90
                                            CellXp.Formula = "PERCENTILE(" & datarange & ",0.90)"
                                        Case STAT.CommonStatistic.P95
                                            CellXp.Formula = "PERCENTILE(" & datarange & ",0.95)"
                                        Case STAT.CommonStatistic.P99
                                            CellXp.Formula = "PERCENTILE(" & datarange & ",0.99)"
                                        Case STAT.CommonStatistic.Q1
                                            CellXp.Formula = "QUARTILE(" & datarange & ",1)"
                                        Case STAT.CommonStatistic.Q3
                                            CellXp.Formula = "QUARTILE(" & datarange & ",3)"
                                        Case STAT.CommonStatistic.RANGE
                                            ' Range is the maximum minus the minimum, worked out
                                            ' from two successive formulas.
                                            CellXp.Formula = "MAX(" & datarange & ")"
                                            dblValue = Val(CellXp.Value)
                                            CellXp.Formula = "MIN(" & datarange & ")"
                                            dblValue = dblValue - Val(CellXp.Value)
                                            'to avoid excel error
                                            CellXp.Formula = ""
                                            CellXp.Value = dblValue
                                        Case STAT.CommonStatistic.SKEW
                                            CellXp.Formula = "SKEW(" & datarange & ")"
                                        Case STAT.CommonStatistic.STDDEV
                                            CellXp.Formula = "STDEV(" & datarange & ")"
                                        Case STAT.CommonStatistic.STDDEVP
                                            CellXp.Formula = "STDEVP(" & datarange & ")"
                                        Case STAT.CommonStatistic.STDERR
                                            ' Sum divided by average recovers the count, and stdev
                                            ' over its square root gives the standard error. A sum
                                            ' of 30 and an average of 5 give n = 6, so a stdev of
                                            ' 3 yields 3/sqrt(6).
                                            CellXp.Formula = "SUM(" & datarange & ")"
                                            dblValue = Val(CellXp.Value)
                                            CellXp.Formula = "AVERAGE(" & datarange & ")"
                                            dblValue /= Val(CellXp.Value)
                                            CellXp.Formula = "STDEV(" & datarange & ")"
                                            dblValue = Val(CellXp.Value) / Math.Sqrt(dblValue)
                                            'to avoid excel error
                                            CellXp.Formula = ""
                                            CellXp.Value = dblValue
                                        Case STAT.CommonStatistic.SUM
                                            CellXp.Formula = "SUM(" & datarange & ")"
                                        Case STAT.CommonStatistic.USS
                                            CellXp.Formula = "SUMSQ(" & datarange & ")"
                                        Case STAT.CommonStatistic.VAR
                                            CellXp.Formula = "VAR(" & datarange & ")"
                                        Case STAT.CommonStatistic.VARP
                                            CellXp.Formula = "VARP(" & datarange & ")"
                                    End Select
                                    ' Count-like statistics are printed with no decimals; all
                                    ' others use the dialog's number format.
                                    If s.IsInteger Then
                                        s1 = s1 & FormatNumber(Val(CellXp.Value), 0) & vbTab
                                    Else
                                        s1 = s1 & FormatNumber(Val(CellXp.Value), lngDigitAfterDecimal, DecimalSeparator, NegativeNumber, GroupDigitsDelimiter) & vbTab
                                    End If
                                Catch ex As Exception
                                    ' An evaluation error that the engine reports as a CalcError
                                    ' is shown as its own text; any other failure prints the
                                    ' **ERROR** marker, and the remaining cells still run.
                                    If TypeOf CellXp.Value Is FarPoint.CalcEngine.CalcError Then
                                        s1 = s1 & CellXp.Value.ToString & vbTab
                                    Else
                                        s1 = s1 & "**ERROR**" & vbTab
                                    End If
                                End Try
                            Next idxn
                            s1 = s1 & vbNewLine
                        Next s
                        rtbOutput.SelectedText = s1
                        s1 = ""
                    End If

                    With rtbOutput
                        .SelectedText = vbNewLine
                        .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                        ' The test block is headed by the dialog title, indented by seven spaces.
                        .SelectedText = New String(" "c, 7) & Me.Text & vbNewLine
                        .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                        .SelectedText = vbTab & strSampleName(0) & " x " & strSampleName(1) & vbNewLine
                    End With
                    s1 = ""

                    '==========================================================================
                    'OUTPUT STATISTICAL TEST
                    '--------------------------------------------------------------------------
                    s1 = s1 & VST.mainres.GetString("test.type") & vbTab
                    If Alternative = STAT.AlternativeHypothesis.TwoSided Then
                        s1 = s1 & VST.mainres.GetString("test.hypothesis.two-sided") & vbNewLine
                    ElseIf Alternative = STAT.AlternativeHypothesis.RightSided Then
                        s1 = s1 & VST.mainres.GetString("test.hypothesis.right-sided") & vbNewLine
                    ElseIf Alternative = STAT.AlternativeHypothesis.LeftSided Then
                        s1 = s1 & VST.mainres.GetString("test.hypothesis.left-sided") & vbNewLine
                    End If
                    ' The reported n is the number of pairs that were actually used.
                    s1 = s1 & VST.mainres.GetString("test.nb") & vbTab & lngColumnsCount & vbNewLine
                    dblValue = Y
                    s1 = s1 & VST.mainres.GetString("test.stat.rho") & vbTab & FormatNumber(dblValue, lngDigitAfterDecimal, DecimalSeparator, NegativeNumber, GroupDigitsDelimiter) & vbNewLine
                    s1 = s1 & "Distribution" & vbTab & VST.mainres.GetString("test.approx.student") & vbNewLine
                    ' The t approximation is rho*sqrt((n-2)/(1-rho^2)); rho = 0.6 with n = 12
                    ' gives 0.6*sqrt(10/0.64), about 2.372.
                    dblValue = dblValue * Math.Sqrt((lngColumnsCount - 2) / (1 - dblValue * dblValue))
                    s1 = s1 & VST.mainres.GetString("test.stat.t") & vbTab & FormatNumber(dblValue, lngDigitAfterDecimal, DecimalSeparator, NegativeNumber, GroupDigitsDelimiter) & vbNewLine
                    ' The CDF uses n-2 degrees of freedom and a tail count of 1 or 2 set by the
                    ' chosen hypothesis.
                    dblpvalue = CDbl(mpc.tCDF(dblValue, lngColumnsCount - 2, dDegreeFreedom))
                    ' When t points away from the one-sided alternative, the complement is used: a
                    ' right-sided test with t = -1.5 reports 1 minus the returned value.
                    If (Alternative = STAT.AlternativeHypothesis.RightSided And (dblValue < 0)) Or (Alternative = STAT.AlternativeHypothesis.LeftSided And (dblValue > 0)) Then
                        dblpvalue = 1 - dblpvalue
                    End If
                    Select Case Alternative
                        Case STAT.AlternativeHypothesis.LeftSided
                            ' The null is rejected when the p-value falls below the level, so 0.03
                            ' against 0.05 rejects.
                            Rejected = (dblpvalue < ConfidenceLevel)
                        Case Else
                            Rejected = (dblpvalue < ConfidenceLevel)
                    End Select
                    s1 = s1 & VST.mainres.GetString("test.p-value") & vbTab & FormatNumber(dblpvalue, lngDigitAfterDecimal, DecimalSeparator, NegativeNumber, GroupDigitsDelimiter) & vbNewLine
                    s1 = s1 & VST.mainres.GetString("test.alpha") & vbTab & FormatPercent(ConfidenceLevel, 0) & vbNewLine
                    s1 = s1 & "Conclusion" & vbTab & VST.mainres.GetString(IIf(Rejected, "test.hypothesis.reject", "test.hypothesis.accept").ToString) & vbNewLine
                    If Rejected Then
                        ' The localized conclusion stores line breaks as the two characters \n,
                        ' and these are turned into real new lines here.
                        s1 = s1 & vbTab & localres.GetString("out.conclusion").Replace("\n", vbNewLine) & FormatPercent(ConfidenceLevel, 0) & VST.mainres.GetString("test.level") & vbNewLine
                    End If
                    rtbOutput.SelectedText = s1
                    s1 = ""
                Next ISerie
                ' The source sheet reference is released once every series is done.
                SheetXp = Nothing

                rtbOutput.SelectedText = vbNewLine

                ' The report window attached to the selected combo item is used; when none is
                ' attached, a new report is created.
                Report = CType(cboWindow.SelectedItem, XData).Data
                If Report Is Nothing Then Report = VST.fMainForm.NewReport(False)
                With Report
                    ' RTF mode copies formatting and indents the whole output; plain mode appends
                    ' only the text.
                    If VST.optReportRTF Then
                        rtbOutput.SelectionStart = 0
                        rtbOutput.SelectionLength = Len(rtbOutput.Rtf)
                        ' Both indents are derived from the report's LeftMargin, so a LeftMargin
                        ' of 20 gives 1134 on each side.
                        rtbOutput.SelectionIndent = CShort(567 * .LeftMargin / 10)
                        rtbOutput.SelectionRightIndent = CShort(567 * .LeftMargin / 10)
                        ' The caret is moved to the end, so each run is appended after earlier
                        ' results instead of replacing them.
                        .rtfReport.SelectionStart = .rtfReport.TextLength
                        .rtfReport.SelectedRtf = rtbOutput.Rtf
                    Else
                        .rtfReport.SelectionStart = .rtfReport.TextLength
                        .rtfReport.SelectedText = rtbOutput.Text
                    End If
                    ' The report is flagged as changed, so it counts as modified after the append.
                    .ChangeMade = True
                End With
                If VST.optNotificationNewReport Then
                    ' The sound plays only when the new-report notification option is on.
                    VST.PlaySound(VST.gsNotificationNewReport, 1, 3)
                End If

                '================================
                'RESULT ALREADY COMPLETED
                'CLOSE THIS FORM
                '--------------------------------
                DialogResult = Windows.Forms.DialogResult.OK
            Catch ex0 As Exception
                ' Every failure raised above, including the validation raises inside the loop,
                ' ends here and is reported through SetMessage.
                VST.SetMessage(ex0)
                DialogResult = Windows.Forms.DialogResult.Cancel
            Finally
                ' Layout is resumed only when the book was obtained, so a failure before the
                ' suspend does not touch it.
                If SuspendedBook IsNot Nothing Then SuspendedBook.vspBook.ResumeLayout()
                ' The form closes in every outcome, so a failed run cannot be retried without
                ' reopening the dialog.
                Me.Close()
            End Try
        End If
    End Sub

#End Region

End Class
