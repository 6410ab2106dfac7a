' Runs Kendall's rank correlation test on one or more pairs of spreadsheet columns and appends a
' formatted report to a report window. The OK handler first checks the selections and the
' significance level. It then pairs every first-list variable with every second-list variable, and
' adds one pass per factor-mode data variable, so each series yields matched X and Y vectors. For
' each series it computes the S statistic, tau, its variance (optionally tie-corrected), a normal
' z, a p-value and the decision, plus any checked descriptive statistics. All output is collected
' in a private RichTextBox and copied to the report only after every series has finished.
Imports GaldaNex.Library
Imports System.Resources
Imports EntisoftTools2_0
Partial Public Class frmNonParamRhoK
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates the dialog, computes one Kendall test per series and writes the combined result
    ''' into the chosen report. Any error raised on the way, including the deliberate Err.Raise
    ''' calls, is shown through VST.SetMessage, and the dialog then closes with Cancel and nothing
    ''' is added to the report.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' With an expired license the click does nothing: no message, and the dialog stays open.
        If VST.CurrentLicense.Expired Then Exit Sub

        'Checking variable selection
        If lstVariable1.Items.Count = 0 And lstVariable2.Items.Count > 0 Then
            ' Each of these checks fires only when one list of a pair has items and its partner is
            ' empty. The check switches to the Data tab, opens the matching group, shows the
            ' message and highlights the offending list before leaving.
            Me.tabOptions.SelectedTab = Me.tbpData
            Me.exbData.Groups("egpColumn").Selected = True
            Me.lstVariable1.Focus()

            MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
            STAT.ActivateTimer(Me.lstVariable1)
            Exit Sub
        ElseIf lstVariable2.Items.Count = 0 And lstVariable1.Items.Count > 0 Then
            Me.tabOptions.SelectedTab = Me.tbpData
            Me.exbData.Groups("egpColumn").Selected = True
            Me.lstVariable2.Focus()

            MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
            STAT.ActivateTimer(Me.lstVariable2)
            Exit Sub
        ElseIf lstData.Items.Count = 0 And lstFactor.Items.Count > 0 Then
            Me.tabOptions.SelectedTab = Me.tbpData
            Me.exbData.Groups("egpFactor").Selected = True
            Me.lstData.Focus()

            MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
            STAT.ActivateTimer(Me.lstData)
            Exit Sub
        ElseIf lstData.Items.Count > 0 And lstFactor.Items.Count = 0 Then
            Me.tabOptions.SelectedTab = Me.tbpData
            Me.exbData.Groups("egpFactor").Selected = True
            Me.lstFactor.Focus()

            MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
            STAT.ActivateTimer(Me.lstFactor)
            Exit Sub
        End If

        'Checking alpha error
        If STAT.CVal(txtLevel.Text) < 0 Or STAT.CVal(txtLevel.Text) > 1 Then
            ' Both limits are accepted, so the significance level may be any value from 0 to 1
            ' inclusive.
            Me.tabOptions.SelectedTab = Me.tbpHypothesis
            MsgBox(VST.mainres.GetString("value.nonvalid"), MsgBoxStyle.Information)
            Me.txtLevel.Focus()
            Me.txtLevel.SelectAll()
            STAT.ActivateTimer(Me.txtLevel, Nothing)
            Exit Sub
        End If

        'Checking empty cells within data
        Dim oVariable As Variable
        ' Every selected variable is checked for emptiness in turn, and the first empty one is
        ' selected in its list so the user sees which column caused the stop.
        For Each oVariable In Me.lstVariable1.Items
            If oVariable.IsEmpty Then
                Me.tabOptions.SelectedTab = Me.tbpData
                Me.exbData.Groups("egpColumn").Selected = True

                MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                Me.lstVariable1.SelectedItem = oVariable
                STAT.ActivateTimer(Me.lstVariable1)
                Exit Sub
            End If
        Next
        For Each oVariable In Me.lstVariable2.Items
            If oVariable.IsEmpty Then
                Me.tabOptions.SelectedTab = Me.tbpData
                Me.exbData.Groups("egpColumn").Selected = True

                MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                Me.lstVariable2.SelectedItem = oVariable
                STAT.ActivateTimer(Me.lstVariable2)
                Exit Sub
            End If
        Next
        For Each oVariable In Me.lstData.Items
            If oVariable.IsEmpty Then
                Me.tabOptions.SelectedTab = Me.tbpData
                Me.exbData.Groups("egpFactor").Selected = True

                MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                Me.lstData.SelectedItem = oVariable
                STAT.ActivateTimer(Me.lstData)
                Exit Sub
            End If
        Next
        ' Only the first factor variable is ever used, here and in the computation. Both level
        ' combos must be filled, and they must point at different levels.
        If Me.lstFactor.Items.Count > 0 Then
            oVariable = Me.lstFactor.Items(0)
            If oVariable.IsEmpty Then
                Me.tabOptions.SelectedTab = Me.tbpData
                Me.exbData.Groups("egpFactor").Selected = True

                MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                Me.lstFactor.SelectedItem = oVariable
                STAT.ActivateTimer(Me.lstFactor)
                Exit Sub
            ElseIf Me.cboSample1.Items.Count = 0 Then
                Me.tabOptions.SelectedTab = Me.tbpData
                Me.exbData.Groups("egpFactor").Selected = True

                MsgBox(VST.mainres.GetString("variable.sample1.empty"), MsgBoxStyle.Information)
                Me.cboSample1.Focus()
                STAT.ActivateTimer(Me.cboSample1, Nothing)
            ElseIf Me.cboSample2.Items.Count = 0 Then
                Me.tabOptions.SelectedTab = Me.tbpData
                Me.exbData.Groups("egpFactor").Selected = True

                MsgBox(VST.mainres.GetString("variable.sample2.empty"), MsgBoxStyle.Information)
                Me.cboSample2.Focus()
                STAT.ActivateTimer(Me.cboSample2, Nothing)
            ElseIf Me.cboSample1.SelectedIndex = Me.cboSample2.SelectedIndex Then
                Me.tabOptions.SelectedTab = Me.tbpData
                Me.exbData.Groups("egpFactor").Selected = True

                MsgBox(VST.mainres.GetString("variable.sample2=sample1"), MsgBoxStyle.Information)
                Me.cboSample2.Focus()
                STAT.ActivateTimer(Me.cboSample2, Nothing)
                Exit Sub
            End If
        End If

        ' The book is kept in this variable so the Finally block can resume its layout even when
        ' an exception happens midway.
        Dim SuspendedBook As frmBook = Nothing
        Try
            Cursor.Current = Cursors.WaitCursor

            Dim rtfBuffer As New RichTextBox
            VST.fMainForm.stbMain.Panels("cbtStatusMsg").Text = Me.Text.Trim.ToUpper & " running..."
            ' The cast requires the active MDI child to be a book; any other window throws, and
            ' the outer Catch handles it.
            SuspendedBook = CType(VST.fMainForm.ActiveMdiChild, frmBook)
            SuspendedBook.vspBook.SuspendLayout()
            ' The first combo entry maps to -1, which FormatNumber reads as the regional default
            ' digit count; for example, the fourth entry (index 3) gives 2 decimals.
            Dim nDigitsAfterDecimal As Integer = Me.cboDigitsAfterDecimal.SelectedIndex - 1
            ' These TriState constants are passed to FormatNumber in its order of leading digit,
            ' parentheses for negatives, then digit grouping, as used further down.
            Dim iLeadingZero As Microsoft.VisualBasic.TriState = CType(Me.cboLeadingDigit.SelectedItem, FormatSetting).Constant
            Dim iGroupDigits As Microsoft.VisualBasic.TriState = CType(Me.cboGroupDigits.SelectedItem, FormatSetting).Constant
            Dim iNegative As Microsoft.VisualBasic.TriState = CType(Me.cboNegativeNumbers.SelectedItem, FormatSetting).Constant
            Dim pbl As New MathProbabilityClass

            Dim Series As ArrayList = New ArrayList
            Dim iSerie, jStatistic As Integer
            Dim oSerie As STAT.SERIE
            Dim Statistic As Statistic
            Dim strStat As String
            Dim sTest As String

            'Report header
            With rtfBuffer
                ' When tab-stop choices exist, the buffer is first loaded from what TabStopConvert
                ' returns for that combo, and all later text is inserted after it.
                If cboTabStop.Items.Count > 0 Then .LoadFile(GaldaNex.Library.RichText.VST.TabStopConvert(cboTabStop))
                .SelectedText = "¤" & vbCrLf
                If VST.optLogVSTHeader Then .SelectedText = STAT.SetLogHeader() & vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = ">>>>>>>>>>>>>>>>  " & Me.Text.ToUpper & "  <<<<<<<<<<<<<<<<"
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
                .SelectedText = CType(VST.fMainForm.ActiveMdiChild, frmBook).FileName & vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.activesheet")
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.SheetName & vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.variable.selected") & vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                sTest = ""
            End With

            'Selected variables
            If lstVariable1.Items.Count > 0 Then
                ' In column mode the first-list labels are indented once and the second-list
                ' labels twice. In factor mode the data variables are followed by the factor name
                ' with each chosen level.
                sTest = sTest & VST.mainres.GetString("dialog.groups-by-column") & vbCrLf
                For Each oVariable In lstVariable1.Items
                    sTest = sTest & vbTab & oVariable.ColumnLabel & vbCrLf
                Next
                For Each oVariable In lstVariable2.Items
                    sTest = sTest & vbTab & vbTab & oVariable.ColumnLabel & vbCrLf
                Next
            ElseIf lstData.Items.Count > 0 Then
                sTest = sTest & VST.mainres.GetString("dialog.groups-by-factor") & vbCrLf
                For Each oVariable In lstData.Items
                    sTest = sTest & vbTab & oVariable.ColumnLabel & vbCrLf
                Next
                oVariable = lstFactor.Items(0)
                sTest = sTest & vbTab & vbTab & oVariable.ColumnLabel & ": " & cboSample1.SelectedItem.ToString & vbCrLf
                sTest = sTest & vbTab & vbTab & oVariable.ColumnLabel & ": " & cboSample2.SelectedItem.ToString & vbCrLf
            End If
            rtfBuffer.SelectedText = sTest

            'Check variable and get number of samples
            Dim iNbSample As Integer = Me.lstVariable1.Items.Count * Me.lstVariable2.Items.Count
            ' The pair count is the product of the two list sizes; factor-mode data variables each
            ' add one more series. For example, 2 and 3 column variables plus 1 data variable give
            ' 6 + 1 = 7 passes, and pass 6 uses lstData item 0.
            Dim iNbSerieInTitle As Integer = iNbSample + Me.lstData.Items.Count

            'Setup data structures
            For iSerie = 0 To Me.lstVariable1.Items.Count - 1
                ' Builds the pairs in nested order, so list1 {A,B} with list2 {C,D,E} gives A-C,
                ' A-D, A-E, B-C, B-D, B-E. The output loop reads them by index.
                For jStatistic = 0 To Me.lstVariable2.Items.Count - 1
                    oSerie.i = Me.lstVariable1.Items(iSerie)
                    oSerie.j = Me.lstVariable2.Items(jStatistic)
                    Series.Add(oSerie)
                Next jStatistic
            Next iSerie

            'Start hypothesis
            Dim Alt As STAT.AlternativeHypothesis
            Dim dProb As Double
            Dim bReject As Boolean
            Dim nTails As Object
            Dim Tails As STAT.Tails
            ' Select Case True takes the first checked radio button as the alternative hypothesis
            ' used for the p-value further down.
            Select Case True
                Case Me.rdbHypLeftSided.Checked
                    Alt = STAT.AlternativeHypothesis.LeftSided
                    nTails = 1
                    Tails = STAT.Tails.OneTailed
                Case Me.rdbHypRightSided.Checked
                    Alt = STAT.AlternativeHypothesis.RightSided
                    nTails = 1
                    Tails = STAT.Tails.OneTailed
                Case Me.rdbHypTwoSided.Checked
                    Alt = STAT.AlternativeHypothesis.TwoSided
                    nTails = 2
                    Tails = STAT.Tails.TwoTailed
            End Select
            Dim dAlpha As Double = STAT.CVal(txtLevel.Text)
            Dim sConfidence As String = FormatPercent(1 - dAlpha) + VST.mainres.GetString("test.ci")

            'Output
            Dim sSampleSize As Integer
            ' Source sheet read by every series. It is the active sheet of the same book whose
            ' layout was suspended above.
            Dim oSheet As FarPoint.Win.Spread.SheetView = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
            Dim cell As FarPoint.Win.Spread.Cell
            Dim Data As FarPoint.Win.Spread.SheetView
            For iSerie = 0 To iNbSerieInTitle - 1
                ' A fresh scratch sheet per series holds the two samples in columns A and B, so
                ' the spreadsheet formulas for descriptive statistics can run on them.
                Data = New FarPoint.Win.Spread.SheetView
                ' The scratch sheet and the X/Y arrays are sized to the source's used rows, which
                ' bounds any filtered sample. They are trimmed to the real size further down.
                Data.RowCount = oSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                Data.ColumnCount = 10

                Dim X(Data.RowCount - 1) As Double
                Dim Y(Data.RowCount - 1) As Double
                Dim k As Integer

                ' Column J of row 0 serves as a formula cell. It lies outside the two data
                ' columns, so evaluating a statistic never touches the samples.
                cell = Data.Cells(0, 9)
                Dim sSample(1) As String
                Dim aColIndex(1) As Integer

                Dim dVal, dvarkStat, dTKstat As Double
                Dim nTXY As Double
                Dim sRow As String
                Dim xIndex, yIndex, i, j As Integer
                Dim k0, e3, e4, e5, nNoTies, nTXandTY, nTX, nTY As Double

                'Get samples and values
                sSampleSize = 0
                ' Pairs come first in the series order, and factor-mode data variables follow.
                If iSerie < iNbSample Then
                    oSerie = CType(Series.Item(iSerie), STAT.SERIE)
                    xIndex = oSerie.i.ColumnIndex
                    yIndex = oSerie.j.ColumnIndex
                    sSample(0) = oSerie.i.ColumnLabel
                    sSample(1) = oSerie.j.ColumnLabel

                    For iIndice As Integer = 0 To oSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                        Dim objX As Object = oSheet.GetValue(iIndice, xIndex)
                        Dim objY As Object = oSheet.GetValue(iIndice, yIndex)
                        ' A row is kept only when both cells are numeric, so X and Y stay aligned
                        ' row by row and a blank in either column drops the whole pair.
                        If IsNumeric(objX) And IsNumeric(objY) Then
                            dVal = objX
                            X(sSampleSize) = dVal
                            Data.SetText(sSampleSize, 0, dVal)

                            dVal = objY
                            Y(sSampleSize) = dVal
                            Data.SetText(sSampleSize, 1, dVal)
                            sSampleSize = sSampleSize + 1
                        End If
                    Next iIndice

                Else
                    'Get factors value
                    xIndex = CType(lstData.Items.Item(iSerie - iNbSample), Variable).ColumnIndex
                    ' In factor mode, X takes the data variable's values from rows whose factor
                    ' equals the first level and Y from rows with the second level. The factor
                    ' column itself is compared as text.
                    yIndex = CType(lstFactor.Items.Item(0), Variable).ColumnIndex
                    sSample(0) = Me.cboSample1.SelectedItem.ToString
                    sSample(1) = Me.cboSample2.SelectedItem.ToString

                    For iIndice As Integer = 0 To oSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                        Dim objX As Object = oSheet.GetValue(iIndice, xIndex)
                        If IsNumeric(objX) Then
                            dVal = objX
                            sRow = Convert.ToString(oSheet.GetValue(iIndice, yIndex))
                            ' Values are stacked in order of appearance, so the k-th row of level
                            ' one is later paired with the k-th row of level two. Rows with other
                            ' levels are ignored.
                            If sRow = sSample(0) Then
                                Data.SetText(aColIndex(0), 0, dVal)
                                aColIndex(0) = aColIndex(0) + 1
                            ElseIf sRow = sSample(1) Then
                                Data.SetText(aColIndex(1), 1, dVal)
                                aColIndex(1) = aColIndex(1) + 1
                            End If
                        End If
                    Next iIndice

                    ' The pairing needs equal group sizes. For example, 5 rows of level one and 5
                    ' of level two give n = 5, while 5 against 4 raises an error that ends the
                    ' whole run.
                    If aColIndex(0) = aColIndex(1) Then
                        sSampleSize = aColIndex(0)

                        ' The numbers are read back from the scratch sheet into X and Y so the
                        ' rank loop below sees the same values that the formulas use.
                        With Data
                            For k = 0 To sSampleSize - 1
                                dVal = .GetValue(k, 0)
                                X(k) = dVal
                                dVal = .GetValue(k, 1)
                                Y(k) = dVal
                            Next k
                        End With

                    Else
                        MsgBox(VST.mainres.GetString("error.sample1=sample2"), MsgBoxStyle.Critical)

                        Err.Raise(vbObjectError + 1, , VST.mainres.GetString("error.group.empty") & " : " & aColIndex(0) & "<>" & aColIndex(1))

                    End If

                End If


                'overspecifing the number of rows
                Data.RowCount = sSampleSize

                ' The null-hypothesis text comes from this form's own resources, while the
                ' surrounding labels come from the shared main resources.
                strStat = localres.GetString("test.hypothesis.null.text")

                With rtfBuffer

                    'Report output
                    .SelectedText = vbCrLf & vbCrLf & Me.Text.Trim & VST.mainres.GetString("out.for")
                    .SelectedText = sSample(0) & " vs " & sSample(1) & " "
                    .SelectedText = New String("-"c, 80) & vbCrLf
                    .SelectedText = VST.mainres.GetString("test.hypothesis.null") & strStat
                    .SelectedText = vbCrLf

                End With

                ' At least two pairs are needed to form any comparison. A smaller sample raises an
                ' error, which aborts every series and leaves the report untouched.
                If sSampleSize < 2 Then
                    MsgBox(VST.mainres.GetString("out.sample.empty"), MsgBoxStyle.Critical)

                    Err.Raise(vbObjectError + 1, , sSample(0) & " :: " & sSample(1) & " :: " & VST.mainres.GetString("out.sample.empty"))

                End If

                ' Trims the arrays to the real sample so the tie counting and the pair loop below
                ' see only filled values, not trailing zeros.
                ReDim Preserve X(sSampleSize - 1)
                ReDim Preserve Y(sSampleSize - 1)

                ' Kendall's S is the sum over all pairs i<j of sign(dx)*sign(dy): concordant pairs
                ' add 1, discordant pairs subtract 1, and a tie in either variable adds 0. For
                ' example, X=1,2,3,4 and Y=1,3,2,4 give five +1 and one -1, so S = 4.
                k0 = 0
                For i = 0 To sSampleSize - 2
                    For j = i + 1 To sSampleSize - 1
                        k0 += Math.Sign(X(i) - X(j)) * Math.Sign(Y(i) - Y(j))
                    Next
                Next

                ' n0 = n(n-1)/2 is the number of pairs, and e4 = n(n-1)(2n+5) is the untied
                ' variance numerator; for n = 4 these are 6 and 4*3*13 = 156.
                nNoTies = sSampleSize * (sSampleSize - 1) / 2
                e4 = sSampleSize
                e4 *= sSampleSize - 1
                e4 *= 2 * sSampleSize + 5

                If Me.chkTies.Checked Then
                    ' Each returned entry is used as a tie-group size t. Groups of size 1 add
                    ' nothing, because t-1 is zero.
                    Dim xTie() As Integer = Matrix.SortVectorGetTies(X)
                    nTXandTY = 0
                    nTX = 0
                    For i = 0 To xTie.Length - 1
                        nTXandTY += xTie(i) * (xTie(i) - 1)
                        nTX += xTie(i) * (xTie(i) - 1) * (2 * xTie(i) + 5)
                    Next
                    ' Halving turns the sum of t(t-1) into the number of tied X pairs (n1), which
                    ' tau-b subtracts from n0.
                    nTXandTY /= 2

                    Dim yTie() As Integer = Matrix.SortVectorGetTies(Y)
                    nTXY = 0
                    nTY = 0
                    For i = 0 To yTie.Length - 1
                        nTXY += yTie(i) * (yTie(i) - 1)
                        nTY += yTie(i) * (yTie(i) - 1) * (2 * yTie(i) + 5)
                    Next

                    'Kendall's tau_b
                    Dim nSize As Double = sSampleSize * (sSampleSize - 1)
                    nSize *= sSampleSize - 2
                    ' nTXY becomes n2, the number of tied Y pairs, the counterpart of n1.
                    nTXY = nTXY / 2
                    ' 4*n1*n2 equals the product of the two raw t(t-1) sums; dividing it by
                    ' 2n(n-1) gives the second term of the tie-corrected variance.
                    e3 = 4 * nTXandTY * nTXY
                    e5 = xTie.Sum(Function(t) CDbl(t) * (t - 1) * (t - 2)) * yTie.Sum(Function(u) CDbl(u) * (u - 1) * (u - 2))
                    ' Tau-b divides S by the geometric mean of the untied pair counts,
                    ' sqrt((n0-n1)(n0-n2)). Without ties it reduces to S/n0.
                    dTKstat = k0 / Math.Sqrt((nNoTies - nTXandTY) * (nNoTies - nTXY))
                    ' Tie-corrected variance of S: the untied numerator minus each variable's sum
                    ' of t(t-1)(2t+5), over 18, plus the two correction terms built from e3 and
                    ' from e5 over 9n(n-1)(n-2).
                    dvarkStat = (e4 - nTX - nTY) / 18 + e3 / (2 * sSampleSize * (sSampleSize - 1)) + e5 / (9 * nSize)

                Else

                    ' Untied case: tau-a = S/n0 and Var(S) = n(n-1)(2n+5)/18. For the four-pair
                    ' example above, tau = 4/6 ≈ 0.667 and Var = 156/18 ≈ 8.667.
                    dTKstat = k0 / nNoTies
                    dvarkStat = e4 / 18

                End If

                'Compute confidence interval
                sConfidence = FormatPercent(1 - dAlpha) + VST.mainres.GetString("test.ci")

                ' The descriptive table is written only when at least one statistic is checked,
                ' with one row per statistic and one column for each sample.
                If lstStatistic.CheckedItems.Count > 0 Then
                    sTest = ""
                    rtfBuffer.SelectedText = vbCrLf

                    rtfBuffer.SelectionFont = New Font(rtfBuffer.SelectionFont, FontStyle.Bold)

                    rtfBuffer.SelectedText = VST.mainres.GetString("test.stat") & vbCrLf
                    rtfBuffer.SelectionFont = New Font(rtfBuffer.SelectionFont, FontStyle.Regular)

                    rtfBuffer.SelectedText = vbTab & sSample(0) & vbTab & sSample(1) & vbCrLf

                    For Each Statistic In Me.lstStatistic.CheckedItems
                        sTest = sTest & Statistic.Text & vbTab
                        ' xIndex is reused here as the scratch column (0 for the first sample, 1
                        ' for the second); the next series assigns it again before using it as a
                        ' sheet column.
                        For xIndex = 0 To 1

                            ' Data.RowCount was reduced to the sample size earlier, so the range
                            ' spans exactly the sample; for twelve values in the first column with
                            ' lettered headers it reads A1:A12.
                            Dim strRange As String = Data.GetColumnAutoText(xIndex) & "1:" & Data.GetColumnAutoText(xIndex) & Data.RowCount.ToString
                            Try
                                Select Case Statistic.Name
                                    Case STAT.CommonStatistic.CSS
                                        cell.Formula = "DEVSQ(" & strRange & ")"
                                    ' CV is computed in two formula steps, STDEV divided by
                                    ' AVERAGE times 100. The cell is then cleared of its formula
                                    ' and given the plain number, so the common formatting below
                                    ' reads it like any other result.
                                    Case STAT.CommonStatistic.CV
                                        cell.Formula = "STDEV(" & strRange & ")"
                                        dVal = Val(cell.Value)
                                        cell.Formula = "AVERAGE(" & strRange & ")"
                                        dVal = dVal / Val(cell.Value) * 100
                                        cell.Formula = ""
                                        cell.Value = dVal
                                    Case STAT.CommonStatistic.GMEAN
                                        cell.Formula = "GEOMEAN(" & strRange & ")"
                                    Case STAT.CommonStatistic.HMEAN
                                        cell.Formula = "HARMEAN(" & strRange & ")"
                                    Case STAT.CommonStatistic.KURT
                                        cell.Formula = "KURT(" & strRange & ")"
                                    Case STAT.CommonStatistic.MAX
                                        cell.Formula = "MAX(" & strRange & ")"
                                    Case STAT.CommonStatistic.MEAN
                                        cell.Formula = "AVERAGE(" & strRange & ")"
                                    Case STAT.CommonStatistic.MEDIAN
                                        cell.Formula = "MEDIAN(" & strRange & ")"
                                    Case STAT.CommonStatistic.MIN
                                        cell.Formula = "MIN(" & strRange & ")"
                                    Case STAT.CommonStatistic.MODE
                                        cell.Formula = "MODE(" & strRange & ")"
                                    ' The count of values is the row count minus the blank cells;
                                    ' for example, 12 rows with 0 blanks give 12.
                                    Case STAT.CommonStatistic.N
                                        cell.Formula = "COUNTBLANK(" & strRange & ")"
                                        dVal = Data.RowCount - CInt(Val(cell.Value))
                                        cell.Formula = ""
                                        cell.Value = dVal
                                    Case STAT.CommonStatistic.NMISS
                                        cell.Formula = "COUNTBLANK(" & strRange & ")"
                                    ' NOBS is simply the row count of the trimmed scratch sheet.
                                    Case STAT.CommonStatistic.NOBS
                                        cell.Formula = ""
                                        cell.Value = Val(Data.RowCount)
                                    Case STAT.CommonStatistic.P1
                                        cell.Formula = "PERCENTILE(" & strRange & ",0.01)"
                                    Case STAT.CommonStatistic.P10
                                        cell.Formula = "PERCENTILE(" & strRange & ",0.1)"
                                    Case STAT.CommonStatistic.P5
                                        cell.Formula = "PERCENTILE(" & strRange & ",0.05)"
                                    Case STAT.CommonStatistic.P90
                                        cell.Formula = "PERCENTILE(" & strRange & ",0.90)"
                                    Case STAT.CommonStatistic.P95
                                        cell.Formula = "PERCENTILE(" & strRange & ",0.95)"
                                    Case STAT.CommonStatistic.P99
                                        cell.Formula = "PERCENTILE(" & strRange & ",0.99)"
                                    Case STAT.CommonStatistic.Q1
                                        cell.Formula = "QUARTILE(" & strRange & ",1)"
                                    Case STAT.CommonStatistic.Q3
                                        cell.Formula = "QUARTILE(" & strRange & ",3)"
                                    ' The range is computed as MAX minus MIN, using the same
                                    ' clear-formula-then-store-value step as CV.
                                    Case STAT.CommonStatistic.RANGE
                                        cell.Formula = "MAX(" & strRange & ")"
                                        dVal = Val(cell.Value)
                                        cell.Formula = "MIN(" & strRange & ")"
                                        dVal = dVal - Val(cell.Value)
                                        cell.Formula = ""
                                        cell.Value = dVal
                                    Case STAT.CommonStatistic.SKEW
                                        cell.Formula = "SKEW(" & strRange & ")"
                                    Case STAT.CommonStatistic.STDDEV
                                        cell.Formula = "STDEV(" & strRange & ")"
                                    Case STAT.CommonStatistic.STDDEVP
                                        cell.Formula = "STDEVP(" & strRange & ")"
                                    ' SUM divided by AVERAGE gives the count n (sum 30 and mean 5
                                    ' give n = 6), and STDEV divided by sqrt(n) then gives the
                                    ' standard error of the mean.
                                    Case STAT.CommonStatistic.STDERR
                                        cell.Formula = "SUM(" & strRange & ")"
                                        dVal = Val(cell.Value)
                                        cell.Formula = "AVERAGE(" & strRange & ")"
                                        dVal = dVal / Val(cell.Value)
                                        cell.Formula = "STDEV(" & strRange & ")"
                                        dVal = Val(cell.Value) / Math.Sqrt(dVal)
                                        cell.Formula = ""
                                        cell.Value = dVal
                                    Case STAT.CommonStatistic.SUM
                                        cell.Formula = "SUM(" & strRange & ")"
                                    Case STAT.CommonStatistic.USS
                                        cell.Formula = "SUMSQ(" & strRange & ")"
                                    Case STAT.CommonStatistic.VAR
                                        cell.Formula = "VAR(" & strRange & ")"
                                    Case STAT.CommonStatistic.VARP
                                        cell.Formula = "VARP(" & strRange & ")"

                                End Select

                                ' Integer statistics use 0 decimals with every TriState at
                                ' UseDefault (-2). The others use the dialog's number-format
                                ' choices.
                                If Statistic.IsInteger Then
                                    sTest = sTest & FormatNumber(Val(cell.Value), 0, -2, -2, -2) & vbTab
                                Else
                                    sTest = sTest & FormatNumber(Val(cell.Value), nDigitsAfterDecimal, iLeadingZero, iNegative, iGroupDigits) & vbTab
                                End If

                            Catch ex As Exception
                                ' A failed formula leaves a CalcError in the cell, and its text is
                                ' printed in place of the number. Any other failure prints a
                                ' marker, and the table moves on to the next cell.
                                If TypeOf (cell.Value) Is FarPoint.CalcEngine.CalcError Then
                                    sTest = sTest & cell.Value.ToString & vbTab
                                Else
                                    sTest = sTest & "**ERROR**" & vbTab
                                End If
                            End Try
                        Next xIndex
                        sTest &= vbCrLf
                    Next Statistic
                    rtfBuffer.SelectedText = sTest
                    sTest = ""
                End If

                'Print the decision into the report
                With rtfBuffer
                    .SelectedText = vbCrLf

                    .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)

                    .SelectedText = New String(" "c, 7) & Me.Text & vbCrLf
                    .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)

                    ' The report states whether the tie correction was applied, because it changes
                    ' both tau and the standard error.
                    If Me.chkTies.Checked Then
                        .SelectedText = vbTab & VST.mainres.GetString("out.correction.ties.yes") & vbCrLf
                    Else
                        .SelectedText = vbTab & VST.mainres.GetString("out.correction.ties.no") & vbCrLf
                    End If
                End With

                sTest &= VST.mainres.GetString("test.type") & vbTab
                Select Case Alt
                    Case STAT.AlternativeHypothesis.TwoSided
                        sTest = sTest & VST.mainres.GetString("test.hypothesis.two-sided") & vbCrLf
                    Case STAT.AlternativeHypothesis.RightSided
                        sTest = sTest & VST.mainres.GetString("test.hypothesis.right-sided") & vbCrLf
                    Case STAT.AlternativeHypothesis.LeftSided
                        sTest = sTest & VST.mainres.GetString("test.hypothesis.left-sided") & vbCrLf
                End Select
                ' The sample size is printed after trimming, so it counts only the pairs that were
                ' used.
                sTest = sTest & VST.mainres.GetString("test.nb") & vbTab & sSampleSize & vbCrLf
                sTest = sTest & VST.mainres.GetString("test.stat.k") & vbTab & k0 & vbCrLf
                ' The standard error is the square root of Var(S); in the untied four-pair example
                ' it is sqrt(8.667) ≈ 2.944.
                dVal = dvarkStat
                sTest = sTest & VST.mainres.GetString("out.stderr") & vbTab & FormatNumber(Math.Sqrt(dVal), nDigitsAfterDecimal, iLeadingZero, iNegative, iGroupDigits) & vbCrLf
                dVal = dTKstat
                sTest = sTest & VST.mainres.GetString("test.stat.tau") & vbTab & FormatNumber(dVal, nDigitsAfterDecimal, iLeadingZero, iNegative, iGroupDigits) & vbCrLf
                sTest = sTest & "Distribution" & vbTab & VST.mainres.GetString("test.approx.normal") & vbCrLf
                ' The normal approximation z = S / sqrt(Var(S)) is used without any continuity
                ' adjustment; the example gives z = 4 / 2.944 ≈ 1.359.
                dVal = k0 / Math.Sqrt(dvarkStat)
                sTest = sTest & VST.mainres.GetString("test.stat.t") & vbTab & FormatNumber(dVal, nDigitsAfterDecimal, iLeadingZero, iNegative, iGroupDigits) & vbCrLf

                Select Case Alt
                    Case STAT.AlternativeHypothesis.TwoSided
                        ' Two-sided p doubles the lower tail at -|z|, so z = 1.359 gives about 2 *
                        ' 0.087 ≈ 0.174.
                        dProb = CType(pbl.NormalCDF(-Math.Abs(dVal), 0, 1), Double)
                        dProb = 2 * dProb
                        bReject = dProb < dAlpha

                    Case STAT.AlternativeHypothesis.RightSided
                        ' Right-sided p is the upper tail, P(Z > z), obtained as the CDF at -z.
                        dProb = CType(pbl.NormalCDF(-dVal, 0, 1), Double)
                        bReject = dProb < dAlpha

                    Case STAT.AlternativeHypothesis.LeftSided
                        ' Left-sided p is the lower tail, P(Z < z). In every case the null is
                        ' rejected only when p is strictly below alpha.
                        dProb = CType(pbl.NormalCDF(dVal, 0, 1), Double)
                        bReject = dProb < dAlpha

                End Select

                sTest &= VST.mainres.GetString("test.p-value") & vbTab & FormatNumber(dProb, nDigitsAfterDecimal, iLeadingZero, iNegative, iGroupDigits) & vbCrLf
                sTest &= VST.mainres.GetString("test.alpha") & vbTab & FormatPercent(dAlpha) & vbCrLf
                ' IIf returns Object, so the chosen key is converted to a string before the
                ' resource lookup.
                sTest &= "Conclusion" & vbTab & VST.mainres.GetString(IIf(bReject, "test.hypothesis.reject", "test.hypothesis.accept").ToString()) & vbCrLf

                If bReject Then
                    ' The conclusion text stores line breaks as a literal backslash-n, which is
                    ' expanded to CRLF here.
                    sTest &= vbTab & localres.GetString("out.conclusion").Replace("\n", vbCrLf) & FormatPercent(dAlpha) & VST.mainres.GetString("test.level") & vbCrLf
                End If
                rtfBuffer.SelectedText = sTest

                sTest = ""
            Next iSerie
            oSheet = Nothing
            rtfBuffer.SelectedText = vbCrLf
            ' The target report comes from the window combo. When its data is Nothing, a new
            ' report is created just below.
            Report = CType(Me.cboWindow.SelectedItem, XData).Data

            'Create a new report if no active report
            If Report Is Nothing Then Report = VST.fMainForm.NewReport(False)

            With Report
                'Print to the report, format before
                If VST.optReportRTF Then
                    ' RTF mode indents the whole buffer before copying it. The selection length
                    ' uses the RTF markup length so the selection covers all of the text.
                    rtfBuffer.SelectionStart = 0
                    rtfBuffer.SelectionLength = Len(rtfBuffer.Rtf)
                    ' The indent is in twips at 567 per centimetre, with LeftMargin divided by 10
                    ' first; for example, a LeftMargin of 20 gives 1134 twips, or 2 cm. Both
                    ' indents use LeftMargin.
                    rtfBuffer.SelectionIndent = CShort(567 * .LeftMargin / 10) 'In twips - 1440/inch - 567/cm
                    rtfBuffer.SelectionRightIndent = CShort(567 * .LeftMargin / 10) 'In twips - 1440/inch - 567/cm
                    ' Moving the caret to the end makes the new output append after existing
                    ' report content rather than replace a selection.
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedRtf = rtfBuffer.Rtf
                Else
                    ' Plain mode copies only the text, so fonts and indents built in the buffer
                    ' are dropped.
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedText = rtfBuffer.Text
                End If
                ' Marking the report as changed means the new output counts as unsaved content.
                .ChangeMade = True
            End With

            If VST.optNotificationNewReport Then VST.PlaySound(VST.gsNotificationNewReport, 1, 3)

            ' OK is set only after the report has been written; every failure path instead reaches
            ' the Catch and sets Cancel.
            Me.DialogResult = DialogResult.OK

        Catch ex As Exception
            VST.SetMessage(ex)
            Me.DialogResult = DialogResult.Cancel

        Finally
            ' Layout is resumed on every exit path. The null check covers failures that happen
            ' before the active book was obtained.
            If SuspendedBook IsNot Nothing Then SuspendedBook.vspBook.ResumeLayout()

            ' The dialog closes after every attempt, whether it succeeded or failed.
            Me.Close()

        End Try

    End Sub

End Class
