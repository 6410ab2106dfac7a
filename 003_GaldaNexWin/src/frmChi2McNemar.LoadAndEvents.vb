' Sets up a dialog that collects settings for a chi-square McNemar run over the sheet of the
' active book window, then reacts to the user's edits. Load fills the number-format, report-window
' and tab-stop combos and lists the sheet's non-empty columns as variables. Variables travel
' between lstVariable and the row and column category lists by the insert buttons, by double-click
' or by drag and drop. Those paths share the direction flags m_bInsertRowCategory and
' m_bInsertColumnCategory, which the list Enter handlers set, and m_Source, which MouseMove sets
' and every move clears. The remaining handlers manage the tab-stop entry, the decimal key in
' txtLevel and context help.
Partial Public Class frmChi2McNemar
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

#End Region

    ''' <summary>
    ''' OK stays disabled when the license has expired; the rest of the setup runs inside Try, so a
    ''' failure is passed to SetMessage and the form still opens with whatever was filled before it.
    ''' </summary>
    Private Sub frmChi2McNemar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmdOK.Enabled = Not CurrentLicense.Expired

        Windows9XCheckedListBox(Me)

        Dim col As FarPoint.Win.Spread.Column
        Dim s As String
        ' This wrapper is built before the Try, so an error here is not routed to SetMessage; each
        ' Variable created below receives it.
        Dim sheet As New Sheet(CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, fMainForm.ActiveMdiChild)
        Try

            '数字の書式
            If Not DigitsAfterDecimalActivated Then InitializeDigitsAfterDecimal()
            For Each s In DigitsAfterDecimals
                Me.cboDigitsAfterDecimal.Items.Add(s)
            Next
            ' The guard is needed because setting SelectedIndex to 0 on an empty combo would
            ' throw.
            If cboDigitsAfterDecimal.Items.Count > 0 Then cboDigitsAfterDecimal.SelectedIndex = 0

            cboLeadingDigit.DisplayMember = "Text"
            cboGroupDigits.DisplayMember = "Text"
            cboNegativeNumbers.DisplayMember = "Text"
            cboWindow.DisplayMember = "Text"

            With cboLeadingDigit
                .Items.Add(New FormatSetting(mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                ' Index 2 is the third item added, UseDefault, which is the same default for all
                ' three tri-state combos.
                .SelectedIndex = 2
            End With

            With cboGroupDigits
                .Items.Add(New FormatSetting(mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                .SelectedIndex = 2
            End With

            With Me.cboNegativeNumbers
                .Items.Add(New FormatSetting(mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                .SelectedIndex = 2
            End With


            '変数名の一覧を作成する。
            lstVariable.DisplayMember = "Text"
            lstRowCategoryList.DisplayMember = "Text"
            lstColumnCategoryList.DisplayMember = "Text"
            With CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
                For Each col In .Columns
                    ' The loop ends at the first column whose index reaches NonEmptyColumnCount;
                    ' with a count of 3, only columns 0, 1 and 2 become variables.
                    If col.Index >= .NonEmptyColumnCount Then Exit For
                    lstVariable.Items.Add(New Variable(col, sheet))
                Next
            End With

            'ウィンドウのタイトル
            txtTitle.Text = Me.Text + " - " + fMainForm.ActiveMdiChild.Text.Replace("*", "")

            '最初の項目を選択する。
            With Me.lstVariable
                If .Items.Count > 0 Then .SetSelected(0, True)
            End With

            ' With both flags True, the insert buttons move items from lstVariable into the
            ' category lists until a category list takes focus.
            m_bInsertRowCategory = True
            m_bInsertColumnCategory = True
            '検定水準
            Me.txtLevel.Text = Val("0.05").ToString
            'ウィンドウ
            STAT.GetListReport(Me.cboWindow)

            'タブストップ
            If optSetDefaultTabStop Then Me.cboTabStop.Items.AddRange(TabStopChi2)

        Catch ex As Exception
            ' This reports any error raised while filling the lists.
            SetMessage(ex)
        End Try

    End Sub


    ''' <summary>
    ''' Does nothing without a selection; otherwise removes the entry and calls SelectedIndexChanged
    ''' directly so the Clear button's state is recomputed for the emptied selection.
    ''' </summary>
    Private Sub cmdTabClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabClear.Click
        With Me.cboTabStop
            If .SelectedIndex = -1 Then Exit Sub
            .Items.Remove(.SelectedItem)
            .Text = ""
            .Focus()
            Me.cmdTabSet.Enabled = False
            cboTabStop_SelectedIndexChanged(Nothing, Nothing)
        End With
    End Sub

    Private Sub cboTabStop_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTabStop.TextChanged
        ' Set is usable only while the combo holds some text.
        Me.cmdTabSet.Enabled = Not (Me.cboTabStop.Text = "")
    End Sub

    Private Sub cmdTabSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabSet.Click
        ' The Clear button is refreshed only when SetTabStop reports success.
        If SetTabStop(Me.cboTabStop) Then
            cboTabStop_SelectedIndexChanged(Nothing, Nothing)
        End If
    End Sub

    Private Sub cboTabStop_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTabStop.KeyUp
        ' Pressing Enter in the combo acts like clicking Set.
        If e.KeyCode = Keys.Return Then cmdTabSet_Click(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTabStop.SelectedIndexChanged
        Me.cmdTabClear.Enabled = Not (Me.cboTabStop.SelectedIndex = -1)
    End Sub

    Private Sub txtLevel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLevel.KeyDown
        ' Records whether the keypad decimal key was pressed; the KeyPress that follows uses this
        ' flag.
        m_CancelDecimalKey = (e.KeyCode = Keys.Decimal)
    End Sub
    Private Sub txtLevel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLevel.KeyPress
        e.Handled = m_CancelDecimalKey
        ' The keypad character is swallowed and the current culture's separator is typed instead,
        ' so a culture that uses a comma gets a comma.
        If e.Handled Then CType(sender, TextBox).SelectedText = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
    End Sub

    ''' <summary>
    ''' True (after lstVariable gained focus) moves into the row list; False (after the row list
    ''' gained focus) moves back. Clearing m_Source leaves no stale drag source behind.
    ''' </summary>
    Private Sub cmdInsertRowCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertRowCategory.Click
        If m_bInsertRowCategory Then
            ColumnMove(lstVariable, lstRowCategoryList, ColumnType.All, "", False)
        Else
            ColumnMove(lstRowCategoryList, lstVariable, ColumnType.All, "", False)
        End If
        m_Source = Nothing
    End Sub

    Private Sub cmdInsertColumnCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertColumnCategory.Click
        If m_bInsertColumnCategory Then
            ColumnMove(lstVariable, lstColumnCategoryList, ColumnType.All, "", False)
        Else
            ColumnMove(lstColumnCategoryList, lstVariable, ColumnType.All, "", False)
        End If
        m_Source = Nothing
    End Sub

    Private Sub lstVariable_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstVariable.Enter
        ' Entering the variable list points both buttons forward by changing their captions and
        ' flags together.
        Me.cmdInsertRowCategory.Text = "["
        Me.cmdInsertColumnCategory.Text = "["
        m_bInsertRowCategory = True
        m_bInsertColumnCategory = True
    End Sub

    Private Sub lstColumnCategoryList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstColumnCategoryList.Enter
        ' Focus in the column list flips only the column button to move items back.
        Me.cmdInsertColumnCategory.Text = "\"
        m_bInsertColumnCategory = False
    End Sub

    Private Sub lstRowCategoryList_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstRowCategoryList.Enter
        Me.cmdInsertRowCategory.Text = "\"
        m_bInsertRowCategory = False
    End Sub

    ''' <summary>
    ''' One handler serves all three lists; only a Variable payload is accepted, with Copy matching
    ''' the effect offered by DoDragDrop.
    ''' </summary>
    Private Sub lstRowCategoryList_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragEnter, lstRowCategoryList.DragEnter, lstColumnCategoryList.DragEnter
        If e.Data.GetDataPresent(GetType(Variable)) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    Private Sub lstRowCategoryList_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragDrop, lstRowCategoryList.DragDrop, lstColumnCategoryList.DragDrop
        ' Dropping on the list the drag started from changes nothing.
        If sender Is m_Source Then Exit Sub
        ' The move uses the list stored in m_Source, not the dragged payload.
        ColumnMove(m_Source, CType(sender, ListBox), ColumnType.All, "", False)
        m_Source = Nothing
    End Sub
    Private Sub lstRowCategoryList_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable.MouseMove, lstRowCategoryList.MouseMove, lstColumnCategoryList.MouseMove
        ' Only a move with the left button held starts a drag.
        If (e.Button And MouseButtons.Left) <> MouseButtons.Left Then Exit Sub
        With CType(sender, ListBox)
            If .SelectedIndex = -1 Then Exit Sub
            m_Source = CType(sender, ListBox)
            ' DoDragDrop does not return until the drop ends, so m_Source is already set when
            ' DragDrop reads it.
            .DoDragDrop(.SelectedItem, DragDropEffects.Copy)
        End With
    End Sub

    Private Sub lstColumnCategoryList_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstColumnCategoryList.MouseDown
        ' Only a double-click moves items; it reuses the button handler, so the direction follows
        ' m_bInsertColumnCategory.
        If e.Clicks <> 2 Then Exit Sub
        Me.cmdInsertColumnCategory_Click(Nothing, Nothing)
    End Sub

    Private Sub lstRowCategoryList_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstRowCategoryList.MouseDown
        ' The same double-click rule applies to the row list through its own button handler.
        If e.Clicks <> 2 Then Exit Sub
        Me.cmdInsertRowCategory_Click(Nothing, Nothing)
    End Sub

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Marking the event handled stops it from passing to a parent control.
        hlpevent.Handled = True
        ShowHelpTopic(Me, m_HelpTopic)
    End Sub

    Private Sub lstVariable_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles lstVariable.HelpRequested
        hlpevent.Handled = True
        ' The variable list shows its own topic; being handled keeps the form-level handler from
        ' also showing the general topic.
        ShowHelpTopic(Me, m_HelpTopicSelectVariable)
    End Sub

End Class
