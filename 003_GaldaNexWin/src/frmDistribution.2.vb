Partial Public Class frmDistribution
    Inherits System.Windows.Forms.Form

    Private Sub frmDistribution_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Cursor.Current = Cursors.Default
        ' Loading ends on activation rather than at the end of Load.
        m_Loading = False
    End Sub

    Private Sub frmDistribution_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmdOK.Enabled = Not CurrentLicense.Expired
        ' Both casts require the active MDI child to be a frmBook. This line sits outside the Try,
        ' so a failed cast here is not passed to SetMessage.
        Dim Sheet As New Sheet(DirectCast(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, DirectCast(fMainForm.ActiveMdiChild, frmBook))

        Try
            If Not DigitsAfterDecimalActivated Then InitializeDigitsAfterDecimal()
            For Each sec As String In DigitsAfterDecimals
                cboDigitsAfterDecimal.Items.Add(sec)
            Next
            If cboDigitsAfterDecimal.Items.Count > 0 Then cboDigitsAfterDecimal.SelectedIndex = 0
            cboLeadingDigit.DisplayMember = "Text"
            cboGroupDigits.DisplayMember = "Text"
            cboNegativeNumbers.DisplayMember = "Text"
            cboVariable.DisplayMember = "Text"
            cboDistribution.DisplayMember = "Text"
            cboWindow.DisplayMember = "Text"

            With cboLeadingDigit
                .Items.Add(New FormatSetting(mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                ' Index 2 is UseDefault, matching the order the items were added.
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

            With DirectCast(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
                Dim col As FarPoint.Win.Spread.Column
                For Each col In .Columns
                    ' Only the leading columns below NonEmptyColumnCount are offered. The loop
                    ' stops at the first column at or past that count.
                    If col.Index >= .NonEmptyColumnCount Then Exit For
                    cboVariable.Items.Add(New Variable(col, Sheet))
                Next
            End With

            If Not DistributionActivated Then InitializeDistribution()
            With cboDistribution
                Dim cbo As Distribution
                Dim i As Integer
                For Each cbo In Distributions
                    i = .Items.Add(cbo)
                    ' If no entry matches SelectedDistribution, the list is left with nothing
                    ' selected.
                    If cbo.Name = SelectedDistribution Then .SelectedIndex = i
                Next
            End With

            ' Every "*" is removed from the book caption, so "Book1*" becomes "Book1" in the
            ' default title.
            txtTitle.Text = Me.Text & " - " & fMainForm.ActiveMdiChild.Text.Replace("*", "")
            ' With no listed columns, a variable cannot be the input, so constant input is forced.
            If cboVariable.Items.Count = 0 Then
                rdbInputVariable.Enabled = False
                rdbInputConstant.Checked = True
            End If
            GetListReport(cboWindow)
        Catch ex As Exception
            SetMessage(ex)
        End Try

    End Sub

    Private Sub cmdTabClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabClear.Click
        With cboTabStop
            If .SelectedIndex = -1 Then Return
            .Items.Remove(.SelectedItem)
            .Text = ""
            .Focus()
        End With
        cmdTabSet.Enabled = False
        ' The handler is called directly so the Clear button is disabled once the removed item
        ' leaves nothing selected.
        cboTabStop_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTabStop.TextChanged
        cmdTabSet.Enabled = (cboTabStop.Text <> "")
    End Sub

    Private Sub cmdTabSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabSet.Click
        ' The Clear button state is refreshed only when SetTabStop reports success.
        If SetTabStop(cboTabStop) = True Then cboTabStop_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTabStop.KeyUp
        ' Enter in the tab-stop box acts like the Set button.
        If e.KeyCode = Keys.Enter Then cmdTabSet_Click(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTabStop.SelectedIndexChanged
        cmdTabClear.Enabled = (cboTabStop.SelectedIndex <> -1)
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' The license is checked again here as well as at load, since this handler can be reached
        ' while the button state is stale.
        If CurrentLicense.Expired Then Return

        If rdbInputVariable.Checked Then
            If cboVariable.SelectedItem Is Nothing Then
                MsgBox(localres.GetString("variable.requires"), MsgBoxStyle.Critical)
                tabOptions.SelectedTab = tabOptions.TabPages(0)
                cboVariable.Focus()
                Return
            End If

            If CType(cboVariable.SelectedItem, Variable).IsNumeric = False Then
                MsgBox(mainres.GetString("select.numeric"), MsgBoxStyle.Critical)
                tabOptions.SelectedTab = tabOptions.TabPages(0)
                cboVariable.Focus()
                Return
            End If
        End If

        Try
            Dim rtbTemp As New RichTextBox
            ' The temporary box holds only a line break. In RTF mode it is indented and appended
            ' as RTF, otherwise as plain text.
            rtbTemp.SelectedText = vbCrLf
            ' A Data value of Nothing means a new report window is created instead of appending to
            ' an existing one.
            Report = CType(cboWindow.SelectedItem, XData).Data
            If Report Is Nothing Then Report = fMainForm.NewReport(False)
            With Report
                If optReportRTF Then
                    rtbTemp.SelectionStart = 0
                    rtbTemp.SelectionLength = Len(rtbTemp.Rtf)
                    ' Indent is 567 times the report's LeftMargin divided by 10, so a LeftMargin
                    ' of 20 gives 1134. CShort throws OverflowException above 32767 (LeftMargin
                    ' above about 577), which the Catch below turns into Cancel.
                    rtbTemp.SelectionIndent = CShort(567 * .LeftMargin / 10)
                    rtbTemp.SelectionRightIndent = CShort(567 * .LeftMargin / 10)
                    ' The caret is moved to the end so the text is appended, never inserted into
                    ' existing content.
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedRtf = rtbTemp.Rtf
                Else
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedText = rtbTemp.Text
                End If
                ' The report is marked as changed so the edit is treated as unsaved.
                .ChangeMade = True
            End With

            If optNotificationNewReport Then
                PlaySound(gsNotificationNewReport, 1, 3)
            End If

            DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            SetMessage(ex)
            ' Any failure while writing the report closes the dialog with Cancel, never OK.
            DialogResult = Windows.Forms.DialogResult.Cancel
        Finally
            ' The dialog closes whether writing succeeded or failed.
            Me.Close()
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cboDistribution_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDistribution.SelectedIndexChanged
        If cboDistribution.SelectedIndex = -1 Then
            lblParam0.Text = ""
            lblParam1.Text = ""
            lblParam2.Text = ""
            txtParam0.Enabled = False
            txtParam1.Enabled = False
            txtParam2.Enabled = False
        Else
            ' Members are accessed late-bound. ParamText is read for all three slots whatever
            ' ParamCount is.
            With cboDistribution.SelectedItem
                txtParam0.Enabled = (.ParamCount > 0)
                txtParam1.Enabled = (.ParamCount > 1)
                txtParam2.Enabled = (.ParamCount > 2)
                lblParam0.Text = .ParamText(0)
                lblParam1.Text = .ParamText(1)
                lblParam2.Text = .ParamText(2)
            End With
        End If
    End Sub

    Private Sub rdbInputConstant_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbInputConstant.CheckedChanged
        ' The output column applies only to variable input.
        txtOutputColumn.Enabled = Not rdbInputConstant.Checked
    End Sub

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Marking the event handled suppresses the default help so only this topic is shown.
        hlpevent.Handled = True
        ShowHelpTopic(Me, m_HelpTopic)
    End Sub
End Class
