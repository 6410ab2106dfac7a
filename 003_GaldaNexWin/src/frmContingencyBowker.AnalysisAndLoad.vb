' Runs the Bowker test of symmetry, and optionally several association measures, on square tables
' of counts held in the selected spreadsheet sheets, and fills and serves the dialog that chooses
' them. On load the dialog lists every sheet of every open book and sets up the number-format
' options. cmdOK_Click checks the chosen sheets and the level, then builds the whole result in a
' temporary RichTextBox, one block per sheet. It then appends that text to the report chosen in
' cboWindow and closes the dialog. The remaining handlers keep the tab-stop buttons and the
' decimal key on the level box consistent.
#Region " Imports "

Imports System.Globalization

Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model

Imports EntisoftTools2_0

Imports GaldaNex
Imports GaldaNex.Library
Imports GaldaNex.Library.Statistics
Imports GaldaNex.STAT

#End Region

Partial Public Class frmContingencyBowker
    Inherits Form

#Region " Windows Form Designer generated code "

#End Region

#Region " Code "

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOK.Click
        ' An expired licence ends the click with no message; the Load handler also disables the
        ' button in that case.
        If CurrentLicense.Expired Then Exit Sub

        ' Every validation failure exits before the Try, so the dialog stays open and focus moves
        ' to the offending list, sheet or text box.
        With lstData
            If .Items.Count = 0 Then
                tabOptions.SelectedTab = tabOptions.TabPages(0)
                .Focus()
                MsgBox(mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
                STAT.ActivateTimer(lstData)
                Exit Sub
            Else
                For Each dtStruct As XSheet In .Items
                    For Each col As FarPoint.Win.Spread.Column In dtStruct.SheetView.Columns
                        ' Every column of every chosen sheet must be numeric, because each cell is
                        ' later converted with CDbl.
                        If Not New Variable(col, Nothing).IsNumeric Then
                            tabOptions.SelectedTab = tabOptions.TabPages(0)
                            .Focus()
                            .SelectedItem = dtStruct
                            MsgBox(mainres.GetString("sheet.need.numeric"), MsgBoxStyle.Critical)
                            STAT.ActivateTimer(lstData)
                            Exit Sub
                        End If
                    Next

                    ' Comparing the last non-empty row and column indices enforces a square table,
                    ' so R = C below; the symmetric loop that reads both Data(i)(j) and Data(j)(i)
                    ' depends on this.
                    If (dtStruct.SheetView.GetLastNonEmptyRow(NonEmptyItemFlag.Data) <> dtStruct.SheetView.GetLastNonEmptyColumn(NonEmptyItemFlag.Data)) Then
                        tabOptions.SelectedTab = tabOptions.TabPages(0)
                        .SelectedItem = dtStruct
                        .Focus()
                        MsgBox(mainres.GetString("test.chi2.bowker.nxn"), MsgBoxStyle.Critical)
                        STAT.ActivateTimer(lstData)
                        Exit Sub
                    End If
                Next
            End If
        End With

        'Call Bowker Test
        If (STAT.CVal(txtLevel.Text) < 0.0 Or STAT.CVal(txtLevel.Text) > 1.0) Then
            tabOptions.SelectedTab = tbpStatistic
            txtLevel.Focus()
            MsgBox(mainres.GetString("value.nonvalid"), MsgBoxStyle.Information)
            ActivateTimer(txtLevel, Nothing)
            Exit Sub
        End If

        Dim sMsg As String
        Dim tbRTB, tbTMP As RichTextBox
        Dim ctlLayout As Control = Nothing

        Try
            Cursor.Current = Cursors.WaitCursor

            tbTMP = New RichTextBox
            fMainForm.stbMain.Panels("cbtStatusMsg").Text = Me.Text.Trim().ToUpper & " running..."
            ' If the active MDI child is not a frmBook, this cast throws and the Catch reports the
            ' error; layout is suspended only once the control is found, so Finally resumes it
            ' only in that case.
            ctlLayout = CType(fMainForm.ActiveMdiChild, frmBook).vspBook
            ctlLayout.SuspendLayout()
            ' Index 0 of the digits list gives -1, which FormatNumber treats as the regional
            ' default number of decimals.
            Dim nDecimal As Integer = cboDigitsAfterDecimal.SelectedIndex - 1
            Dim nLeadingDigit As TriState = CType(cboLeadingDigit.SelectedItem, FormatSetting).Constant
            Dim nGrouping As TriState = CType(cboGroupDigits.SelectedItem, FormatSetting).Constant
            Dim nNegative As TriState = CType(cboNegativeNumbers.SelectedItem, FormatSetting).Constant

            ' The local named Math hides System.Math, so square roots below are called through
            ' System.Math explicitly.
            Dim Math As New MathProbabilityClass
            Dim NumberFormat As String
            Dim dAlpha, dValue, dTest, dPValue, dX2, dT, dD, dK As Double
            Dim bStatTest As Boolean
            Dim R, C As Integer
            Dim Label() As String, sVariable() As String
            Dim Data()() As Double
            Dim i, j As Integer

            dAlpha = STAT.CVal(txtLevel.Text)

            With tbTMP
                ' When tab stops are listed, the buffer starts from the document TabStopConvert
                ' builds from them, so the tab-separated label/value pairs line up.
                If cboTabStop.Items.Count > 0 Then .LoadFile(GaldaNex.Library.RichText.VST.TabStopConvert(cboTabStop))
                .SelectedText = "¤" & ControlChars.NewLine
                If optLogVSTHeader Then .SelectedText = SetLogHeader() & ControlChars.NewLine
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = ">>>>>>>>>>>>>>>>  " & Me.Text.ToUpper & "  <<<<<<<<<<<<<<<<"
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = ControlChars.NewLine & ControlChars.NewLine

                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                If txtTitle.Text <> "" Then
                    .SelectedText = mainres.GetString("dialog.title")
                    .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                    .SelectedText = txtTitle.Text & ControlChars.NewLine
                End If

                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = mainres.GetString("dialog.sheet.selected") & ControlChars.NewLine
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                Dim SheetList As String = ""
                For Each dtStruct As XSheet In lstData.Items
                    SheetList = SheetList & ControlChars.Tab & dtStruct.Text & ControlChars.NewLine
                Next
                .SelectedText = SheetList : SheetList = ""
            End With

            For Each dtStruct As XSheet In lstData.Items

                Dim sHypothesis As String = mainres.GetString("test.hypothesis.null.text.4")

                With tbTMP
                    .SelectedText = ControlChars.NewLine & ControlChars.NewLine & Me.Text.Trim & mainres.GetString("out.for")
                    .SelectedText = dtStruct.Text
                    .SelectedText = New String("-"c, 80) & ControlChars.NewLine
                    .SelectedText = mainres.GetString("test.hypothesis.null") & sHypothesis
                End With

                ' Despite its name, NumberFormat holds the localized expected-frequency wording in
                ' guillemets, written as a line of each sheet's result block.
                NumberFormat = "«" & VST.mainres.GetString("test.chi2.expected.random") & "»"

                With dtStruct.SheetView
                    ' Sizes come from the last non-empty cell, so blank cells inside the range are
                    ' read as Nothing and CDbl turns them into 0.
                    R = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                    C = .GetLastNonEmptyColumn(NonEmptyItemFlag.Data) + 1
                    ' A table smaller than 2 x 2 is reported in the output and skipped, so the
                    ' other selected sheets still run.
                    If R < 2 Or C < 2 Then
                        sMsg = ControlChars.NewLine & New String("*"c, 15) & " ERROR " & New String("*"c, 15) & ControlChars.NewLine
                        sMsg = sMsg & mainres.GetString("analysis.data.few") & ControlChars.NewLine
                        sMsg = sMsg & dtStruct.SheetView.SheetName & ControlChars.NewLine
                        sMsg = sMsg & "Row Count: " & CStr(R) & ControlChars.NewLine
                        sMsg = sMsg & "Column Count: " & CStr(C) & ControlChars.NewLine
                        tbTMP.SelectedText = sMsg & ControlChars.NewLine & ControlChars.NewLine : sMsg = ""
                        Continue For
                    End If
                    ReDim sVariable(R - 1)
                    ReDim Label(C - 1)
                    For i = 0 To R - 1
                        sVariable(i) = .Rows(i).Label
                    Next
                    For j = 0 To C - 1
                        Label(j) = .Columns(j).Label
                    Next
                    ' Data gets one extra row and column for margins: Data(i)(C) is row i's total,
                    ' Data(R)(j) is column j's total and Data(R)(C) is the grand total. A fresh
                    ' ReDim for each sheet starts every sum at zero, which the += below relies on.
                    ReDim Data(R)
                    For i = 0 To R
                        ReDim Data(i)(C)
                    Next
                    For i = 0 To R - 1
                        For j = 0 To C - 1
                            Data(i)(j) = CDbl(.GetValue(i, j))
                            Data(i)(C) += Data(i)(j)
                            Data(R)(j) += Data(i)(j)
                            Data(R)(C) += Data(i)(j)
                        Next
                    Next
                End With

                ' A zero row or column total would make an expected count zero in the chi-square
                ' sum, so the sheet is reported and skipped by jumping to E1.
                For i = 0 To R - 1
                    If Data(i)(C) = 0 Then
                        sMsg = ControlChars.NewLine & New String("*"c, 15) & " ERROR " & New String("*"c, 15) & ControlChars.NewLine
                        sMsg = sMsg & mainres.GetString("crosstab.nul.total") & ControlChars.NewLine
                        sMsg = sMsg & "Variable: " & sVariable(i) & ControlChars.NewLine
                        tbTMP.SelectedText = sMsg & ControlChars.NewLine & ControlChars.NewLine : sMsg = ""
                        GoTo E1
                    End If
                Next
                For j = 0 To C - 1
                    If Data(R)(j) = 0 Then
                        sMsg = ControlChars.NewLine & New String("*"c, 15) & " ERROR " & New String("*"c, 15) & ControlChars.NewLine
                        sMsg = sMsg & mainres.GetString("crosstab.nul.total") & ControlChars.NewLine
                        sMsg = sMsg & "Variable: " & Label(j) & ControlChars.NewLine
                        tbTMP.SelectedText = sMsg & ControlChars.NewLine & ControlChars.NewLine : sMsg = ""
                        GoTo E1
                    End If
                Next
                ' Pearson chi-square sums (observed - expected)^2 / expected, with expected = row
                ' total * column total / grand total. For [[10,5],[3,12]] the first expected count
                ' is 15 * 13 / 30 = 6.5. The Bowker result does not use dX2; only the association
                ' measures need it.
                dX2 = 0.0
                For i = 0 To R - 1
                    For j = 0 To C - 1
                        dTest = Data(i)(j) - Data(i)(C) * Data(R)(j) / Data(R)(C)
                        dX2 = dX2 + CDbl(dTest * dTest / (Data(i)(C) * Data(R)(j) / Data(R)(C)))
                    Next
                Next
                ' Bowker statistic over the upper triangle: (n_ij - n_ji)^2 / (n_ij + n_ji) for
                ' each pair. For [[10,5],[3,12]] this is (5 - 3)^2 / 8 = 0.5. Pairs whose two
                ' cells are both zero are skipped, avoiding 0/0.
                dT = 0.0
                For i = 0 To R - 2
                    For j = i + 1 To C - 1
                        If Data(i)(j) + Data(j)(i) <> 0 Then
                            dTest = Data(i)(j) - Data(j)(i)
                            dT = dT + CDbl(dTest * dTest / (Data(i)(j) + Data(j)(i)))
                        End If
                    Next
                Next


                ' The association section is written only when at least one measure is ticked;
                ' each measure adds its own line to sMsg.
                If chkStatContingency.Checked Or _
                   chkStatCramer.Checked Or _
                   chkStatKappa.Checked Or _
                   chkStatPhi.Checked Then
                    With tbTMP
                        .SelectedText = ControlChars.NewLine & ControlChars.NewLine
                        .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                        .SelectedText = mainres.GetString("test.stat.asso") & ControlChars.NewLine

                        .SelectionFont = New Font(.SelectionFont, FontStyle.Italic)
                        .SelectedText = ControlChars.Tab & mainres.GetString("test.stat.asso.value") & ControlChars.NewLine
                    End With

                    If chkStatCramer.Checked Then
                        ' For a 2 x 2 table both Cramér's V and phi use the signed form (ad - bc)
                        ' / sqrt(product of the four margins). Otherwise V is sqrt(X2 / N /
                        ' (min(R, C) - 1)).
                        If R = 2 And C = 2 Then
                            dD = (Data(0)(0) * Data(1)(1) - Data(0)(1) * Data(1)(0)) / System.Math.Sqrt(Data(0)(C) * Data(1)(C) * Data(R)(0) * Data(R)(1))
                        Else
                            dD = System.Math.Sqrt(dX2 / Data(R)(C) / CDbl(IIf(R < C, R - 1, C - 1)))
                        End If
                        sMsg = sMsg & mainres.GetString("test.stat.asso.cramer") & ControlChars.Tab & FormatNumber(dD, nDecimal, nLeadingDigit, nNegative, nGrouping) & ControlChars.NewLine
                    End If

                    If chkStatPhi.Checked Then
                        If R = 2 And C = 2 Then
                            dD = (Data(0)(0) * Data(1)(1) - Data(0)(1) * Data(1)(0)) / System.Math.Sqrt(Data(0)(C) * Data(1)(C) * Data(R)(0) * Data(R)(1))
                        Else
                            dD = System.Math.Sqrt(dX2 / Data(R)(C))
                        End If
                        sMsg = sMsg & mainres.GetString("test.stat.asso.phi") & ControlChars.Tab & FormatNumber(dD, nDecimal, nLeadingDigit, nNegative, nGrouping) & ControlChars.NewLine
                    End If

                    If chkStatContingency.Checked Then
                        ' Contingency coefficient sqrt(X2 / (X2 + N)), computed the same way for
                        ' every table size.
                        dD = System.Math.Sqrt(dX2 / (dX2 + Data(R)(C)))
                        sMsg = sMsg & mainres.GetString("test.stat.asso.contingence") & ControlChars.Tab & FormatNumber(dD, nDecimal, nLeadingDigit, nNegative, nGrouping) & ControlChars.NewLine
                    End If

                    If chkStatKappa.Checked Then
                        ' Kappa is (po - pe) / (1 - pe), with po the diagonal share of N and pe
                        ' the sum of row total * column total over N^2. For [[10,5],[3,12]], po =
                        ' 22/30 ≈ 0.733 and pe = (195 + 255) / 900 = 0.5, giving ≈ 0.467.
                        If R = C Then
                            dD = 0.0 : dK = 0.0
                            For i = 0 To R - 1
                                dD = dD + Data(i)(i)
                                dK = dK + Data(i)(C) * Data(R)(i)
                            Next
                            dD = dD / Data(R)(C)
                            dK = dK / Data(R)(C) / Data(R)(C)
                            dD = (dD - dK) / (1.0 - dK)
                            sMsg = sMsg & mainres.GetString("test.stat.asso.kappa") & ControlChars.Tab & FormatNumber(dD, nDecimal, nLeadingDigit, nNegative, nGrouping) & ControlChars.NewLine
                        Else
                            sMsg = sMsg & mainres.GetString("test.stat.asso.kappa") & ControlChars.Tab & "*****" & " " & mainres.GetString("test.stat.asso.kappa.error") & ControlChars.NewLine
                        End If
                    End If

                    ' sMsg is emptied after each write, so the next block builds from an empty
                    ' string.
                    tbTMP.SelectedText = sMsg & ControlChars.NewLine & ControlChars.NewLine : sMsg = ""
                End If

                With tbTMP
                    .SelectedText = ControlChars.NewLine & ControlChars.NewLine

                    .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                    .SelectedText = Me.Text & ControlChars.NewLine

                    .SelectedText = ControlChars.Tab & dtStruct.Text & ControlChars.NewLine
                End With

                sMsg = ""
                sMsg = sMsg & mainres.GetString("test.chi2.expected.freq") & ControlChars.Tab & NumberFormat & ControlChars.NewLine
                sMsg = sMsg & mainres.GetString("test.nb") & ControlChars.Tab & Data(R)(C) & ControlChars.NewLine

                dValue = dT
                sMsg = sMsg & mainres.GetString("test.stat.bowker") & ControlChars.Tab & FormatNumber(dValue, nDecimal, nLeadingDigit, nNegative, nGrouping) & ControlChars.NewLine
                ' The test has R(R - 1)/2 degrees of freedom, one for each off-diagonal pair: 1
                ' for 2 x 2 and 3 for 3 x 3.
                sMsg = sMsg & mainres.GetString("test.df") & ControlChars.Tab & CStr(R * (R - 1) / 2.0) & ControlChars.NewLine

                ' The p-value is the upper tail of the chi-square distribution. For T = 0.5 with 1
                ' df it is about 0.48, so at alpha 0.05 the hypothesis is kept, against a critical
                ' value of about 3.841.
                dPValue = (1.0 - CDbl(Math.ChiSquareCDF(CObj(dT), CObj(R * (R - 1) / 2.0))))
                ' The comparison is strict, so a p-value exactly equal to alpha keeps the null
                ' hypothesis.
                bStatTest = dPValue < dAlpha
                sMsg = sMsg & mainres.GetString("test.p-value") & ControlChars.Tab & FormatNumber(dPValue, nDecimal, nLeadingDigit, nNegative, nGrouping) & ControlChars.NewLine
                sMsg = sMsg & mainres.GetString("test.alpha") & ControlChars.Tab & FormatPercent(dAlpha, 0) & ControlChars.NewLine
                dValue = CDbl(Math.ChiSquareInverse(CObj(1.0 - dAlpha), CObj(R * (R - 1) / 2.0)))
                sMsg = sMsg & mainres.GetString("test.critical.ch2") & ControlChars.Tab & FormatNumber(dValue, nDecimal, nLeadingDigit, nNegative, nGrouping) & ControlChars.NewLine

                ' IIf returns Object, so the chosen resource key is converted with ToString before
                ' the lookup.
                sMsg = sMsg & "Conclusion" & ControlChars.Tab & mainres.GetString(IIf(bStatTest, "test.hypothesis.reject", "test.hypothesis.accept").ToString()) & ControlChars.NewLine
                If bStatTest Then
                    ' The resource text stores line breaks as a literal backslash-n, which is
                    ' replaced with real newlines here.
                    sMsg = sMsg & ControlChars.Tab & mainres.GetString("crosstab.conclusion").Replace("\n", ControlChars.NewLine) & FormatPercent(dAlpha, 0) & mainres.GetString("test.level") & ControlChars.NewLine
                End If

                tbTMP.SelectedText = sMsg : sMsg = ""

' E1 is the target of the zero-margin jumps and simply moves on to the next sheet.
E1:             Next

            tbTMP.SelectedText = ControlChars.NewLine

            'Export out
            Report = CType(cboWindow.SelectedItem, XData).Data
            ' When the selected window carries no report, a new one is created, so the output
            ' always has a destination.
            If Report Is Nothing Then Report = fMainForm.NewReport(False)
            With Report
                tbRTB = .rtfReport
                ' RTF mode selects the whole buffer, indents both sides by an amount scaled from
                ' Report.LeftMargin, and appends the formatted RTF at the end of the report.
                ' Otherwise only the plain text is appended.
                If optReportRTF Then
                    With tbTMP
                        .SelectionStart = 0
                        .SelectionLength = Len(.Rtf)
                        .SelectionIndent = CShort(567 * Report.LeftMargin / 10)
                        .SelectionRightIndent = CShort(567 * Report.LeftMargin / 10)
                    End With
                    tbRTB.SelectionStart = tbRTB.TextLength
                    tbRTB.SelectedRtf = tbTMP.Rtf
                Else
                    tbRTB.SelectionStart = tbRTB.TextLength
                    tbRTB.SelectedText = tbTMP.Text
                End If
                ' The report is flagged as changed after the output is appended.
                .ChangeMade = True
            End With
            If optNotificationNewReport Then VST.PlaySound(gsNotificationNewReport, 1, 3)

            DialogResult = DialogResult.OK
        Catch Exp As Exception
            SetMessage(Exp)
            DialogResult = DialogResult.Cancel
        Finally
            ' Finally always resumes layout, disposes the buffer and closes the dialog, whether
            ' the run succeeded or the Catch set Cancel.
            If ctlLayout IsNot Nothing Then ctlLayout.ResumeLayout()
            If tbTMP IsNot Nothing Then tbTMP.Dispose()
            Me.Close()
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub


    Private Sub frmContingencyBowker_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        Cursor.Current = Cursors.Default
        ' m_Loading is cleared once the form is first shown, after loading has finished.
        m_Loading = False
    End Sub

    Private Sub frmContingencyBowker_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        cmdOK.Enabled = Not CurrentLicense.Expired
        Windows9XCheckedListBox(Me)
        Dim SheetIndex As Integer = -1

        Try
            If Not DigitsAfterDecimalActivated Then InitializeDigitsAfterDecimal()
            With cboDigitsAfterDecimal.Items
                Dim sItems As String
                ' The digits list comes from DigitsAfterDecimals, initialized on first use; the
                ' first entry is preselected, which maps to nDecimal = -1 in cmdOK_Click.
                For Each sItems In DigitsAfterDecimals : .Add(sItems) : Next
                If .Count > 0 Then cboDigitsAfterDecimal.SelectedIndex = 0
            End With

            cboLeadingDigit.DisplayMember = "Text"
            cboGroupDigits.DisplayMember = "Text"
            cboNegativeNumbers.DisplayMember = "Text"
            cboWindow.DisplayMember = "Text"
            lstVariable.DisplayMember = "Text"
            lstData.DisplayMember = "Text"

            ' All three TriState lists default to index 2, UseDefault, leaving formatting to
            ' regional settings.
            With cboLeadingDigit
                .Items.Add(New FormatSetting(mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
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

            Dim frmForm As Form
            ' Every sheet of every open book is listed, and the active sheet of the active book is
            ' preselected. Each XSheet receives the index returned by the previous Add, which is
            ' -1 for the first one.
            For Each frmForm In fMainForm.MdiChildren
                If TypeOf frmForm Is frmBook Then
                    With CType(frmForm, frmBook).vspBook
                        Dim Sheet As SheetView
                        For Each Sheet In .Sheets
                            SheetIndex = lstVariable.Items.Add(New XSheet(frmForm, Sheet, SheetIndex))
                            If frmForm Is fMainForm.ActiveMdiChild AndAlso Sheet Is .ActiveSheet Then lstVariable.SelectedIndex = SheetIndex
                        Next
                    End With
                End If
            Next

            txtTitle.Text = Me.Text & " - " & fMainForm.ActiveMdiChild.Text.Replace("*", "")
            ' Val parses "0.05" without regard to culture, and ToString writes it with the current
            ' culture's decimal separator.
            txtLevel.Text = Val("0.05").ToString
            GetListReport(cboWindow)
            If optSetDefaultTabStop Then cboTabStop.Items.AddRange(TabStopChi2)
        Catch Err As Exception
            SetMessage(Err)
        End Try
    End Sub


    ''' <summary>
    ''' After removing the selected tab stop, the set button is disabled and the clear button's
    ''' state is refreshed, since nothing is selected any more.
    ''' </summary>
    Private Sub cmdTabClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdTabClear.Click
        With cboTabStop
            If .SelectedIndex = -1 Then Exit Sub
            .Items.Remove(.SelectedItem)
            .Text = ""
            .Focus()
        End With
        cmdTabSet.Enabled = False
        Call cboTabStop_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboTabStop.TextChanged
        ' The set button is enabled only while the combo holds text.
        cmdTabSet.Enabled = (cboTabStop.Text <> "")
    End Sub


    Private Sub cmdTabSet_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdTabSet.Click
        ' The clear button's state is refreshed only when SetTabStop reports success.
        If SetTabStop(cboTabStop) Then Call cboTabStop_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cboTabStop.KeyUp
        ' Enter in the tab-stop box acts like the set button.
        If e.KeyCode = Keys.Enter Then cmdTabSet_Click(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboTabStop.SelectedIndexChanged
        cmdTabClear.Enabled = (cboTabStop.SelectedIndex <> -1)
    End Sub


    Private Sub txtLevel_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtLevel.KeyDown
        ' KeyDown runs before KeyPress, so this flag marks a keypad decimal key for the KeyPress
        ' handler that follows.
        m_CancelDecimalKey = e.KeyCode = Keys.Decimal
    End Sub

    Private Sub txtLevel_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtLevel.KeyPress
        ' The keypad character is suppressed and the current culture's decimal separator is
        ' inserted instead, so the level box always gets the separator the locale expects.
        e.Handled = m_CancelDecimalKey
        If e.Handled Then CType(sender, TextBox).SelectedText = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
    End Sub


    Private Sub lstVariable_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles lstVariable.Enter
        ' m_InsertData and the button caption record which list was entered last, and so which way
        ' the insert button acts.
        cmdInsertData.Text = "["
        m_InsertData = True
    End Sub

    Private Sub lstVariable_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles lstVariable.MouseDown, lstData.MouseDown
        ' This handler serves both lists, so a double-click in either runs the insert button's
        ' handler with the direction set by the last Enter.
        If e.Clicks = 2 Then cmdInsertData_Click(Nothing, Nothing)
    End Sub

    Private Sub lstData_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles lstData.Enter
        cmdInsertData.Text = "\"
        m_InsertData = False
    End Sub


#End Region

End Class
