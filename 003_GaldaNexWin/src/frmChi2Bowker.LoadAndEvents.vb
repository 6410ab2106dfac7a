' Sets up and drives a statistics dialog. On load it fills the number-format combo boxes, lists
' the active sheet's used columns as variables and sets defaults. The event handlers then let the
' user move variables between the variable list and the row and column category lists by button,
' double-click or drag and drop. They also manage tab stops and the significance-level entry. Two
' flags choose the direction of each insert button, and m_Source holds the list a drag started
' from; every move clears it.
Option Strict Off
Option Explicit On 

Imports GaldaNex.Stat
Imports VB = Microsoft.VisualBasic
Imports GaldaNex.VarType
Imports System.Math
Imports GaldaNex.Utils
Imports GaldaNex.DBUtils
Partial Public Class frmChi2Bowker
    Inherits System.Windows.Forms.Form

    Private Sub frmChi2Bowker_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the OK button depends on the license, so an expired license still shows a fully
        ' populated dialog that cannot run the test.
        cmdOK.Enabled = Not VST.CurrentLicense.Expired

        STAT.Windows9XCheckedListBox(Me)

        Dim i As FarPoint.Win.Spread.Column
        Dim item As String
        ' Wraps the active book's active sheet together with its window; each Variable added below
        ' receives this same wrapper.
        Dim sheet As New Sheet(CType(VST.fMainForm.ActiveMDIChild, frmBook).vspBook.ActiveSheet, VST.fMainForm.ActiveMDIChild)
        Try
            ' The shared digits list is built once on first use and reused by later dialogs.
            If Not STAT.DigitsAfterDecimalActivated Then STAT.InitializeDigitsAfterDecimal()
            For Each item In STAT.DigitsAfterDecimals
                cboDigitsAfterDecimal.Items.Add(item)
            Next
            If cboDigitsAfterDecimal.Items.Count > 0 Then
                cboDigitsAfterDecimal.SelectedIndex = 0
            End If
            cboLeadingDigit.DisplayMember = "Text"
            cboGroupDigits.DisplayMember = "Text"
            cboNegativeNumbers.DisplayMember = "Text"
            cboWindow.DisplayMember = "Text"
            ' Each tri-state combo gets True, False and UseDefault in that order, so SelectedIndex
            ' 2 selects UseDefault.
            With cboLeadingDigit
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                .SelectedIndex = 2
            End With
            With cboGroupDigits
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                .SelectedIndex = 2
            End With
            With cboNegativeNumbers
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                .SelectedIndex = 2
            End With
            lstVariable.DisplayMember = "Text"
            lstRowCategoryList.DisplayMember = "Text"
            lstColumnCategoryList.DisplayMember = "Text"
            Dim v As FarPoint.Win.Spread.SheetView = CType(VST.fMainForm.ActiveMDIChild, frmBook).vspBook.ActiveSheet
            ' Columns are visited in index order and the loop stops at the first index not below
            ' NonEmptyColumnCount. With 3 non-empty columns, indexes 0 to 2 are added and index 3
            ' ends the loop.
            For Each i In v.Columns
                If i.Index >= v.NonEmptyColumnCount Then
                    Exit For
                End If
                lstVariable.Items.Add(New Variable(i, sheet))
            Next

            ' Asterisks are stripped from the document caption, so "Book1*" becomes "Book1" in the
            ' title.
            txtTitle.Text = Me.Text & " - " & VST.fMainForm.ActiveMDIChild.Text.Replace("*", "")
            With lstVariable
                If .Items.Count > 0 Then
                    .SetSelected(0, True)
                End If
            End With

            ' Both insert buttons start in the direction that moves variables into the category
            ' lists, matching lstVariable_Enter.
            m_bInsertRowCategory = True
            m_bInsertColumnCategory = True
            ' Val always reads a period as the decimal point, while ToString formats in the
            ' current culture, so a comma-decimal culture shows "0,05".
            txtLevel.Text = Val("0.05").ToString
            STAT.GetListReport(cboWindow)
            If VST.optSetDefaultTabStop Then cboTabStop.Items.AddRange(STAT.TabStopChi2)
        Catch ex As Exception
            VST.SetMessage(ex)
        End Try
    End Sub

    Private Sub cmdTabClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabClear.Click
        With cboTabStop
            ' With no tab stop selected there is nothing to remove.
            If .SelectedIndex = -1 Then Exit Sub
            .Items.Remove(.SelectedItem)
            .Text = ""
            .Focus()
            cmdTabSet.Enabled = False
            ' Called directly to recompute the Clear button's state now that the selection is
            ' gone.
            cboTabStop_SelectedIndexChanged(Nothing, Nothing)
        End With
    End Sub

    Private Sub cboTabStop_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTabStop.TextChanged
        cmdTabSet.Enabled = (cboTabStop.Text <> "")
    End Sub

    Private Sub cmdTabSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabSet.Click
        ' The Clear button is refreshed only when SetTabStop reports success.
        If STAT.SetTabStop(Me.cboTabStop) Then cboTabStop_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTabStop.KeyUp
        ' Key code 13 is Enter, which acts like clicking Set.
        If e.KeyCode = 13 Then cmdTabSet_Click(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTabStop.SelectedIndexChanged
        cmdTabClear.Enabled = (cboTabStop.SelectedIndex <> -1)
    End Sub

    Private Sub txtLevel_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLevel.KeyDown
        ' KeyPress for the same keystroke follows KeyDown, so this flag tells the next KeyPress
        ' whether the numeric keypad decimal key produced it.
        m_CancelDecimalKey = (e.KeyCode = Keys.Decimal)
    End Sub

    Private Sub txtLevel_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLevel.KeyPress
        ' The keypad decimal character is suppressed and the current culture's separator is
        ' inserted in its place, replacing any selection. The typed level then always uses the
        ' separator the culture parses.
        e.Handled = m_CancelDecimalKey
        If e.Handled Then
            DirectCast(sender, TextBox).SelectedText = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        End If
    End Sub

    Private Sub cmdInsertRowCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertRowCategory.Click
        ' The flag picks the direction: True moves the selected variable into the row list, False
        ' moves it back. m_Source is cleared so an earlier drag source is not reused.
        If m_bInsertRowCategory Then
            STAT.ColumnMove(lstVariable, lstRowCategoryList, STAT.ColumnType.All, "", False)
        Else
            STAT.ColumnMove(lstRowCategoryList, lstVariable, STAT.ColumnType.All, "", False)
        End If
        m_Source = Nothing
    End Sub

    Private Sub cmdInsertColumnCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertColumnCategory.Click
        If m_bInsertColumnCategory Then
            STAT.ColumnMove(lstVariable, lstColumnCategoryList, STAT.ColumnType.All, "", False)
        Else
            STAT.ColumnMove(lstColumnCategoryList, lstVariable, STAT.ColumnType.All, "", False)
        End If
        m_Source = Nothing
    End Sub

    Private Sub lstVariable_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVariable.Enter
        ' Entering the variable list resets both buttons to the inserting direction, and the
        ' button text shows the direction.
        cmdInsertRowCategory.Text = "["
        cmdInsertColumnCategory.Text = "["
        m_bInsertRowCategory = True
        m_bInsertColumnCategory = True
    End Sub

    Private Sub lstColumnCategoryList_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstColumnCategoryList.Enter
        'User enters through TAB key.
        cmdInsertColumnCategory.Text = "\"
        ' Only this list's own button switches to moving items back, and the row list's button
        ' keeps its state.
        m_bInsertColumnCategory = False
    End Sub

    Private Sub lstRowCategoryList_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstRowCategoryList.Enter
        'User enters through TAB key.
        cmdInsertRowCategory.Text = "\"
        m_bInsertRowCategory = False
    End Sub

    Private Sub lstRowCategoryList_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstRowCategoryList.DragEnter, lstVariable.DragEnter, lstColumnCategoryList.DragEnter
        ' Only Variable items are accepted, and always as a move.
        If e.Data.GetDataPresent(GetType(Variable)) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub lstRowCategoryList_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstRowCategoryList.DragDrop, lstVariable.DragDrop, lstColumnCategoryList.DragDrop
        ' Dropping onto the list the drag started from changes nothing.
        If sender Is m_Source Then Exit Sub
        STAT.ColumnMove(m_Source, sender, STAT.ColumnType.All, "", False)
        m_Source = Nothing
    End Sub

    Private Sub lstRowCategoryList_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstRowCategoryList.MouseMove, lstVariable.MouseMove, lstColumnCategoryList.MouseMove
        ' The And is nonzero while the left button is held, and Option Strict Off lets it act as a
        ' Boolean.
        If e.Button And MouseButtons.Left Then
            With DirectCast(sender, ListBox)
                'If it gets to here you're definitely dragging
                If .SelectedIndex = -1 Then Exit Sub
                ' m_Source must be set before DoDragDrop, because the drop handler reads it during
                ' that call.
                m_Source = sender
                .DoDragDrop(.SelectedItem, DragDropEffects.Move)
            End With
        End If
    End Sub

    Private Sub lstColumnCategoryList_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstColumnCategoryList.MouseDown
        ' Only a double-click acts. The move direction comes from the flag set when the list was
        ' entered, which normally means back to the variable list.
        If e.Clicks <> 2 Then Exit Sub
        cmdInsertColumnCategory_Click(Nothing, Nothing)
    End Sub

    Private Sub lstRowCategoryList_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstRowCategoryList.MouseDown
        If e.Clicks <> 2 Then Exit Sub
        cmdInsertRowCategory_Click(Nothing, Nothing)
    End Sub

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Marking the request handled stops it from going further. The form shows its general
        ' topic, while the variable list shows its own topic.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub

    Private Sub lstVariable_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles lstVariable.HelpRequested
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopicSelectVariable)
    End Sub

End Class
