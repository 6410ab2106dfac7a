' Runs a Kruskal–Wallis rank test when OK is pressed, after checking the selected variables and
' the significance level in txtLevel. Each response variable is split into groups by the levels of
' the first factor variable. If columns are chosen in lstData, one more test treats each of those
' columns as a group. For each test the numeric values are ranked, and the per-group rank sums
' give the H statistic, which can be corrected for ties. The p-value and critical value come from
' a chi-square distribution with (used groups − 1) degrees of freedom. Optional descriptive
' statistics are evaluated as formulas on a scratch SheetView, and all text is built in an
' off-screen RichTextBox, then appended to the chosen report or a new one.
Imports GaldaNex.Library.Statistic
Imports EntisoftTools2_0.MathMatrixClass
Imports EntisoftTools2_0.MathProbabilityClass
Imports ADODB
Imports FarPoint.CalcEngine.CalcConvert
Imports GaldaNex.Library.RichText
Imports FarPoint.Win.Spread

Partial Public Class frmNonParamKW
    Inherits System.Windows.Forms.Form

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' With an expired license the click does nothing: no message is shown and the dialog stays
        ' open.
        If VST.CurrentLicense.Expired() Then Return

        '****************************************************************************************
        ' Do some validation first
        '
        ' Make sure there is at least one response variable
        ' Check value of txtLevel
        ' Make sure at least two groups are selected
        ' Check for empty variables
        '****************************************************************************************


        If lstResponse.Items.Count = 0 And lstFactor.Items.Count > 0 Then
        ElseIf lstResponse.Items.Count = 0 And lstData.Items.Count = 0 Then
        Else
            ' The two empty branches above fall through to the error below. That happens when no
            ' response is selected but a factor is, or when neither responses nor group columns
            ' are selected. Every other combination goes on to the next check.
            GoTo Test1
        End If

        ' Each validation failure switches to the page holding the offending control, focuses it
        ' and reports the problem. It then leaves before the Try block, so the dialog stays open
        ' for correction instead of closing.
        tabOptions.SelectedTab = tbpData
        exbData.Groups("egpFactor").Selected = True

        lstResponse.Focus()
        MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
        ActivateTimer(lstResponse)
        Exit Sub

