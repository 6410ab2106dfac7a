' Populates a dialog's option controls from the active workbook sheet and from shared lookup
' lists, and manages a user-edited list of tab stops. Load reads the active MDI child as a frmBook
' and adds one entry per non-empty column of its active sheet. It fills the format, distribution
' and statistic choices and picks the Normal distribution. Activated runs after Load and clears
' m_Loading. The tab-stop handlers call cboTabStop_SelectedIndexChanged directly so the Clear
' button tracks the current selection.
#Region "Imports"
Imports System.Text
Imports System.Data
Imports System.Data.Odbc
Imports Microsoft.Win32
Imports System.Drawing.Printing
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.CalcEngine
Imports GaldaNex
Imports GaldaNex.Imports
#End Region

Partial Public Class frmNonParamKSOne
    Inherits System.Windows.Forms.Form

#Region " Variables Declaration "
#End Region

#Region " Form Routine "
    Private Sub frmNoParamKSOne_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' Restores the default cursor and clears m_Loading, marking the end of the population done
        ' in Load.
        Cursor.Current = Cursors.Default
        m_Loading = False

    End Sub

    Private Sub frmNoParamKSOne_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' OK stays disabled while the license is expired.
        cmdOK.Enabled = Not CurrentLicense.Expired
        Windows9XCheckedListBox(Me)
        ' This cast sits outside the Try, so an active child that is not a frmBook raises an
        ' exception that SetMessage never sees.
        Dim objSheet As New Sheet(CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, _
                                  CType(fMainForm.ActiveMdiChild, frmBook))
        Try
            ' Shared lists are built once on first use, guarded by their activation flags; the
            ' same pattern applies to distributions and statistics below.
            If Not DigitsAfterDecimalActivated Then InitializeDigitsAfterDecimal()
            With cboDigitsAfterDecimal.Items
                For Each DigitAfterDecimal As String In DigitsAfterDecimals
                    .Add(DigitAfterDecimal)
                Next
                If .Count > 0 Then cboDigitsAfterDecimal.SelectedIndex = 0
            End With
            ' Items are objects rather than strings, so DisplayMember "Text" makes each list show
            ' that property.
            cboLeadingDigit.DisplayMember = "Text"
            cboGroupDigits.DisplayMember = "Text"
            cboNegativeNumbers.DisplayMember = "Text"
            cboDistribution.DisplayMember = "Text"
            lstData.DisplayMember = "Text"
            lstStatistic.DisplayMember = "Text"
            cboWindow.DisplayMember = "Text"
            With cboLeadingDigit
                .Items.Add(New FormatSetting(mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                ' Index 2 is the third item added, UseDefault.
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
            lstVariable.DisplayMember = "Text"
            Dim objSheetView As SheetView = CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
            With objSheetView
                For Each objColumn As FarPoint.Win.Spread.Column In .Columns
                    ' Listing stops at the first empty column; with 3 non-empty columns, indices
                    ' 0, 1 and 2 are added.
                    If objColumn.Index >= .NonEmptyColumnCount Then Exit For
                    lstVariable.Items.Add(New Variable(objColumn, objSheet))
                Next
            End With
            ' Star markers are stripped from the child caption, so a child titled "Book1*" yields
            ' "<dialog caption> - Book1".
            txtTitle.Text = Me.Text & " - " & CType(fMainForm.ActiveMdiChild, Form).Text.Replace("*", "")
            If Not DistributionActivated Then InitializeDistribution()
            With cboDistribution.Items
                For Each dist As Distribution In Distributions
                    .Add(dist)
                    ' If several entries are Normal, the last one wins; if none is, m_Distribution
                    ' keeps its prior value.
                    If dist.Name = DistributionFunction.Normal Then m_Distribution = dist
                Next
            End With
            cboDistribution.SelectedItem = m_Distribution
            With lstVariable
                If .Items.Count > 0 Then .SetSelected(0, True)
            End With
            If Not StatisticActivated Then InitializeStatistic()
            With lstStatistic
                Dim s As Statistic
                For Each s In Statistics
                    ' Items.Add returns the new index, which is used at once to restore the
                    ' statistic's checked state from MRUStat.
                    .SetItemChecked(.Items.Add(s), s.MRUStat)
                Next
            End With
            lstStatistic.CheckOnClick = optCheckOnClickStatistic
            ' Val parses invariantly to 0.05, and ToString then formats it in the current culture,
            ' so the separator follows the locale.
            txtLevel.Text = Val("0.05").ToString()
            GetListReport(cboWindow)
            If optSetDefaultTabStop Then cboTabStop.Items.AddRange(TabStopNonParam)
        Catch ex As Exception
            ' A failure partway leaves the controls filled so far in place and reports the error.
            SetMessage(ex)
        End Try

    End Sub
#End Region

#Region " Tab Set or Clear "
    Private Sub cmdTabClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabClear.Click

        With cboTabStop
            ' With nothing selected there is nothing to remove.
            If .SelectedIndex = -1 Then Exit Sub
            .Items.Remove(.SelectedItem)
            .Text = ""
            .Focus()
        End With
        ' Clearing the text leaves nothing to set, and the direct call re-evaluates the Clear
        ' button after the removal.
        cmdTabSet.Enabled = False
        cboTabStop_SelectedIndexChanged(Nothing, Nothing)

    End Sub

    Private Sub cboTabStop_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTabStop.TextChanged

        cmdTabSet.Enabled = (cboTabStop.Text <> "")

    End Sub

    Private Sub cmdTabSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabSet.Click

        ' The Clear button state is refreshed only when SetTabStop reports success.
        If SetTabStop(cboTabStop) Then cboTabStop_SelectedIndexChanged(Nothing, Nothing)

    End Sub

    Private Sub cboTabStop_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTabStop.KeyUp

        ' Enter acts as a shortcut for the Set button.
        If e.KeyCode = Keys.Enter Then cmdTabSet_Click(Nothing, Nothing)

    End Sub

    Private Sub cboTabStop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTabStop.SelectedIndexChanged

        cmdTabClear.Enabled = (cboTabStop.SelectedIndex <> -1)

    End Sub
#End Region

#Region " Dialog Button "
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        Me.Close()

    End Sub

#End Region

End Class
