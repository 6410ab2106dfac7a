' Runs a two-sample rank-sum test from the dialog's selections and appends the formatted result to
' a report window. Clicking OK first validates the column lists, the data/factor pair, the two
' factor levels and the significance level, and leaves the dialog open on the first problem it
' finds. It then builds each series of two groups. A series is either one pairing of a first-list
' column with a second-list column, or one data column split by two chosen factor levels. For each
' series it copies the numeric values into a scratch sheet, ranks them together and derives rank
' sums, U, W and a normal-approximation z, with optional tie and continuity corrections. All text
' is built in an off-screen rich text box and copied into the report only at the end, so a failure
' in any series leaves the report untouched, and once the analysis starts the dialog always
' closes, with OK or Cancel.
#Region " Imports "

Imports EntisoftTools2_0

#End Region

Partial Public Class frmNonParamMW
    Inherits System.Windows.Forms.Form

#Region " cmdOK_Click "

    ''' <summary>
    ''' Validation runs in a fixed order, and each failure returns before the Try block. The dialog
    ''' therefore stays open with the offending control focused and flagged through ActivateTimer.
    ''' Only when every check passes does the method run the analysis and close the form.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' While the license reports expired, OK does nothing at all: no message, no analysis, and
        ' the dialog is not closed.
        If VST.CurrentLicense.Expired Then Exit Sub

        ' Column mode needs both lists filled, so one filled and the other empty is refused here
        ' and in the next branch. When all four lists are empty, every check passes and the run
        ' writes a report that holds only the headers, because no series is built.
        If lstVariable1.Items.Count = 0 And lstVariable2.Items.Count > 0 Then

            Me.tabOptions.SelectedTab = tbpData

            With Me.exbData

                .Groups("egpColumn").Selected = True

                lstVariable1.Focus()

                MsgBox(mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)

                ActivateTimer(lstVariable1)

            End With

        ElseIf lstVariable2.Items.Count = 0 And lstVariable1.Items.Count > 0 Then

            Me.tabOptions.SelectedTab = tbpData

            With Me.exbData

                .Groups("egpColumn").Selected = True

                lstVariable2.Focus()

                MsgBox(mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)

                ActivateTimer(lstVariable2)

            End With

        ElseIf lstData.Items.Count = 0 And lstFactor.Items.Count > 0 Then

            ' Factor mode likewise needs at least one data column and a factor column. Only index
            ' 0 of the factor list is ever read, so a single factor column drives the split.
            Me.tabOptions.SelectedTab = tbpData

            With Me.exbData

                .Groups("egpFactor").Selected = True

                lstData.Focus()

                MsgBox(mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)

                ActivateTimer(lstData)

            End With

        ElseIf lstData.Items.Count > 0 And lstFactor.Items.Count = 0 Then

            Me.tabOptions.SelectedTab = tbpData

            With Me.exbData

                .Groups("egpFactor").Selected = True

                lstFactor.Focus()

                MsgBox(mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)

                ActivateTimer(lstFactor)

            End With

            ' Option

        ElseIf CVal(txtLevel.Text) < 0 Or CVal(txtLevel.Text) > 1 Then

            ' The level is α. The values 0 and 1 themselves pass, and anything outside that range
            ' is refused, with the text selected so it can be retyped at once.
            Me.tabOptions.SelectedTab = tbpHypothesis

            MsgBox(mainres.GetString("value.nonvalid"), MsgBoxStyle.Information)

            txtLevel.Focus()

            txtLevel.SelectAll()

            ActivateTimer(txtLevel, Nothing)

            ' No Error

        Else

            ' Every selected variable is checked before any work starts. The first one whose
            ' IsEmpty is true is selected in its list and the method returns, so a run never
            ' begins with one of those variables.
            Dim i As Variable

            ' column
            For Each i In lstVariable1.Items

                If i.IsEmpty Then

                    Me.tabOptions.SelectedTab = tbpData

                    With Me.exbData

                        .Groups("egpColumn").Selected = True

                        MsgBox(mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)

                        lstVariable1.SelectedItem = i

                        ActivateTimer(lstVariable1)

                    End With

                    Exit Sub

                End If

            Next

            For Each i In lstVariable2.Items

                If i.IsEmpty Then

                    Me.tabOptions.SelectedTab = tbpData

                    With Me.exbData

                        .Groups("egpColumn").Selected = True

                        MsgBox(mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)

                        lstVariable2.SelectedItem = i

                        ActivateTimer(lstVariable2)

                    End With

                    Exit Sub

                End If

            Next

            ' factor
            For Each i In lstData.Items

                If i.IsEmpty Then

                    Me.tabOptions.SelectedTab = tbpData

                    With Me.exbData

                        .Groups("egpFactor").Selected = True

                        MsgBox(mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)

                        lstData.SelectedItem = i

                        ActivateTimer(lstData)

                    End With

                    Exit Sub

                End If

            Next

            ' In factor mode, both level combos must have entries and must point at different
            ' items, since identical indices would make both groups the same subset. Two combos
            ' that both have nothing selected also compare equal here and are refused.
            If lstFactor.Items.Count > 0 Then

                i = CType(lstFactor.Items(0), Variable)

                If i.IsEmpty Then

                    Me.tabOptions.SelectedTab = tbpData

                    With Me.exbData

                        .Groups("egpFactor").Selected = True

                        MsgBox(mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)

                        lstFactor.SelectedItem = i

                        ActivateTimer(lstFactor)

                    End With

                    Exit Sub

                End If

                If cboSample1.Items.Count = 0 Then

                    Me.tabOptions.SelectedTab = tbpData

                    With Me.exbData

                        .Groups("egpFactor").Selected = True

                        MsgBox(mainres.GetString("variable.sample1.empty"), MsgBoxStyle.Information)

                        cboSample1.Focus()

                        ActivateTimer(cboSample1, Nothing)

                        Exit Sub

                    End With

                ElseIf cboSample2.Items.Count = 0 Then

                    Me.tabOptions.SelectedTab = tbpData

                    With Me.exbData

                        .Groups("egpFactor").Selected = True

                        MsgBox(mainres.GetString("variable.sample2.empty"), MsgBoxStyle.Information)

                        cboSample2.Focus()

                        ActivateTimer(cboSample2, Nothing)

                        Exit Sub

                    End With

                ElseIf cboSample1.SelectedIndex = cboSample2.SelectedIndex Then

                    Me.tabOptions.SelectedTab = tbpData

                    With Me.exbData

                        .Groups("egpFactor").Selected = True

                        MsgBox(mainres.GetString("variable.sample2=sample1"), MsgBoxStyle.Information)

                        cboSample2.Focus()

                        ActivateTimer(cboSample2, Nothing)

                        Exit Sub

                    End With

                End If

            End If

            ' Declared outside the Try so that Finally can resume the grid's layout even when the
            ' run fails. It stays Nothing if the active MDI child cannot be read, and Finally then
            ' skips it.
            Dim SuspendedBook As frmBook = Nothing
            Try

                Cursor.Current = Cursors.WaitCursor

                Dim rtfResult As New RichTextBox

                fMainForm.stbMain.Panels("cbtStatusMsg").Text = Me.Text.Trim.ToUpper & " running..."

                ' Layout of the active book's grid is suspended while values are read from it.
                ' Later reads of the book go through fMainForm.ActiveMdiChild again rather than
                ' through this variable.
                SuspendedBook = CType(fMainForm.ActiveMdiChild, frmBook)
                SuspendedBook.vspBook.SuspendLayout()

                '---------------------------------------

                Dim nDigitsAfterDecimal As Integer = cboDigitsAfterDecimal.SelectedIndex - 1
                ' The digits combo is offset by one. Its first entry gives -1, which FormatNumber
                ' treats as the regional default; the second gives 0 digits, the third 1, and so
                ' on. The other three combos hold FormatSetting items whose Constant is passed
                ' straight to FormatNumber.
                Dim nLeadingDigit As TriState = CType(cboLeadingDigit.SelectedItem, FormatSetting).Constant
                Dim nGroupDigits As TriState = CType(cboGroupDigits.SelectedItem, FormatSetting).Constant
                Dim nNegativeNumbers As TriState = CType(cboNegativeNumbers.SelectedItem, FormatSetting).Constant

                Dim objMath As New MathProbabilityClass

                Dim sdSerie As SERIE

                Dim arlSerie As New ArrayList

                Dim ahHypothesis As AlternativeHypothesis

                Dim dblDegOfFreedom As Object
                Dim nTails As Tails

                Dim vlResult As Object
                Dim crInput As FarPoint.Win.Spread.Cell

                Dim nCount, j, nSampleLoop, nTemp As Integer

                Dim nSample, nGroup As Integer

                Dim dblAs As Double

                Dim dblW As Double
                Dim dblVarCorr As Double
                ' Declared outside the series loop, so it keeps its value from one series to the
                ' next. It stays 0 for every series when the continuity box is unchecked, and is
                ' reassigned on each pass when the box is checked.
                Dim dblCont As Double
                Dim dblProb As Double
                Dim bolHypothesis As Boolean
                Dim strConclusion As String
                Dim strH1 As String
                Dim strGroupLabelReport As String
                Dim strFactorLabel As String

                Dim shSheetView As FarPoint.Win.Spread.SheetView

                Dim strCI As String

                ' output
                Dim dblZ As Double
                Dim strR As String
                '------------------------------------------------------

                With rtfResult

                    ' LoadFile replaces the box's contents, so it has to run before anything is
                    ' inserted. All later text is added through SelectedText at the caret, after
                    ' whatever the loaded file put there.
                    If cboTabStop.Items.Count > 0 Then .LoadFile(Global.GaldaNex.Library.RichText.VST.TabStopConvert(cboTabStop))

                    ' select font
                    .SelectedText = "¤" & vbCrLf
                    If optLogVSTHeader = True Then
                        .SelectedText = SetLogHeader() & vbCrLf
                    End If

                    ' Each heading is written by switching SelectionFont to bold, inserting the
                    ' text, and switching back to regular. A font set on an empty selection
                    ' applies to the text inserted next, so the order of these pairs decides which
                    ' text is bold.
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

                    ' The group description lists the column-mode pairs when the first column list
                    ' has items, and otherwise the data columns with the two factor levels. When
                    ' both modes are filled, only the column-mode groups are described here,
                    ' although series for both modes are run below.
                    strGroupLabelReport = ""

                    If lstVariable1.Items.Count > 0 Then

                        strGroupLabelReport &= mainres.GetString("dialog.groups-by-column") & vbCrLf
                        For Each i In lstVariable1.Items
                            strGroupLabelReport &= vbTab & i.ColumnLabel & vbCrLf
                        Next

                        For Each i In lstVariable2.Items
                            strGroupLabelReport &= vbTab & vbTab & i.ColumnLabel & vbCrLf
                        Next

                    ElseIf lstData.Items.Count > 0 Then

                        strGroupLabelReport &= mainres.GetString("dialog.groups-by-factor") & vbCrLf
                        For Each i In lstData.Items
                            strGroupLabelReport &= vbTab & i.ColumnLabel & vbCrLf
                        Next

                        i = CType(lstFactor.Items(0), Variable)
                        strGroupLabelReport &= vbTab & vbTab & i.ColumnLabel & ": " & cboSample1.SelectedItem.ToString & vbCrLf
                        strGroupLabelReport &= vbTab & vbTab & i.ColumnLabel & ": " & cboSample2.SelectedItem.ToString & vbCrLf

                    End If

                    .SelectedText = strGroupLabelReport
                    strGroupLabelReport = ""

                End With


                ' Series are numbered with the column pairs first. With 2 columns in the first
                ' list, 3 in the second and 2 data columns, indices 0 to 5 are the 2 × 3 pairs,
                ' and 6 and 7 are the data columns split by factor.
                Dim nSerieCount As Integer = lstVariable1.Items.Count * lstVariable2.Items.Count

                Dim nSerie As Integer = nSerieCount + lstData.Items.Count

                ' Pairs are stored with the first-list column as the outer loop. In the example
                ' above, index 4 is first-list column 1 with second-list column 1 (1 × 3 + 1).
                For nCount = 0 To lstVariable1.Items.Count - 1
                    For j = 0 To lstVariable2.Items.Count - 1

                        sdSerie.i = CType(lstVariable1.Items(nCount), Variable)
                        sdSerie.j = CType(lstVariable2.Items(j), Variable)

                        arlSerie.Add(sdSerie)

                    Next
                Next

                ' Of these settings, only ahHypothesis is read later. It chooses the continuity
                ' sign, the tail used for the p-value, and whether the critical value uses α/2.
                If rdbHypLeftSided.Checked Then

                    ahHypothesis = AlternativeHypothesis.LeftSided
                    dblDegOfFreedom = 1
                    nTails = Tails.OneTailed

                ElseIf rdbHypRightSided.Checked Then

                    ahHypothesis = AlternativeHypothesis.RightSided
                    dblDegOfFreedom = 1
                    nTails = Tails.OneTailed

                ElseIf rdbHypTwoSided.Checked Then

                    ahHypothesis = AlternativeHypothesis.TwoSided
                    dblDegOfFreedom = 2
                    nTails = Tails.TwoTailed

                End If

                ' α is read once and used for every series. It feeds the interval label, the
                ' p-value decision, the critical value and the conclusion text.
                Dim dblLevel As Double = STAT.CVal(txtLevel.Text)

                ' gestione dati
                Dim shDataSheet As FarPoint.Win.Spread.SheetView = CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet

                ' Each pass builds one series into fresh arrays and a fresh scratch sheet, then
                ' appends that series' full section to rtfResult. An error raised in any pass
                ' abandons the whole run.
                For nSerieLoop As Integer = 0 To nSerie - 1

                    ' costruzione foglio
                    shSheetView = New FarPoint.Win.Spread.SheetView
                    ' The scratch sheet has as many rows as the data sheet's last non-empty data
                    ' row plus one, and each value keeps its source row. Group 0 therefore fills
                    ' column 0 and group 1 fills column 1, with blanks wherever a row gave that
                    ' group no numeric value.
                    shSheetView.RowCount = shDataSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                    shSheetView.ColumnCount = 10
                    ' crInput (row 0, column 9) lies outside the two columns the formulas read, so
                    ' writing results there does not change the ranges being measured.
                    crInput = shSheetView.Cells(0, 9)

                    Dim nGroupSize(1) As Integer

                    ' Row 0 holds the pooled values, row 1 the group code 0 or 1, and row 2 later
                    ' the ranks. Each source row adds at most one value to each group, so 2 ×
                    ' RowCount slots are enough; they are trimmed to nIndex once reading is done.
                    Dim dblRank As Double()()
                    dblRank = CType(Array.CreateInstance(GetType(Double()), 3), Double()())

                    For nSampleLoop = 0 To 2
                        dblRank(nSampleLoop) = CType(Array.CreateInstance(GetType(Double), 2 * shSheetView.RowCount), Double())
                    Next

                    Dim dblSum(1) As Double

                    Dim strGroup(1) As String

                    ' Holds one counter per run of tied values. The number of runs cannot exceed
                    ' RowCount, because each run needs at least two of at most 2 × RowCount
                    ' values.
                    Dim nTiesSeriesCount(shSheetView.RowCount - 1) As Integer

                    ' nAt counts group 0 values, nGroupOccurrences counts group 1 values, and
                    ' nIndex is their total, which is also the next free slot in dblRank.
                    Dim nAt As Integer = 0

                    Dim nGroupOccurrences As Integer = 0

                    Dim nIndex As Integer = 0

                    Dim nTiesCount As Integer = 0

                    Dim nGroupLabel As String

                    ' Column pairs: in each row, a numeric cell of the first column joins group 0
                    ' and a numeric cell of the second column joins group 1. Cells that IsNumeric
                    ' rejects are skipped, so the two columns need not be the same length.
                    If nSerieLoop < nSerieCount Then

                        sdSerie = CType(arlSerie.Item(nSerieLoop), SERIE)

                        nGroup = sdSerie.i.ColumnIndex
                        nSample = sdSerie.j.ColumnIndex

                        strGroup(0) = sdSerie.i.ColumnLabel
                        strGroup(1) = sdSerie.j.ColumnLabel

                        ' Data
                        For nCount = 0 To shDataSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)

                            vlResult = shDataSheet.GetValue(nCount, nGroup)
                            If IsNumeric(vlResult) Then

                                dblAs = CType(vlResult, Double)
                                shSheetView.SetText(nCount, 0, CStr(dblAs))
                                dblRank(0)(nIndex) = dblAs
                                dblRank(1)(nIndex) = 0
                                nAt += 1
                                nIndex += 1

                            End If

                            vlResult = shDataSheet.GetValue(nCount, nSample)
                            If IsNumeric(vlResult) Then

                                dblAs = CType(vlResult, Double)
                                shSheetView.SetText(nCount, 1, CStr(dblAs))
                                dblRank(0)(nIndex) = dblAs
                                dblRank(1)(nIndex) = 1
                                nGroupOccurrences += 1
                                nIndex += 1

                            End If

                        Next

                        Dim strGroupSample(0) As String
                        strGroupSample(0) = "Response"
                        nGroupLabel = "Response"

                    Else ' >= baseseries.count

                        Dim vd As Variable = CType(lstData.Items(nSerieLoop - nSerieCount), Variable)
                        nGroupLabel = vd.ColumnLabel
                        Dim strGroupSample() As String = vd.ColumnLabels
                        vd = Nothing

                        nGroup = CType(lstData.Items(nSerieLoop - nSerieCount), Variable).ColumnIndex
                        nSample = CType(lstFactor.Items(0), Variable).ColumnIndex

                        strGroup(0) = cboSample1.SelectedItem.ToString
                        strGroup(1) = cboSample2.SelectedItem.ToString

                        ' Data
                        For nCount = 0 To shDataSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)

                            ' Factor series: each numeric data cell is assigned by the factor cell
                            ' in the same row. Rows whose factor matches neither chosen level are
                            ' left out of both groups.
                            vlResult = shDataSheet.GetValue(nCount, nGroup)
                            If IsNumeric(vlResult) Then

                                dblAs = CType(vlResult, Double)
                                ' The factor cell is turned into text and compared with the
                                ' ToString of each selected combo item. Group 0 is tested first.
                                strFactorLabel = Convert.ToString(shDataSheet.GetValue(nCount, nSample))

                                ' gruppo dei dati
                                If strFactorLabel = strGroup(0) Then

                                    shSheetView.SetText(nCount, 0, CStr(dblAs))
                                    dblRank(0)(nIndex) = dblAs
                                    dblRank(1)(nIndex) = 0
                                    nAt += 1
                                    nIndex += 1

                                ElseIf strFactorLabel = strGroup(1) Then

                                    shSheetView.SetText(nCount, 1, CStr(dblAs))
                                    dblRank(0)(nIndex) = dblAs
                                    dblRank(1)(nIndex) = 1
                                    nGroupOccurrences += 1
                                    nIndex += 1

                                End If

                            End If

                        Next

                    End If

                    ' Set Variable legend and Report

                    Dim strHypothesis As String = "mu `" & strGroup(0) & "´ = `" & strGroup(1)

                    ' Each series opens with its own heading line, naming the two groups and
                    ' followed by an 80-character rule and the null hypothesis.
                    With rtfResult
                        .SelectedText = vbCrLf & vbCrLf & _
                            Me.Text.Trim & mainres.GetString("out.for")
                        .SelectedText = strGroup(0) & " vs " & strGroup(1) & " "
                        .SelectedText = New String("-"c, 80) & vbCrLf

                        .SelectedText = mainres.GetString("test.hypothesis.null") & strHypothesis
                    End With

                    ' strCI
                    strCI = FormatPercent(1 - dblLevel, 0) & mainres.GetString("test.ci")

                    '-------------------------------------------------------------

                    ' nGroupSize
                    nGroupSize(0) = nAt
                    nGroupSize(1) = nGroupOccurrences

                    ' check nGroupSize.
                    If nAt = 0 Then

                        ' With an empty group the rank statistics cannot be computed, so the user
                        ' is told directly. Err.Raise then sends control to the outer Catch, which
                        ' reports the error and closes the dialog with Cancel; the report window
                        ' gets nothing from this run.
                        MsgBox(mainres.GetString("error.group.empty") & strGroup(0), MsgBoxStyle.Critical)
                        Err.Raise(vbObjectError + 1, , mainres.GetString("error.group.empty") & strGroup(0))

                    ElseIf nGroupOccurrences = 0 Then

                        MsgBox(mainres.GetString("error.group.empty") & strGroup(1), MsgBoxStyle.Critical)
                        Err.Raise(vbObjectError + 1, , mainres.GetString("error.group.empty") & strGroup(1))

                    End If

                    If nIndex < 2 Then

                        MsgBox(mainres.GetString("out.not-enough-data"), MsgBoxStyle.Critical)
                        Err.Raise(vbObjectError + 1, , mainres.GetString("out.not-enough-data"))

                    End If

                    ' Only the first nIndex slots were filled. Trimming each row keeps the unused
                    ' zero slots out of the sort, where they would otherwise be ranked as values.
                    ReDim Preserve dblRank(0)(nIndex - 1)
                    ReDim Preserve dblRank(1)(nIndex - 1)
                    ReDim Preserve dblRank(2)(nIndex - 1)

                    ' sort Rank(0) by value
                    If Not Matrix.SortMatrix(dblRank, 0) Then
                        ' A false return from either sort aborts the run through the Catch, with
                        ' no description. The steps below rely on row 0 being ordered so that
                        ' equal values sit next to each other, on row 1 staying aligned with its
                        ' values, and on row 2 holding each value's rank.
                        Err.Raise(vbObjectError + 1)
                    End If

                    ' sort by values, preserve label
                    If Not Matrix.SortMatrixRank(dblRank, 0, 2) Then
                        Err.Raise(vbObjectError + 1)
                    End If

                    ' 4. dblSum(i)
                    For nCount = 0 To nIndex - 1

                        ' Each position's rank from row 2 is added to the sum of the group coded
                        ' in row 1. For group 0 values {1, 3} and group 1 values {2, 4, 5},
                        ' dblSum(0) = 1 + 3 = 4 and dblSum(1) = 2 + 4 + 5 = 11, which together
                        ' make N(N + 1)/2 = 15.
                        For nSampleLoop = 0 To 1
                            If dblRank(1)(nCount) = nSampleLoop Then
                                dblSum(nSampleLoop) += dblRank(2)(nCount)
                            End If
                        Next

                    Next

                    '-----------------------------------  ties --------------------------------------------
                    ' 5. dblZ

                    dblW = CDbl(nAt) * nGroupOccurrences * (nAt + nGroupOccurrences + 1) / 12

                    ' The variance above is n0 × n1 × (N + 1) / 12. It is computed in Double from
                    ' the first factor, so the product cannot overflow Integer. In the example, 2
                    ' × 3 × 6 / 12 = 3.
                    If chkTies.Checked = True Then

                        ' 1. data sorted by rank / serie value

                        ' 1. ties correction
                        nCount = 0
                        ' The tie scan gives each run of equal neighbours in the sorted values one
                        ' counter, holding the run length t. For 1, 2, 2, 2, 5, the outer step
                        ' finds the first 2 = 2 pair and sets the counter to 1, and the inner loop
                        ' raises it to 3 while walking past the run. nCount then rests on the
                        ' first differing value, and the outer step moves on to the next pair.
                        nTemp = 0
                        Do

                            nCount += 1

                            If dblRank(0)(nCount) = dblRank(0)(nCount - 1) Then

                                nTemp += 1

                                nTiesSeriesCount(nTemp - 1) += 1

                                Do While dblRank(0)(nCount) = dblRank(0)(nCount - 1)

                                    nTiesSeriesCount(nTemp - 1) += 1

                                    nCount += 1

                                    If nCount > nIndex - 1 Then Exit Do

                                Loop

                            End If

                        Loop Until nCount >= nIndex - 1

                        ' With no ties, nTemp is 0 and the array becomes empty. The sum below then
                        ' adds nothing and the variance is left uncorrected.
                        ReDim Preserve nTiesSeriesCount(nTemp - 1)

                        dblVarCorr = 0

                        ' The correction is Σ t(t² − 1) × n0 × n1 / (12 N (N − 1)). For 1, 2, 2, 3
                        ' split two and two, one run of t = 2 gives 2 × 3 = 6, and 6 × 2 × 2 / (12
                        ' × 4 × 3) ≈ 0.167. That lowers the variance from 2 × 2 × 5 / 12 ≈ 1.667
                        ' to 1.5.
                        For nCount = 0 To nTemp - 1
                            dblVarCorr += nTiesSeriesCount(nCount) * (CDbl(nTiesSeriesCount(nCount)) * nTiesSeriesCount(nCount) - 1)
                        Next

                        dblVarCorr = dblVarCorr * nAt * nGroupOccurrences / (12 * CDbl(nIndex) * (nIndex - 1))

                        dblW -= dblVarCorr

                    End If

                    ' From here on, dblW holds the standard deviation of group 0's rank sum rather
                    ' than its variance.
                    dblW = Math.Sqrt(dblW)

                    ' 6. routine continuity

                    If chkContinuity.Checked = True Then

                        ' Two-sided continuity takes the sign of R0 − n0(N + 1)/2, so subtracting
                        ' 0.5 × sign pulls z toward zero, and a rank sum exactly at its
                        ' expectation gets no correction. One-sided tests subtract a fixed +0.5
                        ' (right) or −0.5 (left).
                        Select Case ahHypothesis
                            Case AlternativeHypothesis.TwoSided
                                dblCont = Math.Sign(dblSum(0) - nAt * (nAt + nGroupOccurrences + 1) / 2) * 0.5
                            Case AlternativeHypothesis.RightSided
                                dblCont = 0.5
                            Case AlternativeHypothesis.LeftSided
                                dblCont = -0.5
                        End Select

                    End If

                    ' z compares group 0's rank sum with its expectation n0(N + 1)/2. In the
                    ' example, 4 − 2 × 6 / 2 = −2, so z = −2 / √3 ≈ −1.155, or (−2 + 0.5) / √3 ≈
                    ' −0.866 with the two-sided continuity correction.
                    dblZ = (dblSum(0) - nAt * (nAt + nGroupOccurrences + 1) / 2 - dblCont) / dblW
                    '--------------------------------------------------------------------------------------

                    ' output
                    '-------------------------------------------------------------
                    ' Statistic
                    If lstStatistic.CheckedItems.Count > 0 Then

                        ' The descriptive table has one line per checked statistic, giving the
                        ' value for group 0 and then group 1. Each value is obtained by writing a
                        ' spreadsheet formula into crInput over that group's scratch column and
                        ' reading the result back.
                        strGroupLabelReport = ""

                        With rtfResult
                            .SelectedText = vbCrLf

                            .SelectedText = vbCrLf
                            .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                            .SelectedText = mainres.GetString("test.stat") & vbCrLf
                            .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                            .SelectedText = vbTab & strGroup(0) & vbTab & strGroup(1) & vbCrLf
                        End With

                        Dim objStatistic As Statistic
                        For Each objStatistic In lstStatistic.CheckedItems

                            strGroupLabelReport &= objStatistic.Text & vbTab
                            For nSampleLoop = 0 To 1

                                ' Builds a range from row 1 to the last row of scratch column 0 or
                                ' 1, from the column's header text and RowCount, so it covers
                                ' every row that could hold a value of that group.
                                strH1 = shSheetView.GetColumnAutoText(nSampleLoop) & "1:" & _
                                    shSheetView.GetColumnAutoText(nSampleLoop) & shSheetView.RowCount.ToString

                                ' calcolo statistiche descrittive
                                Try

                                    ' Most cases leave a formula in crInput, and its value is read
                                    ' after the Select. The composite cases evaluate several
                                    ' formulas in turn, then clear the formula and store the final
                                    ' number as a plain value, so the same read works for them
                                    ' too.
                                    Select Case objStatistic.Name

                                        Case CommonStatistic.CSS

                                            crInput.Formula = "DEVSQ(" & strH1 & ")"

                                        Case CommonStatistic.CV

                                            crInput.Formula = "STDEV(" & strH1 & ")"
                                            ' Coefficient of variation as a percentage: standard
                                            ' deviation over mean, times 100. For example, 2 / 8 ×
                                            ' 100 = 25.
                                            dblAs = Val(crInput.Value)

                                            crInput.Formula = "AVERAGE(" & strH1 & ")"
                                            dblAs = dblAs / Val(crInput.Value) * 100

                                            crInput.Formula = ""
                                            crInput.Value = dblAs

                                        Case CommonStatistic.GMEAN

                                            crInput.Formula = "GEOMEAN(" & strH1 & ")"

                                        Case CommonStatistic.HMEAN

                                            crInput.Formula = "HARMEAN(" & strH1 & ")"

                                        Case CommonStatistic.KURT

                                            crInput.Formula = "KURT(" & strH1 & ")"

                                        Case CommonStatistic.MAX

                                            crInput.Formula = "MAX(" & strH1 & ")"

                                        Case CommonStatistic.MEAN

                                            crInput.Formula = "AVERAGE(" & strH1 & ")"

                                        Case CommonStatistic.MEDIAN

                                            crInput.Formula = "MEDIAN(" & strH1 & ")"

                                        Case CommonStatistic.MIN

                                            crInput.Formula = "MIN(" & strH1 & ")"

                                        Case CommonStatistic.MODE

                                            crInput.Formula = "MODE(" & strH1 & ")"

                                        Case CommonStatistic.N

                                            ' N is the row count minus the blanks in the range, so
                                            ' only filled cells count. NOBS below is the row count
                                            ' itself, blanks included, and NMISS is the blanks
                                            ' alone.
                                            crInput.Formula = "COUNTBLANK(" & strH1 & ")"
                                            dblAs = shSheetView.RowCount - CInt(Val(crInput.Value))
                                            crInput.Formula = ""
                                            crInput.Value = dblAs

                                        Case CommonStatistic.NMISS

                                            crInput.Formula = "COUNTBLANK(" & strH1 & ")"

                                        Case CommonStatistic.NOBS

                                            crInput.Formula = ""
                                            crInput.Value = Val(shSheetView.RowCount)

                                        Case CommonStatistic.P1

                                            crInput.Formula = "PERCENTILE(" & strH1 & ",0.01)"

                                        Case CommonStatistic.P10

                                            crInput.Formula = "PERCENTILE(" & strH1 & ",0.1)"

                                        Case CommonStatistic.P5

                                            crInput.Formula = "PERCENTILE(" & strH1 & ",0.05)"

                                        Case CommonStatistic.P90

                                            crInput.Formula = "PERCENTILE(" & strH1 & ",0.90)"

                                        Case CommonStatistic.P95

                                            crInput.Formula = "PERCENTILE(" & strH1 & ",0.95)"

                                        Case CommonStatistic.P99

                                            crInput.Formula = "PERCENTILE(" & strH1 & ",0.99)"

                                        Case CommonStatistic.Q1

                                            crInput.Formula = "QUARTILE(" & strH1 & ",1)"

                                        Case CommonStatistic.Q3

                                            crInput.Formula = "QUARTILE(" & strH1 & ",3)"

                                        Case CommonStatistic.RANGE

                                            crInput.Formula = "MAX(" & strH1 & ")"
                                            dblAs = Val(crInput.Value)

                                            crInput.Formula = "MIN(" & strH1 & ")"
                                            dblAs -= Val(crInput.Value)

                                            crInput.Formula = ""
                                            crInput.Value = dblAs

                                        Case CommonStatistic.SKEW

                                            crInput.Formula = "SKEW(" & strH1 & ")"

                                        Case CommonStatistic.STDDEV

                                            crInput.Formula = "STDEV(" & strH1 & ")"

                                        Case CommonStatistic.STDDEVP

                                            crInput.Formula = "STDEVP(" & strH1 & ")"

                                        Case CommonStatistic.STDERR

                                            ' Standard error: SUM divided by AVERAGE gives the
                                            ' count of values n, for example 30 / 6 = 5. STDEV is
                                            ' then divided by √n.
                                            crInput.Formula = "SUM(" & strH1 & ")"
                                            dblAs = Val(crInput.Value)

                                            crInput.Formula = "AVERAGE(" & strH1 & ")"
                                            dblAs = dblAs / Val(crInput.Value)

                                            crInput.Formula = "STDEV(" & strH1 & ")"
                                            dblAs = Val(crInput.Value) / Math.Sqrt(dblAs)

                                            crInput.Formula = ""
                                            crInput.Value = dblAs

                                        Case CommonStatistic.SUM

                                            crInput.Formula = "SUM(" & strH1 & ")"

                                        Case CommonStatistic.USS

                                            crInput.Formula = "SUMSQ(" & strH1 & ")"

                                        Case CommonStatistic.VAR

                                            crInput.Formula = "VAR(" & strH1 & ")"

                                        Case CommonStatistic.VARP

                                            crInput.Formula = "VARP(" & strH1 & ")"

                                    End Select

                                    ' Statistics flagged as integers print with no decimals. All
                                    ' others use the dialog's four format settings.
                                    If objStatistic.IsInteger Then
                                        strGroupLabelReport &= FormatNumber(Val(crInput.Value), 0) & vbTab
                                    Else
                                        strGroupLabelReport &= FormatNumber(Val(crInput.Value), _
                                            nDigitsAfterDecimal, nLeadingDigit, nNegativeNumbers, nGroupDigits) & vbTab
                                    End If

                                Catch ex As Exception

                                    ' A failure in one statistic affects only its own cell. A
                                    ' spreadsheet calculation error is shown as its own text,
                                    ' anything else as **ERROR**, and the table carries on.
                                    If TypeOf crInput.Value Is FarPoint.CalcEngine.CalcError Then
                                        strGroupLabelReport &= crInput.Value.ToString & vbTab
                                    Else
                                        strGroupLabelReport &= "**ERROR**" & vbTab
                                    End If

                                End Try

                            Next
                            strGroupLabelReport &= vbCrLf
                        Next
                        rtfResult.SelectedText = strGroupLabelReport
                        strGroupLabelReport = ""

                    End If

                    ' Ranks Test
                    With rtfResult
                        .SelectedText = vbCrLf
                        .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                        .SelectedText = mainres.GetString("test.rank.ts") & vbCrLf
                        .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                        .SelectedText = vbTab & "NB" & vbTab & mainres.GetString("test.rank.mean") & vbTab & _
                            mainres.GetString("test.rank.sum") & vbTab & mainres.GetString("test.rank.u") & vbCrLf
                    End With

                    strGroupLabelReport = ""
                    ' The rank table gives, for each group, its size, mean rank, rank sum and U_i
                    ' = R_i − n_i(n_i + 1)/2. In the example, group 0 shows 2, 2, 4, 1 and group 1
                    ' shows 3, 3.667, 11, 5, and the two U values add up to n0 × n1 = 6. Both
                    ' sizes are non-zero here, because empty groups were raised as errors earlier.
                    For nSampleLoop = 0 To 1
                        strGroupLabelReport &= strGroup(nSampleLoop) & vbTab & CStr(nGroupSize(nSampleLoop)) & vbTab

                        dblAs = dblSum(nSampleLoop) / nGroupSize(nSampleLoop)
                        strGroupLabelReport &= FormatNumber(dblAs, nDigitsAfterDecimal, nLeadingDigit, nNegativeNumbers, nGroupDigits) & vbTab

                        dblAs = dblSum(nSampleLoop)
                        strGroupLabelReport &= FormatNumber(dblAs, nDigitsAfterDecimal, nLeadingDigit, nNegativeNumbers, nGroupDigits) & vbTab

                        dblAs = dblSum(nSampleLoop) - nGroupSize(nSampleLoop) * (nGroupSize(nSampleLoop) + 1) / 2

                        strGroupLabelReport &= FormatNumber(dblAs, nDigitsAfterDecimal, nLeadingDigit, nNegativeNumbers, nGroupDigits) & vbCrLf

                    Next
                    rtfResult.SelectedText = strGroupLabelReport & vbCrLf

                    ' distribution of U
                    With rtfResult
                        .SelectedText = vbCrLf
                        .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                        .SelectedText = Me.Text & vbCrLf
                        .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                        If chkContinuity.Checked = True Then
                            .SelectedText = vbTab & mainres.GetString("out.correction.continuity.yes") & vbCrLf
                        Else
                            .SelectedText = vbTab & mainres.GetString("out.correction.continuity.no") & vbCrLf
                        End If

                        .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                    End With

                    strGroupLabelReport = ""

                    ' Z
                    strGroupLabelReport &= "Distribution" & vbTab & mainres.GetString("test.approx.normal") & vbCrLf

                    ' U
                    dblAs = Math.Min(dblSum(0) - nGroupSize(0) * (nGroupSize(0) + 1) / 2, _
                        dblSum(1) - nGroupSize(1) * (nGroupSize(1) + 1) / 2)
                    ' The reported U is the smaller of U_0 and U_1, and W below is the smaller
                    ' rank sum: in the example, U = min(1, 5) = 1 and W = min(4, 11) = 4. Neither
                    ' feeds the p-value, which comes from z alone.
                    strGroupLabelReport &= mainres.GetString("test.stat.u") & vbTab & _
                        FormatNumber(dblAs, nDigitsAfterDecimal, nLeadingDigit, nNegativeNumbers, nGroupDigits) & vbCrLf

                    ' W
                    dblAs = Math.Min(dblSum(0), dblSum(1))
                    strGroupLabelReport &= mainres.GetString("test.stat.w") & vbTab & _
                        FormatNumber(dblAs, nDigitsAfterDecimal, nLeadingDigit, nNegativeNumbers, nGroupDigits) & vbCrLf

                    ' Z
                    dblAs = dblZ
                    strGroupLabelReport &= mainres.GetString("test.stat.z") & vbTab & _
                        FormatNumber(dblAs, nDigitsAfterDecimal, nLeadingDigit, nNegativeNumbers, nGroupDigits) & vbCrLf

                    ' Hypothesis
                    strR = "mu `" & strGroup(0) & "´ - `" & strGroup(1) & "´"

                    ' dblAs holds z at this point. The right-sided p is the upper tail Φ(−z), the
                    ' left-sided p the lower tail Φ(z), and the two-sided p twice the tail beyond
                    ' |z|. For z ≈ −1.155 that is about 0.876 right-sided, 0.124 left-sided and
                    ' 0.248 two-sided.
                    Select Case ahHypothesis

                        Case AlternativeHypothesis.TwoSided
                            dblProb = CType(objMath.NormalCDF(-Math.Abs(dblAs), 0, 1), Double)
                            dblProb = 2 * dblProb
                            ' True sends the report to the branch that rejects the
                            ' alternative. p is two-tailed, so it is compared with α as in
                            ' the one-sided cases.
                            bolHypothesis = (dblProb > dblLevel)
                            strR &= " <> "
                            strConclusion = mainres.GetString("test.mean.different")

                        Case AlternativeHypothesis.RightSided
                            dblProb = CType(objMath.NormalCDF(-dblAs, 0, 1), Double)
                            bolHypothesis = (dblProb > dblLevel)
                            strR &= " > "
                            strConclusion = mainres.GetString("test.mean.greater")

                        Case AlternativeHypothesis.LeftSided
                            dblProb = CType(objMath.NormalCDF(dblAs, 0, 1), Double)
                            bolHypothesis = (dblProb > dblLevel)
                            strR &= " < "
                            strConclusion = mainres.GetString("test.mean.less")

                    End Select

                    strGroupLabelReport &= mainres.GetString("test.p-value") & vbTab & _
                        FormatNumber(dblProb, nDigitsAfterDecimal, nLeadingDigit, nNegativeNumbers, nGroupDigits) & vbCrLf

                    strGroupLabelReport &= mainres.GetString("test.alpha") & vbTab & _
                        FormatPercent(dblLevel, 0) & vbCrLf

                    ' The critical value comes from the inverse normal at 1 − α/2 for two-sided
                    ' tests and 1 − α otherwise, about 1.96 and 1.645 for α = 0.05. It is printed
                    ' for reference only; the decision uses the p-value.
                    If ahHypothesis = AlternativeHypothesis.TwoSided Then
                        dblAs = CType(objMath.NormalInverse(1 - dblLevel / 2, 0, 1), Double)
                    Else
                        dblAs = CType(objMath.NormalInverse(1 - dblLevel, 0, 1), Double)
                    End If

                    strGroupLabelReport &= mainres.GetString("test.critical") & vbTab & _
                        FormatNumber(dblAs, nDigitsAfterDecimal, nLeadingDigit, nNegativeNumbers, nGroupDigits) & vbCrLf

                    ' hypothesis h1
                    strR &= "0"
                    strGroupLabelReport &= mainres.GetString("test.hypothesis.alternative") & vbTab & _
                        strR & vbCrLf

                    '---------------------------------------------------------------------------------------

                    If bolHypothesis = True Then

                        strGroupLabelReport &= "Conclusion" & vbTab & mainres.GetString("test.hypothesis.alternative.reject") & vbCrLf

                    Else

                        strGroupLabelReport &= "Conclusion" & vbTab & mainres.GetString("test.hypothesis.alternative.accept") & vbCrLf

                        ' The explanatory sentence comes from a resource template. \h is replaced
                        ' by the alternative's wording, \0 and \1 by the group labels, and \n by a
                        ' space, so the sentence stays on one line.
                        strConclusion = mainres.GetString("test.comment.4").Replace("\h", strConclusion).Replace("\0", strGroup(0)).Replace("\1", strGroup(1)).Replace("\n", " ")
                        strGroupLabelReport &= vbTab & strConclusion & _
                            FormatPercent(dblLevel, 0) & mainres.GetString("test.level") & vbCrLf
                        strGroupLabelReport &= vbTab & _
                            mainres.GetString("test.comment.another") & strHypothesis & "  vs  " & strR & _
                            mainres.GetString("test.comment.another.2") & Val(dblLevel).ToString

                    End If
                    rtfResult.SelectedText = strGroupLabelReport


                    strGroupLabelReport = ""

                Next
                shDataSheet = Nothing

                rtfResult.SelectedText = vbCrLf

                ' The window combo's selected XData carries the target report form. When its Data
                ' is Nothing, a new report window is created, so the output always has somewhere
                ' to go.
                Report = CType(CType(cboWindow.SelectedItem, XData).Data, frmReport)

                If Report Is Nothing Then

                    Report = fMainForm.NewReport(False)

                End If

                With Report

                    If optReportRTF = True Then
                        ' RTF mode selects the whole result, applies left and right indents
                        ' computed from the report's LeftMargin, and inserts the RTF at the end of
                        ' the report, so the bold headings and fonts are kept.
                        rtfResult.SelectionStart = 0
                        rtfResult.SelectionLength = Len(rtfResult.Rtf)

                        rtfResult.SelectionIndent = CShort((567 * .LeftMargin) / 10)
                        rtfResult.SelectionRightIndent = CShort((567 * .LeftMargin) / 10)

                        .rtfReport.SelectionStart = .rtfReport.TextLength

                        ' inserisce il testo cosi' come e' stato creato con i font e gli stili
                        .rtfReport.SelectedRtf = rtfResult.Rtf

                    Else

                        ' Plain mode appends only the characters at the end of the report,
                        ' dropping all fonts and styles.
                        .rtfReport.SelectionStart = .rtfReport.TextLength

                        ' inserisce il testo solo come puro testo
                        .rtfReport.SelectedText = rtfResult.Text

                    End If

                    .ChangeMade = True

                End With

                If optNotificationNewReport Then PlaySound(gsNotificationNewReport, 1, 3)

                DialogResult = Windows.Forms.DialogResult.OK

            Catch ex As Exception

                ' SetMessage receives any exception, including those raised on purpose above.
                ' Nothing from this run has reached the report by then.
                SetMessage(ex)

                DialogResult = Windows.Forms.DialogResult.Cancel

            Finally
                ' Finally resumes the grid's layout and closes the dialog on both paths.
                ' DialogResult was set to OK or Cancel just before, so the caller can tell which
                ' path was taken.
                If SuspendedBook IsNot Nothing Then SuspendedBook.vspBook.ResumeLayout()

                Me.Close()

            End Try

        End If

    End Sub

#End Region

End Class
