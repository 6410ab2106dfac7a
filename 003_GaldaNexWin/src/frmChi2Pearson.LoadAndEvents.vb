' Prepares a dialog that builds row and column categories from the active spreadsheet's columns,
' and handles its interactive events. On load, it fills the output-format combos and lists each
' non-empty column of the active sheet as a Variable. Variables move between the variable list and
' the row and column category lists by the two insert buttons, by double-click or by
' drag-and-drop. The m_bInsertRowCategory and m_bInsertColumnCategory flags are set whenever a
' list gains focus, and they decide which way the insert buttons move items. m_Source holds the
' list a drag started from and is cleared after each move.
Option Strict Off
Option Explicit On

Imports GaldaNex.Common.STAT.ColumnType
Imports GaldaNex.Imports.NET
Imports GaldaNex.Imports.SPREAD

Partial Public Class frmChi2Pearson
    Inherits System.Windows.Forms.Form

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub frmChi2Pearson_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub frmChi2Pearson_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The dialog still loads when the license has expired; only the OK button is disabled.
        cmdOK.Enabled = Not VST.CurrentLicense.Expired

        STAT.Windows9XCheckedListBox(Me)

        ' Every Variable built below shares this wrapper of the active book's active sheet, so the
        ' active MDI child is expected to be a frmBook.
        Dim f_Sheet As New Sheet(CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, CType(VST.fMainForm.ActiveMdiChild, frmBook))
        Try
            'Output  
            If Not STAT.DigitsAfterDecimalActivated Then STAT.InitializeDigitsAfterDecimal()

            Dim DigitsAfterDecimal As String
            For Each DigitsAfterDecimal In STAT.DigitsAfterDecimals
                cboDigitsAfterDecimal.Items.Add(DigitsAfterDecimal)
            Next DigitsAfterDecimal
            If cboDigitsAfterDecimal.Items.Count > 0 Then cboDigitsAfterDecimal.SelectedIndex = 0

            ' Setting DisplayMember to "Text" makes each combo and list show the Text property of
            ' its items rather than their type name.
            cboLeadingDigit.DisplayMember = "Text"
            cboGroupDigits.DisplayMember = "Text"
            cboWindow.DisplayMember = "Text"
            cboNegativeNumbers.DisplayMember = "Text"

            With cboLeadingDigit
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                ' Index 2 is the third item added, UseDefault, which is the starting choice in
                ' each of the three format combos.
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

            Dim objVariable As Variable
            'Available list
            lstVariable.DisplayMember = "Text"

            lstRowCategoryList.DisplayMember = "Text"
            lstColumnCategoryList.DisplayMember = "Text"

            With CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
                Dim spColumn As FarPoint.Win.Spread.Column
                For Each spColumn In .Columns
                    ' Only columns before NonEmptyColumnCount are listed; with 5 non-empty
                    ' columns, indices 0 to 4 are added and the loop stops at 5.
                    If spColumn.Index >= .NonEmptyColumnCount Then Exit For
                    objVariable = New Variable(spColumn, f_Sheet)
                    lstVariable.Items.Add(objVariable)
                Next
            End With

            '03/09/00
            txtTitle.Text = Me.Text & " - " _
                & VST.fMainForm.ActiveMdiChild.Text.Replace("*", "")
            '02/28/201
            'Selects the first value of the available variable. 

            With lstVariable
                ' Selecting the first variable lets the insert buttons act at once without a click
                ' in the list.
                If .Items.Count > 0 Then .SetSelected(0, True)
            End With

            ' Val parses "0.05" with a period in every culture, and ToString then formats the
            ' number with the current culture's separator, for example "0,05".
            txtLevel.Text = Val("0.05").ToString
            STAT.GetListReport(cboWindow)

            ' Both insert buttons start out moving items from the variable list into the
            ' categories, which matches the state lstVariable_Enter sets.
            m_bInsertRowCategory = True
            m_bInsertColumnCategory = True

            ' Default tab stops are loaded only when the option is set; otherwise the combo starts
            ' empty.
            If VST.optSetDefaultTabStop Then
                cboTabStop.Items.AddRange(STAT.TabStopChi2)
            End If
        Catch ex As System.Exception
            ' Any failure during setup is reported through SetMessage, and the form still opens
            ' with whatever was filled so far.
            VST.SetMessage(ex)
        End Try
    End Sub

    Private Sub cmdTabClear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdTabClear.Click
        With cboTabStop
            ' With nothing selected there is nothing to remove.
            If .SelectedIndex = -1 Then Exit Sub

            .Items.Remove(.SelectedItem)
            .Text = ""
            .Focus()
        End With

        cmdTabSet.Enabled = False
        ' The handler is called directly so that the Clear button is disabled now that the
        ' selection has gone.
        cboTabStop_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboTabStop.TextChanged
        ' Set is enabled only while the combo holds text.
        cmdTabSet.Enabled = Not (cboTabStop.Text = "")
    End Sub

    Private Sub cmdTabSet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdTabSet.Click
        ' The Clear button state is refreshed only when SetTabStop reports success.
        If STAT.SetTabStop(cboTabStop) Then
            cboTabStop_SelectedIndexChanged(Nothing, Nothing)
        End If
    End Sub

    Private Sub cboTabStop_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cboTabStop.KeyUp
        ' Pressing Enter in the combo acts as a click on Set.
        If (eventArgs.KeyCode = System.Windows.Forms.Keys.Enter) Then cmdTabSet_Click(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboTabStop.SelectedIndexChanged
        cmdTabClear.Enabled = Not (cboTabStop.SelectedIndex = -1)
    End Sub

    'Used to make sure the number entered is an actual decimal and not a ^ (for alt key usage)
    Private Sub txtLevel_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtLevel.KeyDown
        ' KeyDown records whether the keypad decimal key was pressed, and the KeyPress of the same
        ' keystroke reads this flag.
        m_CancelDecimalKey = (eventArgs.KeyCode = System.Windows.Forms.Keys.Decimal)
    End Sub

    Private Sub txtLevel_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles txtLevel.KeyPress
        eventArgs.Handled = m_CancelDecimalKey
        ' The typed character is swallowed and replaced with the culture's separator, so the
        ' keypad key inserts "," where the comma is the decimal separator.
        If eventArgs.Handled Then CType(eventSender, TextBox).SelectedText = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
    End Sub

    Private Sub cmdInsertRowCategory_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdInsertRowCategory.Click
        ' The direction comes from the flag set when a list last gained focus: True adds to the
        ' categories, False returns items to the variable list.
        If m_bInsertRowCategory Then
            STAT.ColumnMove(lstVariable, lstRowCategoryList, STAT.ColumnType.All, "", False)
        Else
            STAT.ColumnMove(lstRowCategoryList, lstVariable, STAT.ColumnType.All, "", False)
        End If
        ' Clearing m_Source prevents a later drop from reusing a list left over from an earlier
        ' drag.
        m_Source = Nothing
    End Sub

    Private Sub cmdInsertColumnCategory_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdInsertColumnCategory.Click
        If m_bInsertColumnCategory Then
            STAT.ColumnMove(lstVariable, lstColumnCategoryList, STAT.ColumnType.All, "", False)
        Else
            STAT.ColumnMove(lstColumnCategoryList, lstVariable, STAT.ColumnType.All, "", False)
        End If
        m_Source = Nothing
    End Sub

    Private Sub lstVariable_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstVariable.Enter
        ' Entering the variable list points both buttons toward the categories, using the same
        ' glyph on each.
        cmdInsertRowCategory.Text = ChrW(91)
        cmdInsertColumnCategory.Text = ChrW(91)

        m_bInsertRowCategory = True
        m_bInsertColumnCategory = True
    End Sub

    Private Sub lstColumnCategoryList_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstColumnCategoryList.Enter
        ' Entering this category list flips only its own button to move items back to the variable
        ' list.
        cmdInsertColumnCategory.Text = ChrW(92)
        m_bInsertColumnCategory = False
    End Sub

    Private Sub lstRowCategoryList_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstRowCategoryList.Enter
        ' Entering this category list flips only its own button to move items back to the variable
        ' list.
        cmdInsertRowCategory.Text = ChrW(92)
        m_bInsertRowCategory = False
    End Sub

    'Added 081103
    Private Sub lstRowCategoryList_DragEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles lstColumnCategoryList.DragEnter, lstRowCategoryList.DragEnter, lstVariable.DragEnter
        ' Only Variable payloads are accepted, which matches what MouseMove passes to DoDragDrop.
        If eventArgs.Data.GetDataPresent(GetType(Variable)) Then
            eventArgs.Effect = System.Windows.Forms.DragDropEffects.Move
        Else
            eventArgs.Effect = System.Windows.Forms.DragDropEffects.None
        End If
    End Sub

    Private Sub lstRowCategoryList_DragDrop(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.DragEventArgs) Handles lstRowCategoryList.DragDrop, lstColumnCategoryList.DragDrop, lstVariable.DragDrop
        ' A drop onto the list the drag started from is ignored.
        If eventSender Is m_Source Then Exit Sub
        STAT.ColumnMove(m_Source, CType(eventSender, ListBox), STAT.ColumnType.All, "", False)
        m_Source = Nothing
    End Sub

    Private Sub lstRowCategoryList_MouseMove(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lstRowCategoryList.MouseMove, lstColumnCategoryList.MouseMove, lstVariable.MouseMove
        ' MouseMove fires repeatedly, but a drag starts only while the left button is held and an
        ' item is selected.
        If Not ((eventArgs.Button And System.Windows.Forms.MouseButtons.Left) = System.Windows.Forms.MouseButtons.Left) Then Exit Sub

        With CType(eventSender, ListBox)
            If .SelectedIndex = -1 Then Exit Sub
            m_Source = CType(eventSender, ListBox)
            ' m_Source must be set before DoDragDrop, because that call does not return until the
            ' drop, and the DragDrop handler reads m_Source.
            .DoDragDrop(.SelectedItem, System.Windows.Forms.DragDropEffects.Move)
        End With
    End Sub

    'Double click event to move items between the variable list and the category listboxes
    Private Sub lstColumnCategoryList_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lstColumnCategoryList.MouseDown
        ' By the second click the list has focus, so Enter has already set the flag and the
        ' double-click moves the item back to the variable list.
        If eventArgs.Clicks = 2 Then cmdInsertColumnCategory_Click(Nothing, Nothing)
    End Sub

    Private Sub lstRowCategoryList_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles lstRowCategoryList.MouseDown
        ' By the second click the list has focus, so Enter has already set the flag and the
        ' double-click moves the item back to the variable list.
        If eventArgs.Clicks = 2 Then cmdInsertRowCategory_Click(Nothing, Nothing)
    End Sub

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Marking the event handled keeps it from going further once the form's topic is shown.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub

    Private Sub lstVariable_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles lstVariable.HelpRequested
        ' The variable list shows its own topic, and Handled keeps the form-level handler from
        ' replacing it.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopicSelectVariable)
    End Sub

End Class
