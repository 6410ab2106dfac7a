' A dialog that moves or copies the active book's current sheet to a chosen position in an open
' book or in a new book. On load it fills the book combo with each open frmBook plus a trailing
' new-book entry, and fills the sheet list with the active book's sheets plus a trailing end
' marker. Picking another book rebuilds the list, and picking the new-book entry empties it. OK,
' or a double-click in the list, passes source, target, effect and position to STAT.SheetMoveCopy
' and then rebuilds the tree nodes of both books.
Option Strict Off
Option Explicit On
Imports FarPoint.Win

Public Class frmSheetMove
    Inherits System.Windows.Forms.Form

    Private localres As Resources.ResourceManager = New Resources.ResourceManager(GetType(frmSheetMove))
    ''' <summary>
    ''' Stays True while the load handler sets cboBook.SelectedIndex, so the combo handler does not
    ''' rebuild the list during loading.
    ''' </summary>
    Private m_Loading As Boolean = True
    Private m_HelpTopic As String = "index.html"

    ''' <summary>
    ''' Each sheet is wrapped as a Win.Sheet in an XData, and the last entry carries Nothing to
    ''' stand for the place after the final sheet.
    ''' </summary>
    Private Function AddSheetList(ByVal Book As frmBook) As Boolean

        lstSheet.DisplayMember = "Text"
        lstSheet.Items.Clear()
        For Each sheetview As Spread.SheetView In Book.vspBook.Sheets
            lstSheet.Items.Add(New Win.XData(New Win.Sheet(sheetview, Book), sheetview.SheetName))
        Next
        lstSheet.Items.Add(New XData(Nothing, localres.GetString("move.end")))
        ' The first sheet is the default target.
        lstSheet.SelectedIndex = 0
    End Function

    Private Sub frmSheetMove_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim frm As Form
        Dim j As Integer

        AddSheetList(CType(VST.fMainForm.ActiveMdiChild, frmBook))
        cboBook.DisplayMember = "Text"
        For Each frm In VST.fMainForm.MdiChildren
            If (TypeOf frm Is frmBook) Then
                cboBook.Items.Add(New XData(frm, frm.Text.Replace("*", "")))
                If frm Is VST.fMainForm.ActiveMdiChild Then
                    ' j counts only frmBook windows, so it matches the combo index even when other
                    ' MDI children are open.
                    cboBook.SelectedIndex = j
                End If
                j = j + 1
            End If
        Next frm
        cboBook.Items.Add(New XData(Nothing, localres.GetString("new.book")))
        m_Loading = False
    End Sub
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click, lstSheet.DoubleClick

        Dim frmSrc As frmBook
        Dim frmDest As frmBook
        Dim srcSheet As Win.Sheet
        Dim destSheet As Win.Sheet
        Dim eff As DragDropEffects
        Dim tn As Infragistics.Win.UltraWinTree.UltraTreeNode

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        ' By default the sheet is inserted before the selected target sheet.
        Dim pos As DropLinePositionEnum = DropLinePositionEnum.AboveNode
        frmSrc = CType(VST.fMainForm.ActiveMdiChild, frmBook)
        srcSheet = New Win.Sheet(frmSrc.vspBook.ActiveSheet, frmSrc)

        eff = DragDropEffects.Move

        If chkCopy.Checked Then
            eff = DragDropEffects.Copy
        End If

        ' The list is empty only when the new-book entry is chosen.
        If lstSheet.Items.Count = 0 Then
            ' empty Book
            frmDest = VST.fMainForm.NewDataBook(False, 3)
            frmDest.vspBook.Sheets.Clear()
            ' This single placeholder sheet gives SheetMoveCopy a target in the new book. The
            ' placeholder is removed at index 1 after the move.
            frmDest.vspBook.Sheets.Add(New Spread.SheetView)
            destSheet = New Win.Sheet(frmDest.vspBook.Sheets(0), frmDest)
        Else
            If CType(lstSheet.SelectedItem, XData).Data Is Nothing Then
                ' The end marker has no sheet, so the target is the last real sheet with
                ' BelowNode. For example, three sheets plus the marker give Count 4, and index 2
                ' is used.
                pos = DropLinePositionEnum.BelowNode
                destSheet = CType(CType(lstSheet.Items(lstSheet.Items.Count - 2), XData).Data, Win.Sheet)
            Else
                destSheet = CType(CType(lstSheet.SelectedItem, XData).Data, Win.Sheet)
            End If
            frmDest = CType(destSheet.Parent(), frmBook)
        End If
        ' A refused move (the book's only sheet) ends here, the sheets as they were.
        If Not STAT.SheetMoveCopy(srcSheet, destSheet, eff, pos, True) Then Exit Sub
        If lstSheet.Items.Count = 0 Then
            frmDest.vspBook.Sheets.RemoveAt(1)
            frmDest.SetChange(True, frmDest)
            frmDest.Show()
        End If
        frmDest.Activate()
        VST.fMainForm.lvwSession.SuspendLayout()
        For Each tn In VST.fMainForm.treData.Nodes
            ' Only the nodes for the source and destination books are rebuilt, and the right pane
            ' is refreshed only if that node is selected.
            If tn.Tag Is frmSrc OrElse tn.Tag Is destSheet.Parent() Then
                VST.AddSheetTreeNodes(tn)
                If tn.Selected Then
                    STAT.UpdateRightPane(tn)
                End If
            End If
        Next
        VST.fMainForm.lvwSession.ResumeLayout()

        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub cboBook_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBook.SelectedIndexChanged
        Dim xdata As XData

        If m_Loading Then
            Exit Sub
        End If
        xdata = CType(cboBook.SelectedItem, XData)
        ' A Nothing payload marks the new-book entry, and the empty list it leaves sends
        ' cmdOK_Click into the new-book branch.
        If xdata.Data Is Nothing Then
            lstSheet.Items.Clear()
        Else
            AddSheetList(CType(xdata.Data, frmBook))
        End If
    End Sub

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Setting Handled stops default help handling, so only this form's topic is shown.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub

End Class
