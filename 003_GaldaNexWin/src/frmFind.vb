' Find / Replace dialog (VST.fFindForm) over the active window: a report's text (frmReport's
' mnuEditFind, mnuEditFindReplace, mnuEditFindNext) or the active sheet of a data book (cells
' searched by rows, or by columns with FindOption.ColumnDirection; "whole word" = whole cell).
' Remembers its searches and options in VST.FindOption.
Public Class frmFind

    ''' <summary>
    ''' Set by the caller before InitializeFind. It decides whether the replace controls show and
    ''' whether StoreOptions also remembers the replace text.
    ''' </summary>
    Public mAction As STAT.ActionFind = STAT.ActionFind.vstFind

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Shows the controls of the action asked for (replace controls only for vstReplace) and fills
    ''' the lists from the remembered searches.
    ''' </summary>
    Public Function InitializeFind() As Boolean
        ' The lists are created on first use, so FillList can walk them and Remember can insert
        ' into them without a null check.
        If FindOption.alMRUFind Is Nothing Then FindOption.alMRUFind = New ArrayList
        If FindOption.alMRUReplace Is Nothing Then FindOption.alMRUReplace = New ArrayList
        Dim bReplace As Boolean = (mAction = STAT.ActionFind.vstReplace)
        Me.Text = If(bReplace, "Replace", "Find")
        lblReplace.Visible = bReplace
        cboReplace.Visible = bReplace
        cmdReplace.Visible = bReplace
        cmdReplaceAll.Visible = bReplace
        FillList(cboFind, FindOption.alMRUFind)
        FillList(cboReplace, FindOption.alMRUReplace)
        chkCaseSensitive.Checked = FindOption.CaseSensitive
        chkWholeWord.Checked = FindOption.WholeWord
        chkColumnDirection.Checked = FindOption.ColumnDirection
        ' The cell-direction option only shows over a workbook sheet. The whole-word box is then
        ' relabelled because CellMatches compares the entire cell.
        chkColumnDirection.Visible = ActiveSheet() IsNot Nothing
        chkWholeWord.Text = If(chkColumnDirection.Visible, "Match entire cell &contents", "Find &whole words only")
        Return True
    End Function

    Private Sub FillList(ByVal cbo As ComboBox, ByVal al As ArrayList)
        cbo.Items.Clear()
        For Each s As String In al
            cbo.Items.Add(s)
        Next
        ' Index 0 is the most recent search, so it is preselected. An empty list leaves the box
        ' blank.
        cbo.Text = If(al.Count > 0, CStr(al(0)), "")
    End Sub

    ''' <summary>
    ''' Keeps a most-recent-first list of at most ten entries. Re-entering a string already at index
    ''' 5 moves it to index 0 without growing the list. An eleventh new string pushes the oldest one
    ''' out at index 10.
    ''' </summary>
    Private Sub Remember(ByVal al As ArrayList, ByVal s As String)
        ' An empty search is never stored.
        If s = "" Then Exit Sub
        If al.Contains(s) Then al.Remove(s)
        al.Insert(0, s)
        If al.Count > 10 Then al.RemoveAt(10)
    End Sub

    ''' <summary>
    ''' Runs before every search so that CellMatches, FindCell and FindOptions read the options from
    ''' FindOption rather than from the check boxes.
    ''' </summary>
    Private Function StoreOptions() As Boolean
        FindOption.CaseSensitive = chkCaseSensitive.Checked
        FindOption.WholeWord = chkWholeWord.Checked
        FindOption.ColumnDirection = chkColumnDirection.Checked
        Remember(FindOption.alMRUFind, cboFind.Text)
        If mAction = STAT.ActionFind.vstReplace Then Remember(FindOption.alMRUReplace, cboReplace.Text)
        Return True
    End Function

    Private Function ActiveReportBox() As RichTextBox
        If TypeOf VST.fMainForm.ActiveMdiChild Is frmReport Then Return CType(VST.fMainForm.ActiveMdiChild, frmReport).rtfReport
        Return Nothing
    End Function

    Private Function ActiveSheet() As FarPoint.Win.Spread.SheetView
        If TypeOf VST.fMainForm.ActiveMdiChild Is frmBook Then Return CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
        Return Nothing
    End Function

    Private Function CellMatches(ByVal Text As String, ByVal s As String) As Boolean
        ' With whole word on, the cell must equal the search text exactly under the chosen
        ' comparison. Otherwise the text only has to occur somewhere in the cell. An empty cell
        ' (Nothing) never matches.
        Dim cmp As StringComparison = If(FindOption.CaseSensitive, StringComparison.Ordinal, StringComparison.OrdinalIgnoreCase)
        If Text Is Nothing Then Return False
        If FindOption.WholeWord Then Return String.Equals(Text, s, cmp)
        Return Text.IndexOf(s, cmp) >= 0
    End Function

    Private Function ReplaceCell(ByVal sv As FarPoint.Win.Spread.SheetView, ByVal r As Integer, ByVal c As Integer) As Boolean
        Dim Text As String = sv.Cells(r, c).Text
        If Not CellMatches(Text, cboFind.Text) Then Return False
        If FindOption.WholeWord Then
            sv.Cells(r, c).Text = cboReplace.Text
        Else
            ' Replaces every occurrence (start 1, count -1) with the case mode of the options. For
            ' example, "a-A" with find "a" and replace "b" becomes "b-b" when case-insensitive, or
            ' "b-A" when case-sensitive.
            sv.Cells(r, c).Text = Replace(Text, cboFind.Text, cboReplace.Text, 1, -1, If(FindOption.CaseSensitive, CompareMethod.Binary, CompareMethod.Text))
        End If
        ' Only reached over a sheet from ActiveSheet, so the active child is a frmBook. The book
        ' is marked as changed.
        CType(VST.fMainForm.ActiveMdiChild, frmBook).SetChange(True, sv)
        Return True
    End Function

    ''' <summary>
    ''' Searches the used range of the sheet from the cell after the active one, wrapping around,
    ''' and makes the matching cell active.
    ''' </summary>
    Private Function FindCell(ByVal sv As FarPoint.Win.Spread.SheetView, ByVal s As String) As Boolean
        Dim rows As Integer = sv.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
        Dim cols As Integer = sv.GetLastNonEmptyColumn(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
        ' A count of zero or less on either side means there is no used range to search.
        If rows <= 0 OrElse cols <= 0 Then Return False
        Dim n As Integer = rows * cols
        ' Numbers the cells of the used range in one sequence, by rows or by columns. With 5 rows
        ' and 4 columns and the active cell at row 2, column 3, row order gives cur = 11, and k =
        ' 1 reaches 12, which is row 3, column 0.
        Dim cur As Integer = If(FindOption.ColumnDirection, sv.ActiveColumnIndex * rows + sv.ActiveRowIndex, sv.ActiveRowIndex * cols + sv.ActiveColumnIndex)
        For k As Integer = 1 To n
            ' The Mod keeps i inside the range even when the active cell lies outside it. The last
            ' step (k = n) checks the active cell itself, so a match there is found only after a
            ' full wrap.
            Dim i As Integer = (cur + k) Mod n
            Dim r As Integer = If(FindOption.ColumnDirection, i Mod rows, i \ cols)
            Dim c As Integer = If(FindOption.ColumnDirection, i \ rows, i Mod cols)
            If CellMatches(sv.Cells(r, c).Text, s) Then
                sv.SetActiveCell(r, c)
                ' The found cell becomes the highlighted selection and the name box shows it.
                sv.ClearSelection()
                sv.AddSelection(r, c, 1, 1)
                CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ShowActiveCell(FarPoint.Win.Spread.VerticalPosition.Center, FarPoint.Win.Spread.HorizontalPosition.Center)
                CType(VST.fMainForm.ActiveMdiChild, frmBook).UpdateTextFormula(sv, False)
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' The function name serves as its result, built up from None flag by flag.
    ''' </summary>
    Private Function FindOptions() As RichTextBoxFinds
        FindOptions = RichTextBoxFinds.None
        If FindOption.CaseSensitive Then FindOptions = FindOptions Or RichTextBoxFinds.MatchCase
        If FindOption.WholeWord Then FindOptions = FindOptions Or RichTextBoxFinds.WholeWord
    End Function

    ''' <summary>
    ''' Searches after the current selection, then once more from the start; selects the match.
    ''' </summary>
    Private Function FindText(ByVal rtf As RichTextBox, ByVal s As String) As Boolean
        ' Searching from the end of the selection steps past the current match, so repeated Find
        ' Next moves forward.
        Dim start As Integer = rtf.SelectionStart + rtf.SelectionLength
        Dim pos As Integer = -1
        ' The first search is only made when start is still inside the text.
        If start < rtf.TextLength Then pos = rtf.Find(s, start, FindOptions)
        ' The wrap from 0 is skipped when start is 0, because the first search already covered the
        ' whole text.
        If pos < 0 AndAlso start > 0 Then pos = rtf.Find(s, 0, FindOptions)
        If pos < 0 Then Return False
        rtf.Select(pos, s.Length)
        rtf.ScrollToCaret()
        Return True
    End Function

    Private Sub NotFound()
        MsgBox("The search item was not found.", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Find next. Called with (Nothing, Nothing) by the report's Find Next to repeat the last
    ''' search without showing the dialog.
    ''' </summary>
    Public Sub cmdNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        Dim rtf As RichTextBox = ActiveReportBox()
        Dim sv As FarPoint.Win.Spread.SheetView = ActiveSheet()
        ' With no report or sheet active, or nothing to search for, the user only hears a beep.
        If (rtf Is Nothing AndAlso sv Is Nothing) OrElse cboFind.Text = "" Then
            Beep()
            Exit Sub
        End If
        StoreOptions()
        ' A report box takes precedence; otherwise sv is the active sheet.
        If rtf IsNot Nothing Then
            If Not FindText(rtf, cboFind.Text) Then NotFound()
        ElseIf Not FindCell(sv, cboFind.Text) Then
            NotFound()
        End If
    End Sub

    Private Sub cmdReplace_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdReplace.Click
        Dim rtf As RichTextBox = ActiveReportBox()
        Dim sv As FarPoint.Win.Spread.SheetView = ActiveSheet()
        If cboFind.Text = "" Then Exit Sub
        StoreOptions()
        If rtf Is Nothing Then
            If sv Is Nothing Then Exit Sub
            ' The active cell is changed only if it matches, then the next match becomes active.
            ' So the first click on a fresh cell may just find.
            ReplaceCell(sv, sv.ActiveRowIndex, sv.ActiveColumnIndex)
            If Not FindCell(sv, cboFind.Text) Then NotFound()
            Exit Sub
        End If
        ' The selection is replaced only when it equals the search text, ignoring case unless
        ' case-sensitive is set. A first click therefore just selects the next match, and the next
        ' click replaces it.
        If rtf.SelectionLength > 0 AndAlso String.Compare(rtf.SelectedText, cboFind.Text, Not FindOption.CaseSensitive) = 0 Then
            rtf.SelectedText = cboReplace.Text
        End If
        If Not FindText(rtf, cboFind.Text) Then NotFound()
    End Sub

    Private Sub cmdReplaceAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdReplaceAll.Click
        Dim rtf As RichTextBox = ActiveReportBox()
        Dim sv As FarPoint.Win.Spread.SheetView = ActiveSheet()
        If cboFind.Text = "" Then Exit Sub
        StoreOptions()
        Dim count As Integer
        If rtf Is Nothing Then
            If sv Is Nothing Then Exit Sub
            ' Every cell of the used range is tried once; ReplaceCell counts only the cells it
            ' changed.
            For r As Integer = 0 To sv.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                For c As Integer = 0 To sv.GetLastNonEmptyColumn(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                    If ReplaceCell(sv, r, c) Then count += 1
                Next
            Next
            If count = 0 Then NotFound() Else MsgBox(count & " replacement(s) made.", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim pos As Integer = rtf.Find(cboFind.Text, 0, FindOptions)
        While pos >= 0
            rtf.Select(pos, cboFind.Text.Length)
            rtf.SelectedText = cboReplace.Text
            count += 1
            ' Continuing after the inserted text stops the replacement from being matched again.
            ' Replacing "a" with "aa" in "a" sets pos to 2, so the new text is not rescanned.
            pos += cboReplace.Text.Length
            ' The search stops when the new position is at or past the end of the text.
            If pos >= rtf.TextLength Then Exit While
            pos = rtf.Find(cboFind.Text, pos, FindOptions)
        End While
        If count = 0 Then NotFound() Else MsgBox(count & " replacement(s) made.", MsgBoxStyle.Information)
    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Closing also saves the options and the current search into FindOption.
        StoreOptions()
        Me.Close()
    End Sub

End Class