Test1:
        ' A response variable cannot be grouped without a factor, so responses with no factor are
        ' refused.
        If lstResponse.Items.Count > 0 And lstFactor.Items.Count = 0 Then
            tabOptions.SelectedTab = tbpData
            exbData.Groups("egpFactor").Selected = True

            lstFactor.Focus()
            MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
            ActivateTimer(lstFactor)
            Exit Sub
        End If

        ' Group columns form their own test, which needs at least two columns. A count of zero is
        ' allowed because that test is then skipped.
        If lstData.Items.Count = 1 Then
            tabOptions.SelectedTab = tbpData
            exbData.Groups("egpColumn").Selected = True

            lstData.Focus()
            MsgBox(VST.mainres.GetString("select.two.atleast"), MsgBoxStyle.Critical)
            ActivateTimer(lstData)
            Exit Sub
        End If

        ' The significance level is a probability, so anything outside 0 to 1 is refused. For
        ' example, 0.05 passes and 5 does not.
        If CVal(txtLevel.Text) < 0 Or CVal(txtLevel.Text) > 1 Then
            tabOptions.SelectedTab = tbpHypothesis
            MsgBox(VST.mainres.GetString("value.nonvalid"), MsgBoxStyle.Information)
            txtLevel.Focus()
            txtLevel.SelectAll()
            ActivateTimer(txtLevel, Nothing)
            Exit Sub
        End If

        Dim nItem As Variable

        '*************************************************************************************************
        '
        ' Make sure variables do not contain any empty values
        '
        '*************************************************************************************************

        For Each nItem In lstResponse.Items
            ' An empty variable would give a group with no values. The first empty one is selected
            ' in its list so the user can see which variable it is.
            If nItem.IsEmpty Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpFactor").Selected = True

                lstResponse.SelectedItem = nItem
                lstResponse.Focus()
                MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                ActivateTimer(lstResponse)
                Exit Sub
            End If
        Next nItem

        For Each nItem In lstFactor.Items
            If nItem.IsEmpty Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpFactor").Selected = True

                lstFactor.SelectedItem = nItem
                lstFactor.Focus()
                MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                ActivateTimer(lstFactor)
                Exit Sub
            End If
        Next nItem


        For Each nItem In lstData.Items
            If nItem.IsEmpty Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpColumn").Selected = True

                lstData.SelectedItem = nItem
                lstData.Focus()
                MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                ActivateTimer(lstData)
                Exit Sub
            End If
        Next nItem

        ' oBook is declared outside the Try block so that Finally can resume the layout it
        ' suspends, even when the run fails part way.
        Dim oBook As frmBook = Nothing
        Try

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Dim rtfOutput As New System.Windows.Forms.RichTextBox
            fMainForm.stbMain.Panels("cbtStatusMsg").Text = Me.Text.Trim.ToUpper + " running..."
            ' The active MDI child is assumed to be a workbook window. Its layout stays suspended
            ' until the Finally block.
            oBook = CType(fMainForm.ActiveMdiChild, frmBook)
            oBook.vspBook.SuspendLayout()

            ' The first entry of the digits combo maps to −1, which FormatNumber treats as the
            ' regional default. The second entry gives 0 decimals, and so on.
            Dim iDig As Integer = cboDigitsAfterDecimal.SelectedIndex - 1

            Dim tLDig As TriState = CType(cboLeadingDigit.SelectedItem, FormatSetting).Constant
            Dim tGrpDig As TriState = CType(cboGroupDigits.SelectedItem, FormatSetting).Constant
            Dim tNeg As TriState = CType(cboNegativeNumbers.SelectedItem, FormatSetting).Constant

            Dim MathP As New EntisoftTools2_0.MathProbabilityClass

            Dim nAlpha As Double                    ' Type I error
            Dim nNI, nRepGroup, nResp As Integer
            Dim nVal1, nVal2 As Double              ' Temporary variable to store results of statistics
            Dim nBuffer As Double
            Dim nTable()() As Double
            Dim k, C, i, j, notused As Integer
            Dim nNB, nColumn, nColumnDup As Integer

            Dim bRejH0 As Boolean

            Dim Y() As Double

            Dim sBuffer, sKey As String
            Dim sVariable As String
            Dim sVariablesDup() As String
            Dim wsh As SheetView
            Dim sText1, sFormula, sFormula1, sFormula2, sNB As String
            Dim sState() As String

            Dim nVarSampleSize() As Int32

            Dim nTie() As Int32
            Dim nCT As Int32

            Dim nValue() As Object
            Dim nBlock() As Int32

            Dim nCg As Int32

            Dim csi As Statistic
            Dim sHypothesis As String

            ' nAlpha is read again here. The range check above has already ensured it lies between
            ' 0 and 1.
            nAlpha = CVal(txtLevel.Text)
            ReDim nValue(1)

            ' nResp is the number of tests to run: one per response variable, plus one when group
            ' columns are selected. nRepGroup marks where the response tests end, so the
            ' group-column test always comes last.
            If lstData.Items.Count > 0 Then nResp = nResp + 1
            If lstResponse.Items.Count > 0 Then nResp = nResp + lstResponse.Items.Count
            nRepGroup = lstResponse.Items.Count

            ' Only the first factor variable is used. Its distinct levels become the group names
            ' in sState, and nNI is the number of groups.
            If lstFactor.Items.Count > 0 Then
                With CType(lstFactor.Items(0), Variable)
                    sKey = .ColumnLabel
                    If .IsCategory Then
                        sState = .Levels
                    Else
                        '**************************************************************
                        '
                        ' Get group names
                        '
                        '**************************************************************
                        sState = GetColumnLevels(CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, .ColumnIndex)
                    End If
                End With
                ' sState order fixes the group index used everywhere below. Level i is column i of
                ' the scratch sheet and entry i of nBlock and Y.
                nNI = sState.Length
            End If

            '*******************************************************************************
            '
            ' Start producing output in richtextbox
            '
            '*****************************************************************************

            With rtfOutput
                ' When tab-stop choices exist, the RichTextBox is first loaded from the file named
                ' by TabStopConvert. All later text is inserted into that loaded document.
                If cboTabStop.Items.Count > 0 Then _
                .LoadFile(GaldaNex.Library.RichText.VST.TabStopConvert(cboTabStop))

                .SelectedText = "¤" + vbCrLf

                If VST.optLogVSTHeader Then
                    .SelectedText = SetLogHeader() + vbCrLf
                End If

                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = ">>>>>>>>>>>>>>>>  " + (Me.Text).ToUpper + "  <<<<<<<<<<<<<<<<"
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = vbCrLf + vbCrLf

                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                If txtTitle.Text <> "" Then
                    .SelectedText = VST.mainres.GetString("dialog.title")
                    .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                    .SelectedText = txtTitle.Text + vbCrLf
                End If

                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.databook")
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = CType(fMainForm.ActiveMdiChild, frmBook).FileName + vbCrLf

                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.activesheet")
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.SheetName + vbCrLf

                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.variable.selected") + vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)


                sBuffer = ""
            End With

            ' The group list is numbered from 0 in the same order as sState, so the numbers match
            ' the group indices used in the tables.
            If lstFactor.Items.Count > 0 Then
                sBuffer = sBuffer + vbTab + CType(lstFactor.Items(0), Variable).ColumnLabel + vbCrLf

                For i = 0 To nNI - 1
                    sBuffer = sBuffer + vbTab + (i.ToString).PadLeft(8) + "  " + sState(i) + vbCrLf
                Next
                sBuffer = sBuffer + VST.mainres.GetString("out.response") + vbCrLf
                For Each nItem In lstResponse.Items
                    sBuffer = sBuffer + vbTab + nItem.ColumnLabel + vbCrLf
                Next nItem
            End If

            ' i still holds its value from the factor-level loop, or 0 when no factor was listed.
            ' The column groups are therefore numbered on from the factor levels.
            If lstData.Items.Count > 0 Then
                sBuffer = sBuffer + VST.mainres.GetString("out.groups") + vbCrLf
                For Each nItem In lstData.Items
                    sBuffer = sBuffer + vbTab + (i.ToString).PadLeft(8) + "  " + nItem.ColumnLabel + vbCrLf
                    i += 1
                Next nItem
            End If

            rtfOutput.SelectedText = sBuffer
            sBuffer = ""

            '**************************************************************************************
            '
            ' Starts calculations
            '
            '**************************************************************************************

            With CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet

                ' Loop on each response variable

                For nCg = 0 To nResp - 1
                    ' Response iterations come first. The final group-column iteration overwrites
                    ' sState and nNI, so that order must be kept.
                    If nCg < nRepGroup Then
                        ' The row count is the sheet's last non-empty data row plus one, not the
                        ' length of this particular column. Rows with blank or text cells are
                        ' dropped later.
                        nNB = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                        ' nBlock has one extra slot at index nNI that counts every row read. Slots
                        ' 0 to nNI−1 count only numeric values whose factor matched a level.
                        ReDim nBlock(nNI)
                        With CType(lstResponse.Items(nCg), Variable)
                            sVariable = .ColumnLabel
                            sVariablesDup = .ColumnLabels
                        End With
                        ReDim nValue(nNB - 1), nVarSampleSize(nNB - 1)
                        nColumn = CType(lstResponse.Items(nCg), Variable).ColumnIndex
                        nColumnDup = CType(lstFactor.Items(0), Variable).ColumnIndex

                        For i = 0 To nNB - 1
                            nValue(i) = .GetValue(i, nColumn)
                            ' The factor cell is matched to a level by its string form.
                            ' nVarSampleSize keeps the group index per row, or −1 when there is no
                            ' match, and such rows are excluded from ranking below.
                            k = Array.IndexOf(sState, Convert.ToString(.GetValue(i, nColumnDup)))
                            nVarSampleSize(i) = k
                            If k <> -1 AndAlso IsNumeric(nValue(i)) Then nBlock(k) += 1
                            nBlock(nNI) += 1

                        Next i
                    Else
                        ' The row count times the number of columns is only an upper bound for the
                        ' buffers. It is trimmed to the real number of kept cells after the loop.
                        nNB = lstData.Items.Count * (.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1)
                        nNI = lstData.Items.Count
                        ReDim nValue(nNB - 1), nVarSampleSize(nNB - 1)
                        ReDim sState(nNI - 1), nBlock(nNI)

                        ReDim sVariablesDup(0)
                        sVariablesDup(0) = "Response"
                        sVariable = "Response"

                        k = 0

                        For i = 0 To lstData.Items.Count - 1
                            nItem = CType(lstData.Items(i), Variable)
                            nColumn = nItem.ColumnIndex
                            sState(i) = nItem.ColumnLabel
                            For j = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                                ' Cells that are Nothing are skipped entirely. Non-empty text
                                ' cells are still stored, but the IsNumeric test below keeps them
                                ' out of the ranking.
                                If .GetValue(j, nColumn) IsNot Nothing Then
                                    nValue(k) = .GetValue(j, nColumn)
                                    nVarSampleSize(k) = i
                                    k += 1
                                    If IsNumeric(.GetValue(j, nColumn)) Then nBlock(i) += 1
                                    nBlock(nNI) += 1

                                End If
                            Next j
                        Next i
                        ' If no cell was kept, the arrays become zero-length, and the group and
                        ' sample-size checks below stop the run.
                        nNB = k
                        ReDim Preserve nValue(nNB - 1), nVarSampleSize(nNB - 1)
                    End If

                    ' The scratch sheet holds one column per group, then a column with all values
                    ' at index nNI, then a result cell at column nNI+1, row 0. The
                    ' descriptive-statistic formulas are evaluated in that result cell.
                    wsh = New SheetView()
                    wsh.RowCount = nNB
                    wsh.ColumnCount = (nNI + 3)
                    Dim oCell As FarPoint.Win.Spread.Cell = wsh.Cells(0, nNI + 1)


                    sHypothesis = localres.GetString("out.dist.idem")

                    With rtfOutput
                        .SelectedText = vbCrLf + vbCrLf + Me.Text.Trim + VST.mainres.GetString("out.data") + sVariable
                        ' The "by factor" phrase is written only for response variables, because
                        ' the group-column test has no factor.
                        If nCg < nRepGroup Then _
                        .SelectedText = VST.mainres.GetString("out.by") + CType(lstFactor.Items(0), Variable).ColumnLabel


                        .SelectedText = New String("-"c, 80) + vbCrLf


                        .SelectedText = VST.mainres.GetString("test.hypothesis.null") & sHypothesis + vbCrLf + vbCrLf

                    End With

                    '**************************************************************************************
                    '
                    ' Calculate Statistic
                    '
                    '**************************************************************************************

                    ReDim Y(nNI - 1), nTie(nNB - 1), nTable(2)

                    ' Y and nTie were just re-created by the ReDim above, so rank sums and tie
                    ' counts start at zero for each test. nTable holds three parallel columns: 0 =
                    ' value, 1 = group index, 2 = rank.
                    For k = 0 To 2
                        ReDim nTable(k)(nNB - 1)
                    Next

                    C = 0

                    ' Only numeric values with a known group are kept. C counts them, so rows 0 to
                    ' C−1 of nTable and of the scratch sheet are filled densely.
                    For i = 0 To nNB - 1
                        If IsNumeric(nValue(i)) Then
                            j = nVarSampleSize(i)
                            If j <> -1 Then
                                ' Each value goes to row C of its own group column. A group column
                                ' therefore has blanks at the rows that belong to other groups,
                                ' which is why N is computed from COUNTBLANK below.
                                wsh.SetValue(C, j, nValue(i))
                                wsh.SetValue(C, nNI, nValue(i))
                                nTable(0)(C) = CDbl(nValue(i))
                                nTable(1)(C) = j
                                C += 1
                            End If
                        End If
                    Next i

                    ' From here nNB is the number of ranked observations, the N in the H formula,
                    ' and the scratch sheet is cut to that many rows.
                    nNB = C
                    wsh.RowCount = nNB

                    sNB = FormatPercent(1 - nAlpha, 0) + VST.mainres.GetString("test.ci")

                    ' Check data

                    notused = 0
                    ' notused counts groups with no numeric value. They are left out of the H sum
                    ' and the degrees of freedom.
                    For i = 0 To nNI - 1
                        If nBlock(i) = 0 Then
                            notused = notused + 1
                        End If
                    Next

                    ' Err.Raise jumps to the outer Catch. That ends the whole run, including any
                    ' variables not yet processed, and closes the dialog with Cancel.
                    If nNI - notused < 2 Then
                        MsgBox(VST.mainres.GetString("error.group.empty.toomany"), MsgBoxStyle.Critical)
                        Err.Raise(vbObjectError + 1, , VST.mainres.GetString("error.group.empty.toomany"))
                    End If

                    If nNB < 2 Then
                        MsgBox(VST.mainres.GetString("out.sample.empty"), MsgBoxStyle.Critical)
                        Err.Raise(vbObjectError + 1, , sVariable + " :: " + VST.mainres.GetString("out.sample.empty"))
                    End If

                    ' Sort columns

                    ReDim Preserve nTable(0)(nNB - 1), nTable(1)(nNB - 1), nTable(2)(nNB - 1)
                    ' The arrays are first cut to the observations actually kept. A False return
                    ' from either helper aborts the run through Err.Raise. The tie count below
                    ' compares neighbours in nTable(0), so it relies on equal values being
                    ' adjacent after this step.
                    If Not SortMatrix(nTable, 0) Then Err.Raise(vbObjectError + 1)
                    If Not SortMatrixRank(nTable, 0, 2) Then Err.Raise(vbObjectError + 1)

                    ' Calculate sum of rank for each repetition group

                    For i = 0 To nNB - 1
                        ' Y(k) becomes the sum of the ranks in nTable(2) for the observations
                        ' whose group index is k.
                        For k = 0 To nNI - 1
                            If nTable(1)(i) = k Then Y(k) += nTable(2)(i)
                        Next
                    Next

                    nVal1 = 0

                    For k = 0 To nNI - 1
                        ' Empty groups are skipped so their zero count is never used as a divisor.
                        If nBlock(k) > 0 Then nVal1 += (Y(k) * Y(k) / nBlock(k))
                    Next

                    ' H = 12/(N(N+1)) × Σ R²/n − 3(N+1). Example: N=6, group ranks {1,2,3} and
                    ' {4,5,6} give R = 6 and 15, so Σ = 12+75 = 87. Then 12/42 × 87 = 24.857, and
                    ' minus 21 gives H ≈ 3.857.
                    nVal1 = 12 / (CDbl(nNB) * (nNB + 1)) * nVal1 - 3 * (nNB + 1)


                    '*******************************************************************************
                    ' Perform Correction for ties
                    '******************************************************************************

                    If chkTies.Checked Then
                        ' Scans sorted neighbours and records each run of equal values as one tie
                        ' group of size t. Example: values 1,2,2,2,3 give one group with t=3,
                        ' because the first match sets the count to 1 and the inner loop adds one
                        ' for each equal neighbour, including that first pair.
                        i = 0
                        nCT = 0
                        Do
                            i = i + 1
                            If nTable(0)(i) = nTable(0)(i - 1) Then
                                nCT += 1
                                nTie(nCT - 1) += 1
                                Do While nTable(0)(i) = nTable(0)(i - 1) = True
                                    nTie(nCT - 1) += 1
                                    i += 1
                                    If i > nNB - 1 Then Exit Do
                                Loop
                            End If
                        Loop Until i >= nNB - 1

                        ' nCT is the number of tie groups. With no ties it is 0 and nTie becomes
                        ' empty, so the correction below stays at 1.
                        ReDim Preserve nTie(nCT - 1)

                        nVal2 = 0
                        For i = 0 To nCT - 1
                            ' Each tie group adds t·(t²−1) = t³−t.
                            nVal2 += CDbl(nTie(i)) * (CDbl(nTie(i)) * nTie(i) - 1)
                        Next

                        ' Correction = 1 − Σ(t³−t)/(N³−N). Example: one tie of 3 among N=5 gives 1
                        ' − 24/120 = 0.8, so H is divided by 0.8.
                        nVal2 /= (CDbl(nNB) * nNB * nNB - nNB)
                        nVal2 = 1 - nVal2

                        ' Correct Statistic
                        nVal1 /= nVal2
                    End If

                    '********************************************************************
                    '************************* OUTPUT  **********************************
                    '********************************************************************

                    If lstStatistic.CheckedItems.Count > 0 Then
                        ' The header row lists the names of the checked statistics as
                        ' tab-separated columns. Each group row below fills the columns in the
                        ' same order.
                        sBuffer = ""
                        With rtfOutput
                            .SelectedText = vbCrLf
                            .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                            .SelectedText = VST.mainres.GetString("test.stat") + vbCrLf
                            .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                            For Each csi In lstStatistic.CheckedItems
                                sBuffer += csi.Text + vbTab
                            Next csi
                            .SelectedText = vbTab + sBuffer + vbCrLf
                        End With


                        sBuffer = ""
                        For k = 0 To nNI - 1
                            sBuffer = sBuffer + sState(k) + vbTab

                            For Each csi In lstStatistic.CheckedItems

                                ' The range covers the whole group column. For example, group 0 on
                                ' a 12-row sheet gives "A1:A12", and the blanks that belong to
                                ' other groups are ignored by the spreadsheet functions.
                                sText1 = wsh.GetColumnAutoText(k)
                                sFormula1 = "1:"
                                sFormula2 = wsh.GetColumnAutoText(k)
                                sFormula = sText1 + sFormula1 + sFormula2 + wsh.RowCount.ToString

                                Try
                                    Select Case csi.Name
                                        Case CommonStatistic.CSS
                                            oCell.Formula = "DEVSQ(" + sFormula + ")"
                                        Case CommonStatistic.CV
                                            oCell.Formula = "STDEV(" + sFormula + ")"
                                            ' The coefficient of variation is STDEV divided by
                                            ' AVERAGE times 100. The scratch cell then has its
                                            ' formula cleared and receives the computed value, so
                                            ' the shared formatting code below can read it.
                                            nBuffer = Val(oCell.Value)
                                            oCell.Formula = "AVERAGE(" + sFormula + ")"
                                            nBuffer = nBuffer / Val(oCell.Value) * 100
                                            oCell.Formula = ""
                                            oCell.Value = nBuffer
                                        Case CommonStatistic.GMEAN
                                            oCell.Formula = "GEOMEAN(" + sFormula + ")"
                                        Case CommonStatistic.HMEAN
                                            oCell.Formula = "HARMEAN(" + sFormula + ")"
                                        Case CommonStatistic.KURT
                                            oCell.Formula = "KURT(" + sFormula + ")"
                                        Case CommonStatistic.MAX
                                            oCell.Formula = "MAX(" + sFormula + ")"
                                        Case CommonStatistic.MEAN
                                            oCell.Formula = "AVERAGE(" + sFormula + ")"
                                        Case CommonStatistic.MEDIAN
                                            oCell.Formula = "MEDIAN(" + sFormula + ")"
                                        Case CommonStatistic.MIN
                                            oCell.Formula = "MIN(" + sFormula + ")"
                                        Case CommonStatistic.MODE
                                            oCell.Formula = "MODE(" + sFormula + ")"
                                        Case CommonStatistic.N
                                            ' N is the row count minus the blanks in the group
                                            ' column. Example: 12 rows with 8 blanks gives 4
                                            ' values for this group.
                                            oCell.Formula = "COUNTBLANK(" + sFormula + ")"
                                            nBuffer = wsh.RowCount - CInt(Val(oCell.Value))
                                            oCell.Formula = ""
                                            oCell.Value = nBuffer
                                        Case CommonStatistic.NMISS
                                            oCell.Formula = "COUNTBLANK(" + sFormula + ")"
                                        Case CommonStatistic.NOBS
                                            oCell.Formula = ""
                                            ' NOBS is the row count of the whole sheet, so it is
                                            ' the same for every group.
                                            oCell.Value = Val(wsh.RowCount)
                                        Case CommonStatistic.P1
                                            oCell.Formula = "PERCENTILE(" + sFormula + ",0.01)"
                                        Case CommonStatistic.P10
                                            oCell.Formula = "PERCENTILE(" + sFormula + ",0.1)"
                                        Case CommonStatistic.P5
                                            oCell.Formula = "PERCENTILE(" + sFormula + ",0.05)"
                                        Case CommonStatistic.P90
                                            oCell.Formula = "PERCENTILE(" + sFormula + ",0.90)"
                                        Case CommonStatistic.P95
                                            oCell.Formula = "PERCENTILE(" + sFormula + ",0.95)"
                                        Case CommonStatistic.P99
                                            oCell.Formula = "PERCENTILE(" + sFormula + ",0.99)"
                                        Case CommonStatistic.Q1
                                            oCell.Formula = "QUARTILE(" + sFormula + ",1)"
                                        Case CommonStatistic.Q3
                                            oCell.Formula = "QUARTILE(" + sFormula + ",3)"
                                        Case CommonStatistic.RANGE
                                            oCell.Formula = "MAX(" + sFormula + ")"
                                            nBuffer = Val(oCell.Value)
                                            oCell.Formula = "MIN(" + sFormula + ")"
                                            nBuffer -= Val(oCell.Value)
                                            oCell.Formula = ""
                                            oCell.Value = nBuffer
                                        Case CommonStatistic.SKEW
                                            oCell.Formula = "SKEW(" + sFormula + ")"
                                        Case CommonStatistic.STDDEV
                                            oCell.Formula = "STDEV(" + sFormula + ")"
                                        Case CommonStatistic.STDDEVP
                                            oCell.Formula = "STDEVP(" + sFormula + ")"
                                        Case CommonStatistic.STDERR
                                            ' SUM/AVERAGE gives the count n, and the standard
                                            ' error is STDEV/√n. Example: sum 20 and mean 5 give
                                            ' n=4, and STDEV 2 then gives 1.
                                            oCell.Formula = "SUM(" + sFormula + ")"
                                            nBuffer = Val(oCell.Value)
                                            oCell.Formula = "AVERAGE(" + sFormula + ")"
                                            nBuffer = nBuffer / Val(oCell.Value)
                                            oCell.Formula = "STDEV(" + sFormula + ")"
                                            nBuffer = Val(oCell.Value) / Math.Sqrt(nBuffer)
                                            oCell.Formula = ""
                                            oCell.Value = nBuffer
                                        Case CommonStatistic.SUM
                                            oCell.Formula = "SUM(" + sFormula + ")"
                                        Case CommonStatistic.USS
                                            oCell.Formula = "SUMSQ(" + sFormula + ")"
                                        Case CommonStatistic.VAR
                                            oCell.Formula = "VAR(" + sFormula + ")"
                                        Case CommonStatistic.VARP
                                            oCell.Formula = "VARP(" + sFormula + ")"
                                    End Select
                                    ' Count-like statistics are printed without decimals. All
                                    ' others use the user's digit, leading-zero, grouping and
                                    ' negative-number settings.
                                    If csi.IsInteger Then
                                        sBuffer += FormatNumber(Val(oCell.Value), 0) + vbTab
                                    Else
                                        sBuffer += FormatNumber(Val(oCell.Value), iDig, tLDig, tNeg, tGrpDig) + vbTab
                                    End If
                                Catch exp As Exception
                                    ' When a formula fails, a spreadsheet error value is printed
                                    ' as its own text. Any other failure prints a marker instead,
                                    ' and the next statistic is still computed.
                                    If TypeOf (oCell.Value) Is FarPoint.CalcEngine.CalcError Then
                                        sBuffer += oCell.Value.ToString + vbTab
                                    Else
                                        sBuffer += "**ERROR**" + vbTab
                                    End If
                                End Try

                            Next
                            sBuffer += vbCrLf
                        Next k

                        rtfOutput.SelectedText = sBuffer
                        sBuffer = ""
                    End If

                    With rtfOutput
                        .SelectedText = vbCrLf
                        .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                        .SelectedText = New String(" "c, 7) + VST.mainres.GetString("test.rank.ts") + vbCrLf
                        .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)

                        .SelectedText = vbTab + "NB" + vbTab + VST.mainres.GetString("test.rank.mean") + vbTab + VST.mainres.GetString("test.rank.sum") + vbCrLf

                    End With

                    sBuffer = ""

                    ' The rank table gives, for each group, its numeric count, mean rank (rank sum
                    ' ÷ count) and rank sum.
                    For k = 0 To nNI - 1
                        sBuffer = sBuffer + sState(k) + vbTab + nBlock(k).ToString + vbTab
                        nBuffer = Y(k) / nBlock(k)
                        sBuffer = sBuffer + FormatNumber(nBuffer, iDig, tLDig, tNeg, tGrpDig) + vbTab
                        nBuffer = Y(k)
                        sBuffer = sBuffer + FormatNumber(nBuffer, iDig, tLDig, tNeg, tGrpDig) + vbCrLf
                    Next

                    rtfOutput.SelectedText = sBuffer + vbCrLf
                    sBuffer = ""

                    With rtfOutput
                        .SelectedText = vbCrLf
                        .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                        .SelectedText = New String(" "c, 7) + localres.GetString("out.kw") + vbCrLf
                        If chkTies.Checked Then
                            .SelectedText = vbTab + VST.mainres.GetString("out.correction.ties.yes") + vbCrLf
                        Else
                            .SelectedText = vbTab + VST.mainres.GetString("out.correction.ties.no") + vbCrLf
                        End If

                        .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                    End With

                    ' The test block is built in sBuffer and written to the output in one piece.
                    sBuffer = sBuffer + VST.mainres.GetString("test.type") + vbTab
                    sBuffer = sBuffer + VST.mainres.GetString("test.hypothesis.two-sided") + vbCrLf

                    sBuffer = sBuffer + VST.mainres.GetString("test.nb") + vbTab + nNB.ToString + vbCrLf
                    sBuffer = sBuffer + "Distribution" + vbTab + VST.mainres.GetString("test.approx.chi2") + vbCrLf

                    nBuffer = nVal1
                    sBuffer = sBuffer + localres.GetString("test.kw") + vbTab + FormatNumber(nBuffer, iDig, tLDig, tNeg, tGrpDig) + vbCrLf
                    ' The degrees of freedom are the number of groups with data minus one.
                    ' Example: 4 levels with one empty group give 2.
                    sBuffer = sBuffer + VST.mainres.GetString("test.df") + vbTab + (nNI - 1 - notused).ToString + vbCrLf

                    ' The p-value is the upper-tail chi-square probability of H, 1 − CDF(H, df).
                    nVal2 = CType(MathP.ChiSquareCDF(nBuffer, nNI - 1 - notused), Double)
                    nVal2 = 1 - nVal2

                    ' H0 is rejected only when p is strictly below alpha. A p-value exactly equal
                    ' to alpha keeps H0.
                    bRejH0 = nVal2 < nAlpha

                    sBuffer = sBuffer + VST.mainres.GetString("test.p-value") + vbTab + FormatNumber(nVal2, iDig, tLDig, tNeg, tGrpDig) + vbCrLf
                    sBuffer = sBuffer + VST.mainres.GetString("test.alpha") + vbTab + FormatPercent(nAlpha, 0) + vbCrLf
                    ' The critical value is requested at probability 1 − alpha with the same
                    ' degrees of freedom. For example, alpha 0.05 asks for the 0.95 point.
                    nBuffer = CType(MathP.ChiSquareInverse(1 - nAlpha, nNI - 1 - notused), Double)
                    sBuffer = sBuffer + VST.mainres.GetString("test.critical") + vbTab + FormatNumber(nBuffer, iDig, tLDig, tNeg, tGrpDig) + vbCrLf

                    sBuffer = sBuffer + "Conclusion" + vbTab + VST.mainres.GetString(IIf(bRejH0, "test.hypothesis.reject", "test.hypothesis.accept").ToString) + vbCrLf
                    ' The extra conclusion text appears only on rejection. Its "\n" markers become
                    ' line breaks indented by one tab.
                    If bRejH0 Then _
                    sBuffer = sBuffer + vbTab + localres.GetString("out.conclusion").Replace("\n", vbCrLf + vbTab) + FormatPercent(nAlpha, 0) + VST.mainres.GetString("test.level") + vbCrLf
                    rtfOutput.SelectedText = sBuffer

                    sBuffer = ""
                Next nCg

            End With

            rtfOutput.SelectedText = vbCrLf

            ' Output goes to the report chosen in cboWindow. When that entry carries no report, a
            ' new report window is created.
            Report = CType(CType(cboWindow.SelectedItem, XData).Data, frmReport)
            If Report Is Nothing Then Report = fMainForm.NewReport(False)

            With Report
                ' In RTF mode the formatted text is copied with indents, otherwise only the plain
                ' text is. In both modes it is appended after the report's existing content.
                If optReportRTF Then

                    rtfOutput.SelectionStart = 0

                    ' The length of the RTF markup is used as the selection length so the
                    ' selection reaches the end of the text. Both indents are derived from the
                    ' report's LeftMargin, so for example a LeftMargin of 10 gives 567.
                    rtfOutput.SelectionLength = Len(rtfOutput.Rtf)
                    rtfOutput.SelectionIndent = CShort(567 * .LeftMargin / 10)
                    rtfOutput.SelectionRightIndent = CShort(567 * .LeftMargin / 10)

                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedRtf = rtfOutput.Rtf
                Else
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedText = rtfOutput.Text
                End If

                ' Flags the report as modified.
                .ChangeMade = True
            End With

            If optNotificationNewReport Then
                VST.PlaySound(gsNotificationNewReport, 1, WaveXS.fdwSound.NODEFAULT Or WaveXS.fdwSound.ASYNC)
            End If

            ' DialogResult OK is reached only when every test and the report append have
            ' succeeded.
            Me.DialogResult = Windows.Forms.DialogResult.OK


        Catch ex As Exception
            ' Any error, including the Err.Raise checks above, is reported through SetMessage, and
            ' the dialog ends with Cancel.
            SetMessage(ex)
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Finally
            ' The layout suspended at the start is always resumed, and the dialog closes whether
            ' the run succeeded or failed.
            If oBook IsNot Nothing Then oBook.vspBook.ResumeLayout()
            Me.Close()
        End Try

    End Sub

End Class
