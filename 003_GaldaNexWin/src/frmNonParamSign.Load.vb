' Prepares the nonparametric-statistics dialog when it opens and manages its tab-stop editor. Load
' fills the format combos, lists the active book's non-empty columns as variables, and lists the
' statistics with their remembered check states. Activated then restores the cursor and clears
' m_Loading. The tab-stop handlers keep the Set and Clear buttons in step with the combo's text
' and selection, re-running the selection handler after each change.
Option Strict On
Option Explicit On 

Partial Public Class frmNonParamSign
    Inherits System.Windows.Forms.Form

    Private Sub frmNoParamSign_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        System.Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
        ' Cleared on activation, after Load has filled the controls.
        m_Loading = False
    End Sub

    Private Sub frmNoParamSign_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only OK depends on the license; the rest of the form still loads.
        cmdOK.Enabled = Not (VST.CurrentLicense.Expired)

        STAT.Windows9XCheckedListBox(Me)

        Dim currentSheet As Sheet, col As FarPoint.Win.Spread.Column
        Dim s As String
        ' This runs before the Try, so if the active MDI child is not a frmBook, the cast failure
        ' escapes the handler below.
        currentSheet = New Sheet(CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, CType(VST.fMainForm.ActiveMdiChild, frmBook))
        Try
            Dim dap As Statistic
                ' The digits list is initialized only once; the first entry becomes the default
                ' when any exist.
                If Not STAT.DigitsAfterDecimalActivated Then
                    STAT.InitializeDigitsAfterDecimal()
                End If
                For Each s In STAT.DigitsAfterDecimals
                    cboDigitsAfterDecimal.Items.Add(s)
                Next s
                If cboDigitsAfterDecimal.Items.Count > 0 Then
                    cboDigitsAfterDecimal.SelectedIndex = 0
                End If

            ' Each list then shows its items' Text property rather than their ToString.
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
                ' Index 2 is UseDefault, the third item added.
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
                For Each col In .Columns
                    ' Columns are scanned in order and the scan stops at the first index at or
                    ' past NonEmptyColumnCount. With 3 non-empty columns, only indices 0 to 2
                    ' become variables.
                    If col.Index >= .NonEmptyColumnCount Then Exit For
                    lstVariable.Items.Add(New Variable(col, currentSheet))
                Next col
            End With
            ' The caption's "*" is removed, so "Book1*" gives a title ending in "Book1".
            txtTitle.Text = Me.Text & " - " & VST.fMainForm.ActiveMdiChild.Text.Replace("*", "")

            With lstVariable
                If .Items.Count > 0 Then .SetSelected(0, True)
            End With

                If Not STAT.StatisticActivated Then STAT.InitializeStatistic()
                For Each dap In STAT.Statistics
                    With lstStatistic
                        ' Items.Add returns the new item's index, which is used at once to set its
                        ' check from MRUStat.
                        .SetItemChecked(.Items.Add(dap), dap.MRUStat)
                    End With
                Next dap
            lstStatistic.CheckOnClick = VST.optCheckOnClickStatistic

            ' Val yields the Double 0.05, and ToString formats it with the current culture's
            ' decimal separator.
            txtLevel.Text = Val("0.05").ToString

            Call STAT.GetListReport(cboWindow)

            If VST.optSetDefaultTabStop Then
                ' Default tab stops are preloaded only when that option is on.
                cboTabStop.Items.AddRange(STAT.TabStopNonParam)
            End If

        Catch ex As System.Exception
            ' A failure part-way leaves the controls filled so far in place and reports the
            ' exception.
            VST.SetMessage(ex)
        End Try
    End Sub

    Private Sub cmdTabClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabClear.Click
        With cboTabStop
            ' With nothing selected there is nothing to remove.
            If .SelectedIndex = -1 Then Exit Sub
            .Items.Remove(.SelectedItem)
            .Text = ""
            .Focus()
            cmdTabSet.Enabled = False
            ' Called directly to refresh the Clear button, since removing the item leaves no
            ' selection.
            cboTabStop_SelectedIndexChanged(Nothing, Nothing)
        End With
    End Sub

    Private Sub cboTabStop_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTabStop.TextChanged
        ' Set is enabled whenever the combo has any text.
        cmdTabSet.Enabled = Not cboTabStop.Text = ""
    End Sub

    Private Sub cmdTabSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabSet.Click
        ' The Clear button is refreshed only when SetTabStop reports success.
        If STAT.SetTabStop(cboTabStop) Then
            cboTabStop_SelectedIndexChanged(Nothing, Nothing)
        End If
    End Sub

    Private Sub cboTabStop_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTabStop.KeyUp
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            ' Pressing Enter in the combo acts like clicking Set.
            cmdTabSet_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub cboTabStop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTabStop.SelectedIndexChanged
        cmdTabClear.Enabled = (cboTabStop.SelectedIndex <> -1)
    End Sub

End Class
