' Prepares this parameter dialog from the worksheet of the active book window before the user sees
' it. Load fills the number-format, mean-option and orientation combo boxes, the variable list
' from the active sheet's columns, and the checked statistic list. Before reading the shared
' decimal-digit and statistic collections, it initializes them if that has not happened yet. The
' m_Loading flag is cleared when Load ends and again on every activation, which also restores the
' default cursor. An exception inside the Try block goes to SetMessage, so the form still opens
' with whatever was filled before the failure.
Option Strict On
Option Explicit On

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model

Partial Public Class frmParamTTestOne
    Inherits System.Windows.Forms.Form

    Private Sub frmParamTTestOne_Activated(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles Me.Activated

        ' Activated fires each time the form regains focus, so the flag and cursor are reset on
        ' every activation, not only after the first load.
        m_Loading = False
        Cursor.Current = Cursors.Default

    End Sub

    Private Sub frmParamTTestOne_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load
        ' Only OK is disabled for an expired license; the rest of the dialog still loads so the
        ' settings can be viewed.
        Me.cmdOK.Enabled = Not CurrentLicense.Expired
        Windows9XCheckedListBox(Me)
        Dim vspBook As FarPoint.Win.Spread.SheetView
        Dim Column As FarPoint.Win.Spread.Column
        Dim sDecimal As String
        ' This is built before the Try block, so a failing frmBook cast of the active child here
        ' is not routed to SetMessage.
        Dim widVariable As Sheet = New Sheet(CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, _
                                             CType(fMainForm.ActiveMdiChild, frmBook))
        Dim Statistic As Statistic
        Dim x As Double

        Try
            ' Initialize digits after decimal.
            If DigitsAfterDecimalActivated = False Then
                ' The shared collection is filled at most once per run; later dialogs reuse it.
                InitializeDigitsAfterDecimal()
            End If
            ' Load form variable of digits after decimal.
            For Each sDecimal In DigitsAfterDecimals
                Me.cboDigitsAfterDecimal.Items.Add(sDecimal)
            Next
            If Me.cboDigitsAfterDecimal.Items.Count > 0 Then
                ' If there are no entries, the combo box is left with no selection.
                Me.cboDigitsAfterDecimal.SelectedIndex = 0
            End If
            With Me
                .cboLeadingDigit.DisplayMember = "Text"
                .cboGroupDigits.DisplayMember = "Text"
                .cboNegativeNumbers.DisplayMember = "Text"
                .lstStatistic.DisplayMember = "Text"
                .lstData.DisplayMember = "Text"
                .cboWindow.DisplayMember = "Text"
                .cboMeanOption.DisplayMember = "Text"
                .cboOrientation.DisplayMember = "Text"
                ' Load form variable of mean option.
                With .cboMeanOption
                    ' Each XData pairs a ChartTools value with its localized caption;
                    ' SelectedIndex 0 below makes the first entry the default.
                    .Items.Add(New XData(ChartTools.AutoError.ci, mainres.GetString("mean.option.ci")))
                    .Items.Add(New XData(ChartTools.AutoError.stderr, mainres.GetString("mean.option.stderr")))
                    .Items.Add(New XData(ChartTools.AutoError.stdev, mainres.GetString("mean.option.stddev")))
                    .SelectedIndex = 0
                End With
                ' Load form variable of orientation.
                With .cboOrientation
                    .Items.Add(New XData(ChartTools.Orientation.Vertical, mainres.GetString("chart.orientation.vertical")))
                    .Items.Add(New XData(ChartTools.Orientation.Horizontal, mainres.GetString("chart.orientation.horizontal")))
                    .SelectedIndex = 0
                End With
                ' Load form variable of leading digit.
                With .cboLeadingDigit
                    .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
                    .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
                    .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                    ' Index 2 is the third item added, so UseDefault is the initial choice; the
                    ' two combo boxes below follow the same pattern.
                    .SelectedIndex = 2
                End With
                ' Load form variable of group digits.
                With .cboGroupDigits
                    .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
                    .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
                    .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                    .SelectedIndex = 2
                End With
                ' Load form variable of negative numbers.
                With .cboNegativeNumbers
                    .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
                    .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
                    .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                    .SelectedIndex = 2
                End With
                ' Load form variable.
                .lstVariable.DisplayMember = "Text"
                vspBook = CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
                For Each Column In vspBook.Columns
                    ' Listing stops at the first column whose index reaches NonEmptyColumnCount;
                    ' with a count of 3, only columns 0 to 2 become variables.
                    If Column.Index >= vspBook.NonEmptyColumnCount Then Exit For
                    .lstVariable.Items.Add(New Variable(Column, widVariable))
                Next Column
                vspBook = Nothing
                ' Asterisks are removed from the book caption, so "Book1*" gives a title ending in
                ' " - Book1".
                .txtTitle.Text = Me.Text + " - " + fMainForm.ActiveMdiChild.Text.Replace("*", "")
                With .lstVariable
                    If .Items.Count > 0 Then
                        ' When any variables exist, the first one starts out selected.
                        .SetSelected(0, True)
                    End If
                End With
            End With
            ' Load form variable of mean statistics.
            If StatisticActivated = False Then
                InitializeStatistic()
            End If
            With lstStatistic
                For Each Statistic In Statistics
                    ' Items.Add returns the new item's index, which is passed to SetItemChecked so
                    ' each statistic starts checked according to its MRUStat value.
                    .SetItemChecked(.Items.Add(Statistic), Statistic.MRUStat)
                Next
            End With
            Me.lstStatistic.CheckOnClick = optCheckOnClickStatistic
            ' Load form variable of confidence interval.
            With Me.txtLevel
                ' Val always reads "." as the decimal point, but ToString formats with the current
                ' culture, so a comma-decimal locale shows "0,05".
                x = Val("0.05")
                .Text = x.ToString
            End With
            GetListReport(Me.cboWindow)
            If optSetDefaultTabStop = True Then
                ' Load the form with the default tab stop values.
                Me.cboTabStop.Items.AddRange(TabStopParam)
            End If

        Catch ex As Exception
            SetMessage(ex)
        Finally
            ' Finally clears the flag whether setup succeeded or threw.
            m_Loading = False
        End Try

    End Sub

End Class
