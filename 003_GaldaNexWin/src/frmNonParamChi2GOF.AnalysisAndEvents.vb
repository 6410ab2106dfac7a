' Runs a chi-square goodness-of-fit test on the active sheet for the columns the user moves into
' lstData, and appends the result to a report window. Load fills the format combos, the variable
' list and the report-window list. The frequency handlers keep lstFrequency and m_Frequencies in
' step. cmdOK_Click validates the inputs and counts each column's level occurrences. It then
' derives the expected counts, computes the statistic, p-value and critical value, and builds rich
' text that is finally appended to the chosen report. m_Loading is cleared only in Activated, so
' the frequency and radio handlers stay idle while the form loads; m_InsertData and m_Source
' decide which list a move starts from.
Imports GaldaNex.Library.RichText.VST
Imports GaldaNex.IO

Partial Public Class frmNonParamChi2GOF
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clearing m_Loading here rather than in Load means selection and check changes made while the
    ''' controls are being filled never reach the frequency handlers, which return early while the
    ''' flag is set.
    ''' </summary>
    Private Sub frmNonParamChi2GOF_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Cursor.Current = Cursors.Default
        m_Loading = False
    End Sub

    Private Sub frmNoParamChi2GOF_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The licence check is repeated at the top of cmdOK_Click, so an expired licence stops the
        ' test even if the button were re-enabled.
        cmdOK.Enabled = Not VST.CurrentLicense.Expired

        Call Windows9XCheckedListBox(Me)
        Dim col As FarPoint.Win.Spread.Column
        Dim str As String
        ' objSum wraps the active sheet and its book window and is handed to every Variable built
        ' below, so all list entries share one summary object.
        Dim objSum As New Sheet(CType(fMainForm.ActiveMdiChild, Win.frmBook).vspBook.ActiveSheet, CType(fMainForm.ActiveMdiChild, Win.frmBook))
        Try
            If Not DigitsAfterDecimalActivated Then InitializeDigitsAfterDecimal()
            For Each str In DigitsAfterDecimals
                cboDigitsAfterDecimal.Items.Add(str)
            Next
            ' The first entry is selected by default; cmdOK_Click later uses SelectedIndex - 1 as
            ' the decimal count, so index 0 gives -1 (FormatNumber's regional default) and index 3
            ' gives 2 decimals.
            If cboDigitsAfterDecimal.Items.Count > 0 Then cboDigitsAfterDecimal.SelectedIndex = 0
            cboLeadingDigit.DisplayMember = "Text"
            cboGroupDigits.DisplayMember = "Text"
            cboNegativeNumbers.DisplayMember = "Text"
            lstVariable.DisplayMember = "Text"
            lstData.DisplayMember = "Text"
            cboWindow.DisplayMember = "Text"

            With cboLeadingDigit
                .Items.Add(New FormatSetting(mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                ' Index 2 is the third item added, UseDefault, so leading-digit formatting follows
                ' the regional setting unless the user changes it.
                .SelectedIndex = 2
            End With
            With cboGroupDigits
                .Items.Add(New FormatSetting(mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                .SelectedIndex = 2
            End With
            With cboNegativeNumbers
                .Items.Add(New FormatSetting(mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                .SelectedIndex = 2
            End With

            Dim sht As FarPoint.Win.Spread.SheetView = CType(fMainForm.ActiveMdiChild, Win.frmBook).vspBook.ActiveSheet
            ' Columns are taken in order and the loop stops at the first index at or beyond
            ' NonEmptyColumnCount; with a count of 3, only columns 0, 1 and 2 become variables.
            For Each col In sht.Columns
                If col.Index >= sht.NonEmptyColumnCount Then Exit For
                lstVariable.Items.Add(New Variable(col, objSum))
            Next

            ' The asterisk is stripped from the book caption, so a caption "Book1*" yields a title
            ' ending in "Book1".
            txtTitle.Text = Me.Text & " - " & fMainForm.ActiveMdiChild.Text.Replace("*", "")
            With lstVariable
                If .Items.Count > 0 Then .SetSelected(0, True)
            End With

            If Not StatisticActivated Then InitializeStatistic()
            ' Val reads "0.05" with a period regardless of culture, and ToString renders it with
            ' the current decimal separator, so the default level displays in local form.
            txtLevel.Text = Val("0.05").ToString
            Call GetListReport(cboWindow)
            ' Preset tab stops are offered only when the option is on; otherwise the tab stop list
            ' starts empty.
            If optSetDefaultTabStop Then cboTabStop.Items.AddRange(TabStopNonParam)
        Catch ex As Exception
            SetMessage(ex)
        End Try
    End Sub

#Region " Set the tab stop "
    ''' <summary>
    ''' Removes the selected tab stop and blanks the text. It then calls the selection handler
    ''' directly so the Clear button is re-evaluated against the now-empty selection.
    ''' </summary>
    Private Sub cmdTabClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles cmdTabClear.Click
        With cboTabStop
            If .SelectedIndex = -1 Then Exit Sub
            .Items.Remove(.SelectedItem)
            .Text = ""
            .Focus()
        End With
        cmdTabSet.Enabled = False
        cboTabStop_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTabStop.TextChanged
        ' Set is usable only while the combo holds some text.
        cmdTabSet.Enabled = Not (cboTabStop.Text = "")
    End Sub
    Private Sub cmdTabSet_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles cmdTabSet.Click
        ' SetTabStop returns True when it accepted the entry; only then is the Clear button state
        ' refreshed.
        If SetTabStop(cboTabStop) Then _
        cboTabStop_SelectedIndexChanged(Nothing, Nothing)
    End Sub
    Private Sub cboTabStop_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTabStop.KeyUp
        ' Pressing Enter in the tab stop combo behaves exactly like clicking Set.
        If e.KeyCode = Keys.Enter Then cmdTabSet_Click(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles cboTabStop.SelectedIndexChanged
        cmdTabClear.Enabled = cboTabStop.SelectedIndex <> -1
    End Sub
#End Region

#Region " Execute chi-square goodness of fit test "
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Validation comes first and every failure exits before any output or layout change. After
    ''' that, each selected column is tallied, tested and written to a temporary rich text box,
    ''' whose content is appended to a report window.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cmdOK.Click
        Dim objVariable As Variable
        Dim intColumn As Integer
        If CurrentLicense.Expired Then Exit Sub
        Dim ObjSheetVariable As Object
        Dim iVariable As Integer, iLevel As Integer
        Dim Values() As Integer
        Dim STAT As Statistic
        Dim dValue As Double
        Dim iDecimals As Integer
        Dim dTotal As Double
        Dim dChi2 As Double
        Dim eLeadingDigit As TriState
        Dim eGroupDigits As TriState
        Dim eNegativeNumbers As TriState
        Dim nTotal As Integer
        Dim oRC As String
        Dim dChi2PValue As Double
        Dim dAlpha As Double
        Dim dChi2Crit As Double
        Dim myP As EntisoftTools2_0.MathProbabilityClass
        Dim lReject As Boolean
        Dim frmRep As frmReport
        Dim iLevelList As Integer

        ' Checks run in this order: at least one selected variable, a level between 0 and 1
        ' inclusive, and then for each variable non-empty data. Each failure switches to the
        ' relevant tab, focuses a control, shows a message and flashes a control through
        ' ActivateTimer.
        With lstData
            If .Items.Count = 0 Then
                tabOptions.SelectedTab = tabOptions.TabPages.Item(0)
                lstVariable.Focus()
                MsgBox(mainres.GetString("select.one.atleast"), 16)
                ActivateTimer(lstData)
                Exit Sub
            ElseIf CVal(txtLevel.Text) < 0 Or CVal(txtLevel.Text) > 1 Then
                tabOptions.SelectedTab = tbpHypothesis
                .SelectedItem = objVariable
                txtLevel.Focus()
                MsgBox(mainres.GetString("value.nonvalid"), MsgBoxStyle.Information)
                ActivateTimer(txtLevel, Nothing)
                Exit Sub
            Else
                For Each objVariable In .Items
                    If objVariable.IsEmpty Then
                        tabOptions.SelectedTab = tabOptions.TabPages.Item(0)
                        .SelectedItem = objVariable
                        .Focus()
                        ActivateTimer(lstData)
                        MsgBox(mainres.GetString("variable.is.empty"), 16)
                        Exit Sub
                    End If
                    If rdbFrequency.Checked Then
                        ' In custom mode, every selected variable must have as many levels as
                        ' there are entered frequencies; a variable with 4 levels against 3
                        ' frequencies is rejected, and the message ends with its level count, here
                        ' 4.
                        If objVariable.Levels.Length <> m_Frequencies.Count Then
                            tabOptions.SelectedTab = tbpHypothesis
                            lstVariable.Focus()
                            MsgBox(localres.GetString("frequency.modality") & objVariable.Levels.Length.ToString, MsgBoxStyle.Information)
                            ActivateTimer(lstFrequency)
                            Exit Sub
                        End If
                    End If
                Next
            End If
        End With

        ' The box is declared outside Try so the Finally block can dispose it even when creation
        ' or output fails.
        Dim rtbListOutput As RichTextBox = Nothing
        Try
            Cursor.Current = Cursors.WaitCursor
            rtbListOutput = New RichTextBox

            VST.fMainForm.stbMain.Panels.Item("cbtStatusMsg").Text = Me.Text.Trim.ToUpper & " running..."
            ' Sheet layout is suspended for the whole run and resumed in Finally on both the
            ' success and the error path.
            CType(fMainForm.ActiveMdiChild, Win.frmBook).vspBook.SuspendLayout()

            ' Maps the combo position to a decimal count: position 0 gives -1 (regional default),
            ' position 1 gives 0 decimals.
            iDecimals = cboDigitsAfterDecimal.SelectedIndex - 1

            eLeadingDigit = CType(cboLeadingDigit.SelectedItem, FormatSetting).Constant
            eGroupDigits = CType(cboGroupDigits.SelectedItem, FormatSetting).Constant
            eNegativeNumbers = CType(cboNegativeNumbers.SelectedItem, FormatSetting).Constant

            myP = New EntisoftTools2_0.MathProbabilityClass
            With rtbListOutput
                ' When tab stops exist, the box first loads whatever TabStopConvert returns, so
                ' later text is inserted after that content.
                If cboTabStop.Items.Count > 0 Then .LoadFile(TabStopConvert(cboTabStop))
                ' A "¤" line opens every block of output written by this test.
                .SelectedText = "¤" & vbNewLine
                ' Header for GaldaNex
                If optLogVSTHeader Then .SelectedText = SetLogHeader() & vbNewLine
                ' Each SelectionFont assignment affects only text inserted afterwards, so the
                ' header alternates bold labels with regular values.
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = ">>>>>>>>>>>>>>>>  " & Me.Text.ToUpper & "  <<<<<<<<<<<<<<<<"
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = vbNewLine & vbNewLine
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                If txtTitle.Text <> "" Then
                    .SelectedText = mainres.GetString("dialog.title")
                    .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                    .SelectedText = txtTitle.Text & vbNewLine
                End If
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = mainres.GetString("dialog.databook")
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = CType(fMainForm.ActiveMdiChild, Win.frmBook).FileName & vbNewLine
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = mainres.GetString("dialog.activesheet")
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = CType(fMainForm.ActiveMdiChild, Win.frmBook).vspBook.ActiveSheet.SheetName & vbNewLine
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = mainres.GetString("dialog.variable.selected") & vbNewLine
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)

                ' oRC collects one tab-indented line per selected column before a single
                ' insertion, and is reset for reuse by the per-variable output.
                oRC = ""
                For Each objVariable In lstData.Items
                    oRC &= vbTab & objVariable.ColumnLabel & vbNewLine
                Next
                .SelectedText = oRC
                oRC = ""
            End With

            dAlpha = CVal(txtLevel.Text)
            ' With alpha 0.05, FormatPercent(0.95, 0) gives "95%", followed by the resource text.
            Dim strTitle As String = FormatPercent(1 - dAlpha, 0) & mainres.GetString("test.ci")

            With CType(CType(fMainForm.ActiveMdiChild, Win.frmBook).vspBook.ActiveSheet, FarPoint.Win.Spread.SheetView)

                ' Each selected column produces its own table and test block; nothing is carried
                ' between columns except m_Frequencies.
                For Each objVariable In lstData.Items
                    intColumn = objVariable.ColumnIndex
                    Dim sExpected As String = localres.GetString("out.expected")
                    With rtbListOutput
                        .SelectedText = vbNewLine & vbNewLine & Me.Text.Trim & mainres.GetString("out.for")
                        .SelectedText = objVariable.ColumnLabel & " "
                        .SelectedText = New String("-"c, 80) & vbNewLine
                        .SelectedText = mainres.GetString("test.hypothesis.null") & sExpected
                        .SelectedText = vbNewLine & vbNewLine
                    End With
                    With rtbListOutput
                        .SelectionFont = New Font(rtbListOutput.SelectionFont, FontStyle.Bold)
                        .SelectedText = New String(" "c, 7) & localres.GetString("out.frequency.category") & vbNewLine & vbTab
                        .SelectionFont = New Font(rtbListOutput.SelectionFont, FontStyle.Regular)
                        .SelectedText = localres.GetString("out.frequency.observed") & vbTab
                        .SelectedText = localres.GetString("out.frequency.expected") & vbTab
                        .SelectedText = localres.GetString("out.frequency.residual") & vbNewLine
                        .SelectionFont = New Font(rtbListOutput.SelectionFont, FontStyle.Regular)
                    End With

                    Dim Levels() As String = objVariable.Levels
                    Dim iLevels As Integer = objVariable.Levels.Length
                    ' The array indexes match positions in Levels. ReDim's upper bound gives
                    ' iLevels + 1 slots, of which only 0 to iLevels - 1 are read.
                    ReDim Values(iLevels)
                    Dim NonEmpty As Integer = 0
                    ' Every non-Nothing cell counts toward NonEmpty, but only cells whose text
                    ' equals a level are tallied. With levels {"A","B"} and cells A, B, A, X,
                    ' Values becomes {2,1} and NonEmpty 4.
                    For iVariable = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                        ObjSheetVariable = .GetValue(iVariable, intColumn)
                        If Not ObjSheetVariable Is Nothing Then
                            iLevel = Array.IndexOf(Levels, ObjSheetVariable.ToString)          ' Returns the index.
                            If iLevel <> -1 Then
                                Values(iLevel) += 1
                            End If
                            NonEmpty += 1
                        End If
                    Next iVariable
                    With m_Frequencies
                        ' Equal mode overwrites m_Frequencies with NonEmpty / iLevels for each
                        ' level; 30 values over 3 levels give 10 expected per level.
                        If rdbAllEqual.Checked Then
                            .Clear()
                            dTotal = NonEmpty / iLevels
                            For iVariable = 0 To iLevels - 1
                                .Add(dTotal)
                            Next
                        Else
                            ' Custom mode rescales the entered values so they sum to NonEmpty:
                            ' 0.2, 0.3, 0.5 with 20 values give 4, 6, 10. Because the list is
                            ' overwritten, a later column rescales these counts, which keeps the
                            ' same proportions since each pass divides by the current sum.
                            dTotal = 0
                            For iVariable = 0 To .Count - 1
                                dTotal += CDbl(.Item(iVariable))
                            Next
                            For iVariable = 0 To .Count - 1
                                .Item(iVariable) = CDbl(.Item(iVariable)) * NonEmpty / dTotal
                            Next
                        End If
                    End With

                    ' The statistic is the sum of (observed - expected)^2 / expected; observed
                    ' {4,6,10} against expected {5,5,10} gives 0.2 + 0.2 + 0 = 0.4.
                    dChi2 = 0
                    For iLevel = 0 To iLevels - 1
                        ' Each row holds the label from objVariable.Item, the observed count, the
                        ' expected count and the residual observed minus expected, all
                        ' tab-separated.
                        oRC &= objVariable.Item(iLevel) & vbTab
                        oRC &= CStr(Values(iLevel)) & vbTab
                        oRC &= FormatNumber(m_Frequencies.Item(iLevel), iDecimals, eLeadingDigit, eNegativeNumbers, eGroupDigits) & vbTab
                        oRC &= FormatNumber(CDbl(Values(iLevel)) - CDbl(m_Frequencies.Item(iLevel)), iDecimals, eLeadingDigit, eNegativeNumbers, eGroupDigits) & vbNewLine
                        dChi2 += (Values(iLevel) - CDbl(m_Frequencies.Item(iLevel))) ^ 2 / CDbl(m_Frequencies.Item(iLevel))
                    Next

                    ' The Total row shows NonEmpty, which includes cells that matched no level.
                    oRC = oRC & "Total" & vbTab & CStr(NonEmpty) & vbNewLine & vbNewLine
                    rtbListOutput.SelectedText = oRC

                    With rtbListOutput
                        .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                        .SelectedText = New String(" "c, 7) & localres.GetString("test.chi2") & vbNewLine
                        .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                        .SelectedText = (vbTab & objVariable.ColumnLabel & vbNewLine)
                        .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                    End With

                    oRC = ""
                    dValue = dChi2
                    oRC = oRC & mainres.GetString("test.chi2") & vbTab & FormatNumber(dValue, iDecimals, eLeadingDigit, eNegativeNumbers, eGroupDigits) & vbNewLine
                    ' Degrees of freedom are levels minus one, so three categories give 2.
                    oRC = oRC & mainres.GetString("test.df") & vbTab & CStr(iLevels - 1) & vbNewLine

                    ' The p-value is the upper tail of the chi-square distribution; the hypothesis
                    ' is rejected only when it is strictly below alpha, so p equal to alpha is
                    ' accepted.
                    dChi2PValue = 1 - CDbl(myP.ChiSquareCDF(dChi2, iLevels - 1))
                    lReject = dChi2PValue < dAlpha

                    oRC = oRC & mainres.GetString("test.p-value") & vbTab & FormatNumber(dChi2PValue, iDecimals, eLeadingDigit, eNegativeNumbers, eGroupDigits) & vbNewLine
                    oRC = oRC & mainres.GetString("test.alpha") & vbTab & FormatPercent(dAlpha, 0) & vbNewLine
                    ' The critical value is the 1 - alpha quantile; for alpha 0.05 and 1 degree of
                    ' freedom it is about 3.84.
                    dChi2Crit = myP.ChiSquareInverse(1 - dAlpha, iLevels - 1)
                    oRC = oRC & mainres.GetString("test.chi2-critical") & vbTab & FormatNumber(dChi2Crit, iDecimals, eLeadingDigit, eNegativeNumbers, eGroupDigits) & vbNewLine

                    ' IIf returns Object, so ToString turns the chosen resource key back into a
                    ' string for GetString.
                    oRC = oRC & "Conclusion" & vbTab & mainres.GetString(IIf(lReject, "test.hypothesis.reject", "test.hypothesis.accept").ToString) & vbNewLine
                    If lReject Then
                        ' Every "\NB" in the comment resource, scanning from position 1 with no
                        ' count limit, becomes a line break plus tab before the significance level
                        ' is appended.
                        oRC = oRC & vbTab & Replace(localres.GetString("out.comment"), "\NB", vbNewLine & vbTab, 1, -1, CompareMethod.Binary) & FormatPercent(dAlpha, 0) & mainres.GetString("test.level") & vbNewLine
                    End If

                    rtbListOutput.SelectedText = oRC
                    oRC = ""
                Next
            End With

            rtbListOutput.SelectedText = vbNewLine

            ' The combo item's Data is the target report window; when it is Nothing, a new report
            ' is created to receive the output.
            Report = CType(cboWindow.SelectedItem, XData).Data
            If Report Is Nothing Then Report = fMainForm.NewReport(False)
            With Report
                ' Retrieve output window settings
                If optReportRTF Then
                    rtbListOutput.SelectionStart = 0
                    rtbListOutput.SelectionLength = Len(rtbListOutput.Rtf)
                    rtbListOutput.SelectionIndent = CShort(567 * .LeftMargin / 10)
                    rtbListOutput.SelectionRightIndent = CShort(567 * .LeftMargin / 10)
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedRtf = rtbListOutput.Rtf

                Else
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedText = rtbListOutput.Text
                End If
                ' Marks the report as modified after either kind of append.
                .ChangeMade = True
            End With
            If optNotificationNewReport Then _
            PlaySound(gsNotificationNewReport, 1, 3)
            ' On success the dialog returns OK; the Finally block still closes the form, so
            ' failures end with Cancel and a closed dialog too.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            SetMessage(ex)
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Finally
            If rtbListOutput IsNot Nothing Then rtbListOutput.Dispose()
            CType(fMainForm.ActiveMdiChild, Win.frmBook).vspBook.ResumeLayout()
            Me.Close()
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' Copies each entry of the given list into lstFrequency and blanks the text box when nothing
    ''' was added.
    ''' </summary>
    Private Function FillFrequencies(ByVal al As ArrayList) As Boolean
        Dim str As String
        For Each str In al
            lstFrequency.Items.Add(str)
        Next
        If lstFrequency.Items.Count = 0 Then txtFrequency.Text = ""
    End Function
    ''' <summary>
    ''' The scroll bar moves the selected frequency down when its value grows and up when it
    ''' shrinks, in both lstFrequency and m_Frequencies, so their order stays matched; no-change
    ''' scrolls and m_Exit are ignored.
    ''' </summary>
    Private Sub vsbFrequency_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles vsbFrequency.Scroll
        If m_Exit Then Exit Sub
        If e.NewValue = vsbFrequency.Value Then Exit Sub
        ListBoxMoveItem(e.NewValue > vsbFrequency.Value, lstFrequency, m_Frequencies)
    End Sub

