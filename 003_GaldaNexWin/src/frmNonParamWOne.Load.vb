' Prepares a statistics dialog from the workbook window that is currently active, and keeps its
' tab-stop buttons in step with the tab-stop combo. Load fills the format combos, the variable
' list (one entry per non-empty column), the checked statistic list, the title, the level and the
' report-window list. Activated then restores the cursor and clears m_Loading. The tab-stop
' handlers call each other directly to refresh the Set and Clear buttons.
Imports FarPoint.Win.Spread.CellType

Partial Public Class frmNonParamWOne
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Activated fires on every activation, not only the first, so m_Loading stays set until the
    ''' form is first shown.
    ''' </summary>
    Private Sub frmNoParamWOne_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Cursor.Current = Cursors.Default
        m_Loading = False
    End Sub

    Private Sub frmNoParamWOne_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            ' An expired license disables only OK; the rest of the setup still runs.
            cmdOK.Enabled = Not VST.CurrentLicense.Expired
        STAT.Windows9XCheckedListBox(Me)
        ' This line sits outside the Try, so a failed cast of ActiveMdiChild to frmBook is not
        ' reported through SetMessage.
        Dim oTempSheet As New Sheet(CType(VST.fMainForm.ActiveMdiChild(), frmBook).vspBook.ActiveSheet, CType(VST.fMainForm.ActiveMdiChild(), frmBook))
        Try
            Dim sTemp As String
            ' The digits list is built once and reused on later loads, guarded by the activation
            ' flag.
            If Not STAT.DigitsAfterDecimalActivated Then
                STAT.InitializeDigitsAfterDecimal()
            End If
            For Each sTemp In STAT.DigitsAfterDecimals
                Me.cboDigitsAfterDecimal.Items.Add(sTemp)
            Next
            If Me.cboDigitsAfterDecimal.Items.Count > 0 Then Me.cboDigitsAfterDecimal.SelectedIndex = 0
            Me.cboLeadingDigit.DisplayMember = "Text"
            Me.cboGroupDigits.DisplayMember = "Text"
            Me.cboNegativeNumbers.DisplayMember = "Text"
            Me.lstVariable.DisplayMember = "Text"
            Me.lstData.DisplayMember = "Text"
            lstStatistic.DisplayMember = "Text"
            Me.cboWindow.DisplayMember = "Text"
            'setup data format
            With Me.cboLeadingDigit
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                ' Index 2 is the third item added, UseDefault.
                .SelectedIndex = 2
            End With
            With Me.cboGroupDigits
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                .SelectedIndex = 2
            End With
            With Me.cboNegativeNumbers
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                .SelectedIndex = 2
            End With

            With DirectCast(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
                Dim col As FarPoint.Win.Spread.Column
                For Each col In .Columns
                    ' Exit For relies on columns arriving in ascending index order; with a
                    ' NonEmptyColumnCount of 3, columns 0, 1 and 2 are added.
                    If col.Index >= .NonEmptyColumnCount Then Exit For
                    ' Every Variable shares the same oTempSheet wrapper.
                    Me.lstVariable.Items.Add(New Variable(col, oTempSheet))
                Next
            End With
            Me.txtTitle.Text = Me.Text & " - " & DirectCast(VST.fMainForm.ActiveMdiChild, frmBook).Text.Replace("*", "")
            With Me.lstVariable
                If .Items.Count > 0 Then .SetSelected(0, True)
            End With
            If Not STAT.StatisticActivated Then
                STAT.InitializeStatistic()
            End If
            With Me.lstStatistic
                Dim oTemp As Statistic
                Dim b As Boolean
                ' Each statistic starts from its MRUStat flag, then MEDIAN is forced checked, and
                ' MEAN and STDDEVP are forced unchecked.
                For Each oTemp In STAT.Statistics
                    b = oTemp.MRUStat
                    If oTemp.Name = STAT.CommonStatistic.MEDIAN Then
                        b = True
                    End If
                    If oTemp.Name = STAT.CommonStatistic.MEAN Then
                        b = False
                    End If
                    If oTemp.Name = STAT.CommonStatistic.STDDEVP Then
                        b = False
                    End If
                    ' Items.Add returns the new item's index, which SetItemChecked uses directly.
                    .SetItemChecked(.Items.Add(oTemp), b)
                Next
            End With
            lstStatistic.CheckOnClick = VST.optCheckOnClickStatistic
            ' Val parses with invariant rules to 0.05, but ToString uses the current culture, so
            ' the text may show a comma separator.
            Me.txtLevel.Text = Val("0.05").ToString
            STAT.GetListReport(Me.cboWindow)
            ' Tab stops are prefilled only when this option is on.
            If VST.optSetDefaultTabStop Then
                Me.cboTabStop.Items.AddRange(STAT.TabStopNonParam)
            End If
        Catch ex As Exception
            ' Any exception stops the setup part-way, leaving the controls that were already
            ' filled.
            VST.SetMessage(ex)
        End Try
    End Sub

    Private Sub cmdTabClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabClear.Click
        With Me.cboTabStop
            ' With nothing selected there is nothing to remove.
            If .SelectedIndex = -1 Then Exit Sub
            .Items.Remove(.SelectedItem)
            .Text = ""
            .Focus()
        End With
        Me.cmdTabSet.Enabled = False
        ' The handler is called directly so Clear reflects the selection after removal.
        cboTabStop_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTabStop.TextChanged
        ' Set is enabled only while the combo has text.
        Me.cmdTabSet.Enabled = cboTabStop.Text <> vbNullString
    End Sub

    Private Sub cmdTabSet_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTabSet.Click
        ' The buttons are refreshed only when SetTabStop returns True.
        If STAT.SetTabStop(Me.cboTabStop) Then
            cboTabStop_SelectedIndexChanged(Nothing, Nothing)
        End If
    End Sub

    Private Sub cboTabStop_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTabStop.KeyUp
        ' Enter acts the same as clicking Set.
        If e.KeyCode = Keys.Enter Then cmdTabSet_Click(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTabStop.SelectedIndexChanged
        ' Clear is enabled only while an item is selected.
        cmdTabClear.Enabled = cboTabStop.SelectedIndex <> -1
    End Sub
End Class
