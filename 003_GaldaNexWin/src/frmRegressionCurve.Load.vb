' Prepares the regression curve dialog when it opens. The Load handler fills the model list, the
' three number-format choosers, the variable list from the active book's sheet, the report window
' list and the storage choices, then sets starting selections. The Activated handler clears
' m_Loading each time the form is activated, which in WinForms comes after Load has run. Errors
' inside the Try block go to SetMessage rather than stopping the form.
#Region "Imports"

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.VbStrConv
Imports Microsoft.VisualBasic.Constants
Imports System.Data
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Globalization.CultureInfo
Imports GaldaNex.Win.STAT
Imports GaldaNex.VST

Imports FarPoint.CalcEngine
Imports fspc = FarPoint.Win.Spread.Column
Imports fsp = FarPoint.Win.Spread

#End Region

#Region "frmRegressionCurve class"
Partial Public Class frmRegressionCurve
    Inherits System.Windows.Forms.Form

    Private Sub frmRegressionCurve_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        m_Loading = False

    End Sub

    Private Sub frmRegressionCurve_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        cmdOK.Enabled = Not CurrentLicense.Expired

        Windows9XCheckedListBox(Me)

        Dim col As FarPoint.Win.Spread.Column
        Dim DAF As String
        ' Requires the active MDI child to be a frmBook. This runs before the Try, so a failed
        ' cast or a missing child here does not reach SetMessage.
        Dim sht As New Sheet(CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, CType(fMainForm.ActiveMdiChild, frmBook))

        Try

            ' The digit options are initialized once and then reused by later dialogs.
            If Not DigitsAfterDecimalActivated Then InitializeDigitsAfterDecimal()
            For Each DAF In DigitsAfterDecimals
                cboDigitsAfterDecimal.Items.Add(DAF)
            Next
            ' Selecting only when the list has entries avoids an out-of-range index on an empty
            ' list.
            If cboDigitsAfterDecimal.Items.Count > 0 Then cboDigitsAfterDecimal.SelectedIndex = 0

            ' Items show their Text property instead of their ToString result.
            cboLeadingDigit.DisplayMember = "Text"
            cboGroupDigits.DisplayMember = "Text"
            cboNegativeNumbers.DisplayMember = "Text"
            lstVariable.DisplayMember = "Text"
            lstIndependent.DisplayMember = "Text"
            lstDependent.DisplayMember = "Text"
            cboWindow.DisplayMember = "Text"
            lstModel.DisplayMember = "Text"
            cboStorage.DisplayMember = "Text"

            With lstModel.Items
                ' The second argument checks the item, so linear is the only model checked at
                ' first.
                .Add(New CurveModel(ModelID.linear, True), True)
                .Add(New CurveModel(ModelID.exponential))
                .Add(New CurveModel(ModelID.power))
                .Add(New CurveModel(ModelID.compound))
                .Add(New CurveModel(ModelID.logarithmic))
                .Add(New CurveModel(ModelID.inverse))
                .Add(New CurveModel(ModelID.smodel))
                .Add(New CurveModel(ModelID.logistic))
                .Add(New CurveModel(ModelID.growth))
            End With

            With cboLeadingDigit
                .Items.Add(New FormatSetting(mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                ' Index 2 is the UseDefault entry, the third one added.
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
                For Each col In .Columns
                    ' Stops at the first column past the filled range. For example, with 4
                    ' non-empty columns, only indices 0 to 3 are listed.
                    If col.Index >= .NonEmptyColumnCount Then Exit For
                    lstVariable.Items.Add(New Variable(col, sht))
                Next
            End With

            ' Every asterisk is removed from the book caption before it is used in the title.
            txtTitle.Text = Me.Text + " - " + fMainForm.ActiveMdiChild.Text.Replace("*", "")

            With lstVariable
                If .Items.Count > 0 Then .SetSelected(0, True)
            End With

            ' Val reads "0.05" without regard to culture, but ToString formats it with the current
            ' culture, so the separator follows the locale.
            txtLevel.Text = Val("0.05").ToString()

            GetListReport(cboWindow)

            Dim frm As Form
            Dim i As Integer

            For Each frm In fMainForm.MdiChildren
                If TypeOf frm Is GaldaNex.Win.frmBook Then
                    ' Add returns the new item's index, which is used to select the entry for the
                    ' active book.
                    i = cboStorage.Items.Add(New XData(frm, frm.Text.Replace("*", "")))
                    If frm Is fMainForm.ActiveMdiChild Then cboStorage.SelectedIndex = i
                End If
            Next
            ' The entry with no form is added last and stands for a new book.
            cboStorage.Items.Add(New XData(Nothing, mainres.GetString("getlist.book.new")))
            cboStorage.DropDownWidth = GetPreferredDropDownWidth(cboStorage)

            lstModel.CheckOnClick = optCheckOnClickStatistic

            ' Tab stop entries are added only when that option is on.
            If optSetDefaultTabStop Then cboTabStop.Items.AddRange(TabStopRegressionCurveShort)

        Catch ex As Exception
            SetMessage(ex)
        End Try

    End Sub

End Class
#End Region