#Region " Add, Remove the frequencies "
    ''' <summary>
    ''' Only values from 0 to 1 are accepted. After a successful add the box is cleared and custom
    ''' mode is selected, so entered frequencies are used by the next run.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        With txtFrequency
            If .Text = "" Then Exit Sub
            If (CVal(.Text) < 0) Or (CVal(.Text) > 1) Then
                .Focus()
                MsgBox(mainres.GetString("value.nonvalid") & vbNewLine & mainres.GetString("value.accepted"), MsgBoxStyle.Information)
            Else
                If ListBoxAddItem(CVal(.Text), lstFrequency, m_Frequencies, False, False, True) Then
                    .Text = ""
                    rdbFrequency.Checked = True
                End If
            End If
        End With
    End Sub
    ''' <summary>
    ''' Choosing a frequency loads it into the text box and makes Remove the accept button, so Enter
    ''' then deletes that entry.
    ''' </summary>
    Private Sub lstFrequency_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFrequency.SelectedIndexChanged
        If m_Loading Then Exit Sub
        With lstFrequency
            If .SelectedIndex = -1 Then Exit Sub
            txtFrequency.Text = .SelectedItem.ToString
            txtFrequency.Focus()
        End With
        Me.AcceptButton = cmdRemove
    End Sub

    ''' <summary>
    ''' Trimming on leave keeps stray spaces out of CVal, and Enter reverts to running the test.
    ''' </summary>
    Private Sub txtFrequency_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFrequency.Leave
        With txtFrequency
            .Text = .Text.Trim
        End With
        Me.AcceptButton = cmdOK
    End Sub

    Private Sub txtFrequency_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFrequency.TextChanged
        ' Enter adds the typed frequency while the box has text and runs the test when it is
        ' blank.
        If txtFrequency.Text.Trim = "" Then Me.AcceptButton = cmdOK Else Me.AcceptButton = cmdAdd
    End Sub
    Private Sub txtFrequency_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFrequency.Enter
        ' Typing a frequency implies custom mode; checking the radio raises the CheckedChanged
        ' handler below.
        rdbFrequency.Checked = True
    End Sub
    Private Sub rdbFrequency_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbFrequency.Click
        txtFrequency.Focus()
    End Sub

    ''' <summary>
    ''' Replaces the selected frequency with the typed value in both the list box and m_Frequencies;
    ''' it requires a selected variable and non-empty text.
    ''' </summary>
    Private Sub cmdChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChange.Click
        With txtFrequency
            If lstVariable.SelectedItem Is Nothing Or .Text = "" Then Exit Sub
            ListBoxChangeItem(CVal(.Text), lstFrequency, m_Frequencies, True)
        End With
    End Sub

    Private Sub cmdRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemove.Click

        ' Removes the selected frequency from both lists; the text box is cleared once none
        ' remain.
        ListBoxRemoveItem(lstFrequency, m_Frequencies, True)
        If lstFrequency.Items.Count = 0 Then txtFrequency.Text = ""

    End Sub


