' Sets up the dialog for a chi-square likelihood-ratio analysis and handles its controls. On load
' it fills the number-format combo boxes, lists the active workbook sheet's non-empty columns as
' variables and sets defaults. The other handlers move variables between the variable list and the
' row-category and column-category lists by button, double-click or drag, keep a tab-stop list and
' show help. Shared fields link them: m_bInsertRowCategory and m_bInsertColumnCategory set the
' direction of the insert buttons from whichever list last got focus, and m_Source holds the list
' a drag started from until a move clears it.
Imports System.Math
Partial Public Class frmChi2LikelihoodRatio
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
#End Region

    Private Sub frmChi2LikelihoodRatio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' OK stays disabled for the life of the dialog when the license has expired.
        cmdOK.Enabled = Not VST.CurrentLicense.Expired
        STAT.Windows9XCheckedListBox(Me)

        ' sh wraps the active sheet together with its book and is handed to every Variable built
        ' below, so each list item knows the sheet it came from.
        Dim i As FarPoint.Win.Spread.Column, sTmp As String, sh As New Sheet(CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, _
                    CType(VST.fMainForm.ActiveMdiChild, frmBook))
        Try
            ' The digit list is built lazily, so it is initialized here before being read.
            If Not STAT.DigitsAfterDecimalActivated Then STAT.InitializeDigitsAfterDecimal()
            For Each sTmp In STAT.DigitsAfterDecimals
                cboDigitsAfterDecimal.Items.Add(sTmp)
            Next
            ' An empty digit list leaves the combo with no selection.
            If cboDigitsAfterDecimal.Items.Count > 0 Then cboDigitsAfterDecimal.SelectedIndex = 0

            ' Each item is shown through its Text member rather than its ToString.
            cboLeadingDigit.DisplayMember = "Text"
            cboGroupDigits.DisplayMember = "Text"
            cboNegativeNumbers.DisplayMember = "Text"
            cboWindow.DisplayMember = "Text"
            With cboLeadingDigit
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                ' Index 2 is the third item added, the UseDefault entry, which is the starting
                ' choice.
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
            With CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
                For Each i In .Columns
                    ' Columns are taken in index order until the first one at or past
                    ' NonEmptyColumnCount; with a count of 3, columns 0, 1 and 2 are added.
                    If i.Index >= .NonEmptyColumnCount Then Exit For
                    Me.lstVariable.Items.Add(New Variable(i, sh))
                Next
            End With
            ' The title joins the form caption with the document caption minus any "*", so a
            ' caption of "Book1*" yields "<form caption> - Book1".
            txtTitle.Text = Me.Text & " - " & VST.fMainForm.ActiveMdiChild.Text.Replace("*", "")
            With lstVariable
                If .Items.Count > 0 Then .SetSelected(0, True)
            End With
            ' Both insert buttons start in the move-into-category direction, matching the "["
            ' glyph set when the variable list is entered.
            m_bInsertRowCategory = True
            m_bInsertColumnCategory = True
            ' Val always reads a period as the decimal point, while ToString writes the current
            ' culture's separator, so a comma culture shows "0,05".
            txtLevel.Text = Val("0.05").ToString
            STAT.GetListReport(cboWindow)
            ' Tab stops are preloaded only when the default-tab-stop option is on.
            If VST.optSetDefaultTabStop Then cboTabStop.Items.AddRange(STAT.TabStopChi2)
        Catch ex As Exception
            VST.SetMessage(ex)
        End Try
    End Sub

    Private Sub cmdTabClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabClear.Click
        With cboTabStop
            ' With nothing selected there is nothing to remove.
            If .SelectedIndex = -1 Then Exit Sub
            .Items.Remove(.SelectedItem)
            .Text = ""
            .Focus()
        End With
        cmdTabSet.Enabled = False
        ' Called directly so the Clear button's enabled state is recomputed after the removal.
        cboTabStop_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTabStop.TextChanged
        cmdTabSet.Enabled = (cboTabStop.Text <> "")
    End Sub

    Private Sub cmdTabSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabSet.Click
        ' The Clear button is refreshed only when SetTabStop reports success.
        If STAT.SetTabStop(cboTabStop) Then cboTabStop_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTabStop.KeyUp
        ' Pressing Enter in the combo acts like the Set button.
        If e.KeyCode = Keys.Enter Then cmdTabSet_Click(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTabStop.SelectedIndexChanged
        cmdTabClear.Enabled = (cboTabStop.SelectedIndex <> -1)
    End Sub

    Private Sub txtLevel_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLevel.KeyDown
        ' Remembers whether the key was the keypad decimal key, because KeyPress only sees the
        ' resulting character.
        m_CancelDecimalKey = (e.KeyCode = Keys.Decimal)
    End Sub

    Private Sub txtLevel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLevel.KeyPress
        ' The keypad character is suppressed and the culture's decimal separator is inserted
        ' instead, so the keypad key types "," under a comma culture.
        e.Handled = m_CancelDecimalKey
        If e.Handled Then CType(sender, TextBox).SelectedText = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
    End Sub

    Private Sub cmdInsertRowCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertRowCategory.Click
        ' True moves the selected variable into the row-category list; False, set when that list
        ' got focus, moves it back to the variable list.
        If m_bInsertRowCategory Then
            STAT.ColumnMove(lstVariable, Me.lstRowCategoryList, STAT.ColumnType.All, "", False)
        Else
            STAT.ColumnMove(lstRowCategoryList, lstVariable, STAT.ColumnType.All, "", False)
        End If
        ' Clearing m_Source keeps a stale source from being used by a later drop.
        m_Source = Nothing
    End Sub

    Private Sub cmdInsertColumnCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertColumnCategory.Click
        If m_bInsertColumnCategory Then
            STAT.ColumnMove(lstVariable, Me.lstColumnCategoryList, STAT.ColumnType.All, "", False)
        Else
            STAT.ColumnMove(lstColumnCategoryList, lstVariable, STAT.ColumnType.All, "", False)
        End If
        m_Source = Nothing
    End Sub

    Private Sub lstVariable_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVariable.Enter
        ' The button glyphs show direction: "[" moves into a category list, "\" moves back out.
        cmdInsertRowCategory.Text = "["
        cmdInsertColumnCategory.Text = "["
        m_bInsertRowCategory = True
        m_bInsertColumnCategory = True
    End Sub

    Private Sub lstColumnCategoryList_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstColumnCategoryList.Enter
        ' Only the column button switches to the move-out direction; the row button keeps its
        ' state.
        cmdInsertColumnCategory.Text = "\"
        m_bInsertColumnCategory = False
    End Sub

    Private Sub lstRowCategoryList_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstRowCategoryList.Enter
        cmdInsertRowCategory.Text = "\"
        m_bInsertRowCategory = False
    End Sub

    Private Sub lstRowCategoryList_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragEnter, lstRowCategoryList.DragEnter, lstColumnCategoryList.DragEnter
        ' Drops are accepted only when the dragged data is a Variable item.
        If (e.Data.GetDataPresent(GetType(Variable))) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub lstRowCategoryList_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragDrop, lstRowCategoryList.DragDrop, lstColumnCategoryList.DragDrop
        ' Dropping onto the list the drag started from does nothing.
        If sender Is m_Source Then Exit Sub
        STAT.ColumnMove(m_Source, CType(sender, ListBox), STAT.ColumnType.All, "", False)
        m_Source = Nothing
    End Sub

    Private Sub lstRowCategoryList_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable.MouseMove, lstRowCategoryList.MouseMove, lstColumnCategoryList.MouseMove
        ' Holding the left button while moving starts a drag of the selected item; m_Source is set
        ' first because the drop handler reads it while DoDragDrop is running.
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            With CType(sender, ListBox)
                If .SelectedIndex = -1 Then Exit Sub
                m_Source = CType(sender, ListBox)
                .DoDragDrop(.SelectedItem, DragDropEffects.Move)
            End With
        End If
    End Sub

    Private Sub lstColumnCategoryList_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstColumnCategoryList.MouseDown
        ' A double-click runs the insert button, which moves in the direction set by the list's
        ' Enter handler.
        If e.Clicks = 2 Then cmdInsertColumnCategory_Click(Nothing, Nothing)
    End Sub

    Private Sub lstRowCategoryList_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstRowCategoryList.MouseDown
        If e.Clicks = 2 Then cmdInsertRowCategory_Click(Nothing, Nothing)
    End Sub

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        hlpevent.Handled = True
        ' F1 on the form opens the general topic, while on the variable list it opens the
        ' variable-selection topic.
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub

    Private Sub lstVariable_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles lstVariable.HelpRequested
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopicSelectVariable)
    End Sub

End Class
