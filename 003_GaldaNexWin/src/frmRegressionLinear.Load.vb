' Prepares the linear regression dialog when it opens, filling its number-format, plot-axis,
' variable, statistic, report-window and storage lists. Column variables come from the active
' sheet of the active workbook window, shared choices come from lists that STAT initializes on
' first use, and the OK button depends on the license held in VST. Each list holds objects and
' shows their Text property. Any exception raised while the lists are filled is passed to
' VST.SetMessage, and the lists filled up to that point stay as they are.
Partial Public Class frmRegressionLinear
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Resets the pointer each time the form becomes active, so any wait cursor still showing is
    ''' cleared.
    ''' </summary>
    Private Sub frmRegressionLinear_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Cursor.Current = Cursors.Default
    End Sub

    Private Sub frmRegressionLinear_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With an expired license the dialog still fills every list, but the regression cannot be
        ' confirmed.
        Me.cmdOK.Enabled = Not VST.CurrentLicense.Expired

        'Placing This In the CheckListbox the Form Load Event Of The Child Form Corrects A Couple Of Issues
        STAT.Windows9XCheckedListBox(Me)

        ' Every Variable added below shares this one wrapper around the active book's active
        ' sheet. It is built before the Try block, so its casts are outside the error handler.
        Dim sheetA As New Sheet(DirectCast(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, DirectCast(VST.fMainForm.ActiveMdiChild, frmBook))

        Try
            ' The shared digit list is built once and then reused by later dialogs.
            If Not STAT.DigitsAfterDecimalActivated Then STAT.InitializeDigitsAfterDecimal()

            Dim aDigit As String
            For Each aDigit In STAT.DigitsAfterDecimals
                Me.cboDigitsAfterDecimal.Items.Add(aDigit)
            Next

            If Me.cboDigitsAfterDecimal.Items.Count > 0 Then Me.cboDigitsAfterDecimal.SelectedIndex = 0

            Me.cboLeadingDigit.DisplayMember = "Text"
            Me.cboGroupDigits.DisplayMember = "Text"
            Me.cboNegativeNumbers.DisplayMember = "Text"

            Me.lstVariable.DisplayMember = "Text"
            Me.lstDependent.DisplayMember = "Text"
            Me.lstIndependent.DisplayMember = "Text"
            Me.cboStorage.DisplayMember = "Text"
            Me.cboWindow.DisplayMember = "Text"
            Me.lstStatistic.DisplayMember = "Text"
            Me.lstPlotXAxis.DisplayMember = "Text"
            Me.lstPlotYAxis.DisplayMember = "Text"
            Me.lstPlotResidual.DisplayMember = "Text"

            ' Both axis lists get the same six elements in the same order, so an index means the
            ' same element in either list.
            With Me.lstPlotXAxis.Items
                .Add(New AxisPlot(AxisElement.Residual, Me.localres.GetString("plot.residual")))
                .Add(New AxisPlot(AxisElement.FittedValue, Me.localres.GetString("plot.fit")))
                .Add(New AxisPlot(AxisElement.Response, Me.localres.GetString("plot.response")))
                .Add(New AxisPlot(AxisElement.SquareAbsResidual, Me.localres.GetString("plot.residual.square")))
                .Add(New AxisPlot(AxisElement.StudentizedResidual, Me.localres.GetString("plot.residual.studentized")))
                .Add(New AxisPlot(AxisElement.JackknifeResidual, Me.localres.GetString("plot.residual.jackknife")))
            End With
            With Me.lstPlotYAxis.Items
                .Add(New AxisPlot(AxisElement.Residual, Me.localres.GetString("plot.residual")))
                .Add(New AxisPlot(AxisElement.FittedValue, Me.localres.GetString("plot.fit")))
                .Add(New AxisPlot(AxisElement.Response, Me.localres.GetString("plot.response")))
                .Add(New AxisPlot(AxisElement.SquareAbsResidual, Me.localres.GetString("plot.residual.square")))
                .Add(New AxisPlot(AxisElement.StudentizedResidual, Me.localres.GetString("plot.residual.studentized")))
                .Add(New AxisPlot(AxisElement.JackknifeResidual, Me.localres.GetString("plot.residual.jackknife")))
            End With
            ' With the order above, index 0 is Residual for X and index 1 is FittedValue for Y.
            Me.lstPlotXAxis.SelectedIndex = 0
            Me.lstPlotYAxis.SelectedIndex = 1

            Dim combobox As System.Windows.Forms.ComboBox ' Use to speed code

            combobox = Me.cboLeadingDigit
            With combobox.Items
                .Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
                .Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
                .Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
            End With
            ' Index 2 is the third entry added, UseDefault.
            combobox.SelectedIndex = 2
            combobox = Nothing

            combobox = Me.cboGroupDigits
            With combobox.Items
                .Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
                .Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
                .Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
            End With
            combobox.SelectedIndex = 2
            combobox = Nothing

            combobox = Me.cboNegativeNumbers
            With combobox.Items
                .Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
                .Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
                .Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
            End With
            combobox.SelectedIndex = 2
            combobox = Nothing

            Dim sheetView As FarPoint.Win.Spread.SheetView
            Dim spread As FarPoint.Win.Spread.FpSpread
            Dim bForm As Form
            Dim sheetcolumn As FarPoint.Win.Spread.Column
            Dim index As Integer


            sheetView = DirectCast(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet

            For Each sheetcolumn In sheetView.Columns
                ' Columns are visited by index, and the loop stops at the first index not below
                ' NonEmptyColumnCount. With 4 non-empty columns, indexes 0 to 3 are added and the
                ' loop exits at 4.
                If sheetcolumn.Index >= sheetView.NonEmptyColumnCount Then Exit For
                Me.lstVariable.Items.Add(New Variable(sheetcolumn, sheetA))
            Next

            ' Asterisks are stripped from the book caption, so "Book1*" becomes "Book1".
            Me.txtTitle.Text = Me.Text & " - " & DirectCast(VST.fMainForm.ActiveMdiChild, Form).Text.Replace("*", "")

            With Me.lstVariable
            If .Items.Count > 0 Then .SetSelected(0, True)
            End With

            If Not STAT.StatisticActivated Then STAT.InitializeStatistic()
            Dim aStatistic As Statistic

            With Me.lstStatistic
                For Each aStatistic In STAT.Statistics
                    ' Items.Add returns the new item's index, which lets each statistic be checked
                    ' according to its MRUStat flag.
                    .SetItemChecked(.Items.Add(aStatistic), aStatistic.MRUStat)
                Next
            End With
            Me.lstStatistic.CheckOnClick = VST.optCheckOnClickStatistic

            ' Val always reads a dot as the decimal point, and ToString writes in the current
            ' culture, so a comma culture shows "0,05".
            Me.txtLevel.Text = Val("0.05").ToString
            ' The format string prevents exponent notation: plain ToString would give "1E-05",
            ' while this gives "0.00001".
            Me.txtConvergence.Text = Val("0.00001").ToString("0.##########")
            STAT.GetListReport(Me.cboWindow)

            If VST.optSetDefaultTabStop Then Me.cboTabStop.Items.AddRange(STAT.TabStopRegression)

            ' Each book adds one entry per sheet and then an entry with no sheet. The selection
            ' follows the active book's active sheet, and if no book matches, nothing is selected.
            index = -1
            For Each bForm In VST.fMainForm.MdiChildren
                If TypeOf bForm Is frmBook Then
                    spread = DirectCast(bForm, frmBook).vspBook
                    For Each sheetView In spread.Sheets
                        ' Add returns the position of the new entry, which is kept in case this
                        ' sheet should become the selection.
                        index = Me.cboStorage.Items.Add(New XSheet(bForm, sheetView, -1))

                        If (bForm Is VST.fMainForm.ActiveMdiChild) AndAlso _
                               (sheetView Is spread.ActiveSheet) Then

                            Me.cboStorage.SelectedIndex = index
                        End If
                    Next
                    Me.cboStorage.Items.Add(New XSheet(bForm, Nothing, -1))
                    spread = Nothing
                End If
            Next
            ' The last entry has neither a form nor a sheet.
            Me.cboStorage.Items.Add(New XSheet(Nothing, Nothing, -1))
            ' The width is computed only after every storage entry has been added, so the widest
            ' entry is counted.
            Me.cboStorage.DropDownWidth = STAT.GetPreferredDropDownWidth(Me.cboStorage)

        Catch excp As Exception
            VST.SetMessage(excp)
        End Try

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Closing the form ends the dialog without running anything.
        Me.Close()
    End Sub

End Class