#End Region

    ''' <summary>
    ''' Both radios share this handler, and the sender decides the action. A change raised by
    ''' rdbAllEqual empties the list box and text; one raised by rdbFrequency refills the box from
    ''' m_Frequencies.
    ''' </summary>
    Private Sub rdbAllEqual_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbAllEqual.CheckedChanged, rdbFrequency.CheckedChanged
        If m_Loading Then Exit Sub
        If m_Exit Then Exit Sub
        If sender Is rdbAllEqual Then
            txtFrequency.Text = ""
            lstFrequency.Items.Clear()
        Else
            FillFrequencies(m_Frequencies)
        End If
    End Sub
#Region " Decimal digit in the editable field "
    Private Sub txtLevel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLevel.KeyDown, txtFrequency.KeyDown
        ' Records whether the key is the numeric keypad decimal key, because KeyPress sees only
        ' the resulting character.
        m_CancelDecimalKey = e.KeyCode = Keys.Decimal
    End Sub

    Private Sub txtLevel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLevel.KeyPress, txtFrequency.KeyPress
        ' Suppresses that character and inserts the culture's decimal separator instead, so in a
        ' comma-decimal culture the keypad key types a comma.
        e.Handled = m_CancelDecimalKey
        If e.Handled Then CType(sender, TextBox).SelectedText = _
        System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
    End Sub
#End Region

#Region " Insert the data "
    Private Sub lstVariable_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVariable.Enter
        ' Entering the variable list sets the move button to move columns into lstData; entering
        ' lstData reverses the direction.
        cmdInsertData.Text = "["
        m_InsertData = True
    End Sub
    Private Sub lstVariable_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable.MouseDown, lstData.MouseDown
        ' A double-click in either list performs the same move as the button, in the direction set
        ' by the list entered last.
        If e.Clicks = 2 Then cmdInsertData_Click(Nothing, Nothing)
    End Sub
    Private Sub lstData_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstData.Enter
        cmdInsertData.Text = "\"
        m_InsertData = False
    End Sub

    Private Sub cmdInsertData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertData.Click
        If m_InsertData Then
            ColumnMove(lstVariable, lstData, ColumnType.All, "", False)
        Else
            ColumnMove(lstData, lstVariable, ColumnType.All, "", False)
        End If
        ' m_Source is cleared after a button move so a later drop cannot reuse a stale source
        ' list.
        m_Source = Nothing
    End Sub
    Private Sub lstVariable_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragEnter, lstData.DragEnter
        ' Only dragged Variable objects are accepted; anything else shows the no-drop cursor.
        If e.Data.GetDataPresent(GetType(Variable)) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub lstVariable_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragDrop, lstData.DragDrop
        Try
            ' Dropping onto the list the drag started from does nothing, and Finally clears
            ' m_Source on every path.
            If sender Is m_Source Then Exit Sub
            ColumnMove(m_Source, CType(sender, ListBox), ColumnType.All, "", False)
        Finally
            m_Source = Nothing
        End Try
    End Sub

#End Region


End Class
