' Fills the dialog's controls when it loads and keeps the tab-stop buttons in step with their
' combo box. Loading builds the number-format combos, a variable list from the used columns of the
' active workbook window's active sheet, a checked list of statistics, a default level, a list of
' open windows and, optionally, preset tab stops. STAT's shared lists are set up on first use
' before they are read. The Activated handler restores the default cursor and clears m_Loading, so
' loading counts as finished only once the form is shown.
Imports stdole
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.CalcEngine
#If Not AUDITTRAIL Then
Imports GaldaNex.AuditTrail
#End If
Imports GaldaNex.IMSL

Partial Public Class frmNonParamRhoK

    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' This runs on every activation, not just the first, so both lines repeat each time the form
    ''' regains focus.
    ''' </summary>
    Private Sub frmNoParamRhoK_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        Cursor.Current = Cursors.Default
        m_Loading = False
    End Sub

    Private Sub frmNoParamRhoK_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Blur problems with license
        cmdOK.Enabled = Not VST.CurrentLicense.Expired

        'Windows9X_Patch - CheckedListBox  
        Call STAT.Windows9XCheckedListBox(Me)

        Dim c As FarPoint.Win.Spread.Column
        Dim enumTabStop As String
        ' The active MDI child must be a frmBook. This line is outside the Try, so a failed cast
        ' here is not passed to VST.SetMessage.
        Dim Sheet As New Sheet(CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, CType(VST.fMainForm.ActiveMdiChild, frmBook))
        Dim Statistic As Statistic
        Try

            ' Digit choices are built only once and then shared by later dialogs.
            If Not STAT.DigitsAfterDecimalActivated Then
                Call STAT.InitializeDigitsAfterDecimal()
            End If
            For Each enumTabStop In STAT.DigitsAfterDecimals
                cboDigitsAfterDecimal.Items.Add(enumTabStop)
            Next enumTabStop
            ' Setting SelectedIndex to 0 on an empty combo would throw, so the first entry is
            ' picked only when one exists.
            If cboDigitsAfterDecimal.Items.Count > 0 Then
                cboDigitsAfterDecimal.SelectedIndex = 0
            End If

            'DisplayMember sets which property of the object to display. 
            'You can easily just add the objects to the combobox, and 
            'ToString will automatically get called on it, and the result
            'posted to the box. So if you add MyObject items, you'll get
            'their ToString method for each item.

            cboLeadingDigit.DisplayMember = "Text"
            cboGroupDigits.DisplayMember = "Text"
            cboNegativeNumbers.DisplayMember = "Text"
            cboWindow.DisplayMember = "Text"

            lstVariable.DisplayMember = "Text"
            lstVariable1.DisplayMember = "Text"
            lstVariable2.DisplayMember = "Text"
            lstData.DisplayMember = "Text"
            lstFactor.DisplayMember = "Text"
            lstStatistic.DisplayMember = "Text"

            With cboLeadingDigit
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                ' Index 2 is the third item added, UseDefault, so each format combo starts on the
                ' default.
                .SelectedIndex = 2
            End With

            With cboGroupDigits
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                .SelectedIndex = 2
            End With

            With cboNegativeNumbers
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                .SelectedIndex = 2
            End With

            With CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet

                For Each c In .Columns
                    ' Only columns below NonEmptyColumnCount are listed. For example, with a count
                    ' of 3, columns 0 to 2 are added and the loop exits at index 3.
                    If c.Index >= .NonEmptyColumnCount Then
                        Exit For
                    End If

                    lstVariable.Items.Add(New Variable(c, Sheet))
                Next c

            End With


            ' Any asterisk is removed from the window's text, so a caption of Book1* yields
            ' "<dialog text> - Book1".
            txtTitle.Text = Me.Text & " - " & CType(VST.fMainForm.ActiveMdiChild, Form).Text.Replace("*", "")

            With lstVariable
                If .Items.Count > 0 Then
                    'Highlight the first item in lstList box by default
                    .SetSelected(0, True)
                End If
            End With

            'Initialize Statistic
            If Not STAT.StatisticActivated Then
                Call STAT.InitializeStatistic()
            End If

            With lstStatistic
                For Each Statistic In STAT.Statistics
                    ' Items.Add returns the new item's index, which lets each statistic be checked
                    ' according to its MRUStat flag.
                    .SetItemChecked(.Items.Add(Statistic), Statistic.MRUStat)
                Next Statistic

            End With

            lstStatistic.CheckOnClick = VST.optCheckOnClickStatistic

            ' Val always reads a period as the decimal point, and ToString formats with the
            ' current culture, so a comma-decimal locale shows 0,05.
            txtLevel.Text = Val("0.05").ToString()

            'Load the list of current windows
            Call STAT.GetListReport(Me.cboWindow)

            ' Preset tab stops are added only when this option is on; otherwise the combo starts
            ' empty.
            If VST.optSetDefaultTabStop Then
                cboTabStop.Items.AddRange(STAT.TabStopNonParam)
            End If

        Catch excep As Exception
            ' Any exception in the setup above is reported here, and the remaining setup steps are
            ' skipped.
            VST.SetMessage(excep)
        End Try
    End Sub


#Region "Tab Edit"

    Private Sub cmdTabClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabClear.Click

        With cboTabStop
            ' With nothing selected there is nothing to remove, and the buttons are left as they
            ' are.
            If .SelectedIndex = -1 Then Exit Sub
            .Items.Remove(.SelectedItem)
            .Text = ""
            .Focus()
        End With
        cmdTabSet.Enabled = False
        ' The handler is called directly to recompute whether Clear stays enabled after the
        ' removal.
        Call Me.cboTabStop_SelectedIndexChanged(Nothing, Nothing)

    End Sub

    Private Sub cboTabStop_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTabStop.TextChanged

        ' Set is enabled only while the combo holds non-empty text.
        cmdTabSet.Enabled = cboTabStop.Text <> ""

    End Sub

    Private Sub cmdTabSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabSet.Click

        ' The Clear button is refreshed only when STAT.SetTabStop reports success.
        If STAT.SetTabStop(Me.cboTabStop) Then
            Call Me.cboTabStop_SelectedIndexChanged(Nothing, Nothing)
        End If

    End Sub

    Private Sub cboTabStop_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTabStop.KeyUp
        ' Enter calls the Set handler directly, so it runs even while cmdTabSet is disabled.
        If e.KeyCode = Keys.Enter Then
            Call Me.cmdTabSet_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub cboTabStop_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTabStop.SelectedIndexChanged

        ' Clear is usable only while an existing tab stop is selected.
        cmdTabClear.Enabled = cboTabStop.SelectedIndex <> -1

    End Sub

#End Region

End Class
