' Prepares a two-sample t-test dialog when it opens. The Load handler fills the number-format,
' chart-orientation and error-bar option lists, lists the active workbook sheet's non-empty
' columns as variables, and checks each statistic according to its MRUStat flag. Activated runs
' after Load; it restores the default cursor and clears m_Loading. Any exception thrown inside the
' Try block goes to SetMessage rather than propagating, so the controls after the failing step
' stay unfilled.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model

Imports GaldaNex.Chart.ChartTools
Imports GaldaNex
Imports C1.Win.C1Chart

Partial Public Class frmParamTTestTwo
    Inherits System.Windows.Forms.Form

    Private Sub frmTTestTwo_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        m_Loading = False
    End Sub

    Private Sub frmTTestTwo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' The form still loads when the license has expired, so the settings remain visible, but
        ' the OK button cannot be used.
        cmdOK.Enabled = Not CurrentLicense.Expired

        'change CheckedListBox and ComboBox item height in Win98 and WinMe
        Call STAT.Windows9XCheckedListBox(Me)


        Dim xVar As FarPoint.Win.Spread.Column
        Dim vVarName As String
        ' Pairs the active sheet with its owning frmBook. It is passed to every Variable built
        ' below. The casts assume the active MDI child is a frmBook.
        Dim ps As New Sheet(CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, CType(fMainForm.ActiveMdiChild, frmBook))
        Dim xWinDataSheet As SheetView

        Try


            ' The shared digits list is initialized only on first use and reused afterwards.
            If Not STAT.DigitsAfterDecimalActivated Then Call STAT.InitializeDigitsAfterDecimal()
            For Each vVarName In STAT.DigitsAfterDecimals
                Me.cboDigitsAfterDecimal.Items.Add(vVarName)
            Next
            ' Setting SelectedIndex to 0 on an empty list would throw, so the first entry is
            ' chosen only if one exists.
            If Me.cboDigitsAfterDecimal.Items.Count > 0 Then
                Me.cboDigitsAfterDecimal.SelectedIndex = 0
            End If

            ' With DisplayMember set to "Text", each list shows the Text member of the objects
            ' added to it (XData, FormatSetting, Variable, Statistic) while keeping the object
            ' itself as the item.
            Me.cboLeadingDigit.DisplayMember = "Text"
            Me.cboGroupDigits.DisplayMember = "Text"
            Me.cboNegativeNumbers.DisplayMember = "Text"

            Me.lstStatistic.DisplayMember = "Text"

            Me.lstVariable.DisplayMember = "Text"
            Me.lstVariable1.DisplayMember = "Text"
            Me.lstVariable2.DisplayMember = "Text"
            Me.lstData.DisplayMember = "Text"

            Me.lstFactor.DisplayMember = "Text"

            Me.cboWindow.DisplayMember = "Text"

            Me.cboMeanOption.DisplayMember = "Text"

            Me.cboOrientation.DisplayMember = "Text"

            With Me.cboOrientation
                .Items.Add(New XData(Orientation.Vertical, mainres.GetString("chart.orientation.vertical")))
                .Items.Add(New XData(Orientation.Horizontal, mainres.GetString("chart.orientation.horizontal")))
                .SelectedIndex = 0
            End With


            With Me.cboMeanOption
                .Items.Add(New XData(AutoError.ci, mainres.GetString("mean.option.ci")))
                .Items.Add(New XData(AutoError.stderr, mainres.GetString("mean.option.stderr")))
                .Items.Add(New XData(AutoError.stdev, mainres.GetString("mean.option.stddev")))
                .SelectedIndex = 0
            End With


            With Me.cboLeadingDigit
                .Items.Add(New FormatSetting(mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                ' Index 2 is the third item added, so UseDefault is preselected. The other two
                ' format lists below follow the same pattern.
                .SelectedIndex = 2
            End With

            With Me.cboGroupDigits
                .Items.Add(New FormatSetting(mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                .SelectedIndex = 2
            End With

            With Me.cboNegativeNumbers
                .Items.Add(New FormatSetting(mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                .SelectedIndex = 2
            End With


            xWinDataSheet = CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
            For Each xVar In xWinDataSheet.Columns
                ' Columns are visited in order and the loop stops at the first index not below
                ' NonEmptyColumnCount. For example, with a count of 3, only columns 0 to 2 are
                ' listed.
                If xVar.Index >= xWinDataSheet.NonEmptyColumnCount Then Exit For
                Me.lstVariable.Items.Add(New Variable(xVar, ps))
            Next
            xWinDataSheet = Nothing
            ' Removes the "*" from the child caption, so a book titled "Book1*" yields a title
            ' ending in " - Book1".
            txtTitle.Text = Me.Text & " - " & fMainForm.ActiveMdiChild.Text.Replace("*", "")

            'select the first variables
            With lstVariable
                ' Preselects the first variable only when the sheet supplied at least one.
                If .Items.Count > 0 Then .SetSelected(0, True)
            End With


            If Not STAT.StatisticActivated Then Call STAT.InitializeStatistic()

            With lstStatistic

                Dim xStat As Statistic
                For Each xStat In STAT.Statistics
                    ' Items.Add returns the new item's index, which lets each statistic be added
                    ' and checked or unchecked from its MRUStat flag in one step.
                    .SetItemChecked(.Items.Add(xStat), xStat.MRUStat)
                Next

            End With

            lstStatistic.CheckOnClick = optCheckOnClickStatistic

            'set significance level
            Me.txtLevel.Text = Val("0.05").ToString

            'get reporting window collection
            STAT.GetListReport(Me.cboWindow)

            ' Tab stop values are loaded only when the default-tab-stop option is on. Otherwise
            ' cboTabStop stays empty.
            If optSetDefaultTabStop Then Me.cboTabStop.Items.AddRange(STAT.TabStopParam)

        Catch ex As Exception
            'error
            SetMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Closes the dialog without reading or applying any of its settings.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

End Class
