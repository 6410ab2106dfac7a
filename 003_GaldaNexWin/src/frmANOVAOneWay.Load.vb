' Prepares the one-way ANOVA dialog for the workbook sheet that is active in the main window. Load
' fills the option boxes with display items, lists the sheet's leading non-empty columns as
' candidate variables, and sets a default title and significance level. Activated runs after Load
' and clears m_Loading. Cancel just closes the form.
Partial Public Class frmANOVAOneWay
    Inherits System.Windows.Forms.Form

    Private Sub frmANOVAOneWay_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Activated also fires on later reactivations, so the cursor reset and the clearing of
        ' m_Loading repeat each time the form regains focus.
        Cursor.Current = Cursors.Default
        m_Loading = False
    End Sub

    Private Sub frmANOVAOneWay_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' OK stays disabled while the license is expired, so the dialog can still be opened and
        ' filled in.
        cmdOK.Enabled = Not CurrentLicense.Expired

        ' This cast and wrapper sit before the Try, so an exception here is not passed to
        ' SetMessage. The same localsheet is shared by every Variable created below.
        Dim localsheet As New Sheet(CType(VST.fMainForm.ActiveMdiChild, Win.frmBook).vspBook.ActiveSheet, CType(VST.fMainForm.ActiveMdiChild, Win.frmBook))

        Try
            If Not DigitsAfterDecimalActivated Then
                InitializeDigitsAfterDecimal()
            End If

            With cboDigitsAfterDecimal.Items
                Dim Data As String
                For Each Data In DigitsAfterDecimals
                    .Add(Data)
                Next
                ' Setting SelectedIndex to 0 on an empty list would throw, so the first entry is
                ' chosen only when one exists.
                If .Count > 0 Then
                    cboDigitsAfterDecimal.SelectedIndex = 0
                End If
            End With
            ' With DisplayMember set to "Text", these controls show each item's Text member
            ' instead of its ToString result.
            cboLeadingDigit.DisplayMember = "Text"
            cboGroupDigits.DisplayMember = "Text"
            cboNegativeNumbers.DisplayMember = "Text"
            cboWindow.DisplayMember = "Text"
            cboMeanOption.DisplayMember = "Text"
            lstVariable.DisplayMember = "Text"
            lstFactor.DisplayMember = "Text"
            lstResponse.DisplayMember = "Text"
            lstData.DisplayMember = "Text"
            cboPostHoc.DisplayMember = "Text"

            cboOrientation.DisplayMember = "Text"

            With cboOrientation
                .Items.Add(New XData(ChartTools.Orientation.Vertical, VST.mainres.GetString("chart.orientation.vertical")))
                .Items.Add(New XData(ChartTools.Orientation.Horizontal, VST.mainres.GetString("chart.orientation.horizontal")))
                .SelectedIndex = 0
            End With
            With cboPostHoc
                .Items.Add(New XData(PostHocPlot.Fisher, "Fisher"))
                .Items.Add(New XData(PostHocPlot.Bonferroni, "Bonferroni"))
                .Items.Add(New XData(PostHocPlot.Sidak, "Sidak"))
                .Items.Add(New XData(PostHocPlot.Scheffe, "Scheffe"))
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
                ' Index 2 selects UseDefault, the third of the three items added.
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

            With CType(VST.fMainForm.ActiveMdiChild, Win.frmBook).vspBook.ActiveSheet
                Dim oColumn As FarPoint.Win.Spread.Column
                For Each oColumn In .Columns
                    ' Columns are visited in index order, and the loop stops at the first index
                    ' that reaches NonEmptyColumnCount. For example, with a count of 3, columns 0
                    ' to 2 become variables and the loop exits at column 3.
                    If oColumn.Index < .NonEmptyColumnCount Then
                        lstVariable.Items.Add(New Variable(oColumn, localsheet))
                    Else
                        Exit For
                    End If
                Next
            End With

            ' Asterisks are stripped from the book caption, so "Book1*" gives "<form text> -
            ' Book1".
            txtTitle.Text = Me.Text & " - " & VST.fMainForm.ActiveMdiChild.Text.Replace("*", "")

            With lstVariable
                ' Preselects the first variable when the sheet provided at least one.
                If .Items.Count > 0 Then .SetSelected(0, True)
            End With

            ' Val always parses the period, and ToString then formats the result with the current
            ' culture, so the default shows as "0,05" where the comma is the decimal separator.
            txtLevel.Text = Val("0.05").ToString

            GetListReport(cboWindow)

            If VST.optSetDefaultTabStop Then
                ' Tab stop presets are offered only when the global option is on.
                cboTabStop.Items.AddRange(STAT.TabStopSummary)
            End If

        Catch excp As Exception
            ' Any failure during setup is reported here, and the dialog still opens with whatever
            ' controls were filled before the error.
            SetMessage(excp)
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

End Class
