Option Strict Off
Option Explicit On
' Rename-sheet dialog (sheet-tab double-click in frmBook.GridAndFormEvents.vb, Format > Sheet > Rename): edits the
' name of SheetView in Book (by default the active sheet of the active data book), refusing an
' empty or duplicate name, and updates the sheet's session tree node.

Public Class frmSheetName

    Public Book As frmBook
    Public SheetView As FarPoint.Win.Spread.SheetView

    Private Sub frmSheetName_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Book Is Nothing Then Book = CType(VST.fMainForm.ActiveMdiChild, frmBook)
        If SheetView Is Nothing Then SheetView = Book.vspBook.ActiveSheet
        txtSheetName.Text = SheetView.SheetName
        txtSheetName.SelectAll()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim sName As String = txtSheetName.Text.Trim
        Dim oSheet As New Sheet(SheetView, Book)
        If sName = "" Then
            MsgBox(VST.mainres.GetString("object.name.bad"), MsgBoxStyle.Exclamation)
            txtSheetName.Focus()
            Exit Sub
        ElseIf STAT.SheetNameDuplicated(oSheet, sName) Then
            MsgBox(VST.mainres.GetString("sheet.name.duplicate"), MsgBoxStyle.Exclamation)
            txtSheetName.Focus()
            Exit Sub
        End If
        If sName <> SheetView.SheetName Then
            SheetView.SheetName = sName
            Dim Node As Infragistics.Win.UltraWinTree.UltraTreeNode = STAT.GetSheetViewNodeFrom(Book, SheetView)
            If Node IsNot Nothing Then
                Node.Text = sName
                If Node.Parent IsNot Nothing AndAlso Node.Parent.Selected Then STAT.UpdateRightPane(Node.Parent)
            End If
            Book.SetChange(True, oSheet)
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

End Class
