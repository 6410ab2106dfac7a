Option Strict Off
Option Explicit On
' Report chooser (frmBook.SheetHelpers.vb Information): lists the open reports and a "new report" entry
' (STAT.GetListReport); after OK, Report is the chosen report, or a new hidden one for that entry.

Public Class frmReportSelect

    Public Report As frmReport

    Private Sub frmReportSelect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboWindow.DisplayMember = "Text"
        STAT.GetListReport(cboWindow)
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Report = CType(CType(cboWindow.SelectedItem, XData).Data, frmReport)
        If Report Is Nothing Then Report = VST.fMainForm.NewReport(False)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

End Class
