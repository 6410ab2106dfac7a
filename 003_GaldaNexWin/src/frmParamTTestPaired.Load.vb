' Prepares the paired t-test dialog. The Load handler fills the option combo boxes, lists the
' active workbook sheet's columns as variables and loads the statistic choices, and it passes any
' exception to SetMessage. The Activated handler restores the default cursor and clears m_Loading.
' Load runs before the form is first activated, so m_Loading is still unchanged while the lists
' are being filled.
Partial Public Class frmParamTTestPaired
    Inherits System.Windows.Forms.Form

    Private Sub frmTTestPaired_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        ' Activated fires each time the form regains focus, so this is repeated on every
        ' activation, not only the first.
        m_Loading = False
    End Sub
    Private Sub frmTTestPaired_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' While the license has expired, the dialog can still be set up, but OK stays disabled.
        cmdOK.Enabled = Not CurrentLicense.Expired 'Activate button
        Windows9XCheckedListBox(Me)
        Dim c As FarPoint.Win.Spread.Column
        Dim s As String
        ' Wraps the active sheet together with its book window, and every Variable created below
        ' shares this one object.
        Dim sheet As New Sheet(CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, CType(fMainForm.ActiveMdiChild, frmBook))
        Dim stat As Statistic
        Try
            ' The shared digits list is built once, on first need, and later loads reuse it.
            If Not DigitsAfterDecimalActivated Then InitializeDigitsAfterDecimal()
            For Each s In DigitsAfterDecimals
                cboDigitsAfterDecimal.Items.Add(s)
            Next
            ' An empty combo is left unselected, because setting SelectedIndex to 0 with no items
            ' would throw.
            If cboDigitsAfterDecimal.Items.Count > 0 Then cboDigitsAfterDecimal.SelectedIndex = 0
            ' With DisplayMember set to "Text", each list shows the item's Text property instead
            ' of its ToString result.
            cboLeadingDigit.DisplayMember = "Text"
            cboGroupDigits.DisplayMember = "Text"
            cboNegativeNumbers.DisplayMember = "Text"
            lstVariable.DisplayMember = "Text"
            lstVariable1.DisplayMember = "Text"
            lstVariable2.DisplayMember = "Text"
            lstData.DisplayMember = "Text"
            lstFactor.DisplayMember = "Text"
            lstStatistic.DisplayMember = "Text"
            cboWindow.DisplayMember = "Text"
            cboMeanOption.DisplayMember = "Text"
            cboOrientation.DisplayMember = "Text"
            With cboOrientation
                .Items.Add(New XData(ChartTools.Orientation.Vertical, mainres.GetString("chart.orientation.vertical")))
                .Items.Add(New XData(ChartTools.Orientation.Horizontal, mainres.GetString("chart.orientation.horizontal")))
                .SelectedIndex = 0
            End With
            With cboMeanOption
                .Items.Add(New XData(ChartTools.AutoError.ci, mainres.GetString("mean.option.ci")))
                .Items.Add(New XData(ChartTools.AutoError.stderr, mainres.GetString("mean.option.stderr")))
                .Items.Add(New XData(ChartTools.AutoError.stdev, mainres.GetString("mean.option.stddev")))
                .SelectedIndex = 0
            End With
            With cboLeadingDigit
                .Items.Add(New FormatSetting(mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                ' Index 2 is UseDefault, the third entry in the True, False, UseDefault order used
                ' by all three format combos.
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
            With CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
                For Each c In .Columns
                    ' Columns come in index order. With 3 non-empty columns, indices 0, 1 and 2
                    ' become variables, and the loop stops at index 3.
                    If c.Index >= .NonEmptyColumnCount Then Exit For
                    lstVariable.Items.Add(New Variable(c, sheet))
                Next
            End With
            ' The title joins the dialog caption with the book window caption, with every asterisk
            ' removed.
            txtTitle.Text = Me.Text & " - " & fMainForm.ActiveMdiChild.Text.Replace("*", "")
            With lstVariable
                If .Items.Count > 0 Then .SetSelected(0, True)
            End With
            'Initialize statistic
            If Not StatisticActivated Then InitializeStatistic()
            With lstStatistic
                For Each stat In Statistics
                    ' Items.Add returns the new item's index. SetItemChecked uses it to tick each
                    ' statistic whose MRUStat flag is set.
                    .SetItemChecked(.Items.Add(stat), stat.MRUStat)
                Next
            End With
            lstStatistic.CheckOnClick = optCheckOnClickStatistic
            ' Val parses "0.05" regardless of culture, and ToString then writes it with the
            ' current culture's decimal separator.
            txtLevel.Text = Val("0.05").ToString
            GetListReport(cboWindow)
            ' Without optSetDefaultTabStop, cboTabStop gets no items here.
            If optSetDefaultTabStop Then cboTabStop.Items.AddRange(TabStopParam)
        Catch ex As Exception
            SetMessage(ex)
        End Try
    End Sub
End Class
