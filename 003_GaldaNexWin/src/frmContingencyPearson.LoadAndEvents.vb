' Sets up and runs the dialog where the user picks sheets from the open book windows and sets
' options before running the test. Load fills the format, report and tab-stop controls and lists
' every sheet of every open book window, both in lstVariable and in cboSheet. Sheets move between
' lstVariable and lstData by the insert button, a double-click or drag-and-drop. For each sheet in
' lstData the form stores either a random choice or an expected sheet on its XSheet item. The
' handlers share the m_Loading, m_Exit, m_InsertData and m_Source flags, and m_Loading stays set
' until the first Activated event.
Option Strict Off
Option Explicit On 

Imports VB = Microsoft.VisualBasic
Imports System.Globalization
Imports FarPoint.Win.Spread
Imports Microsoft.Win32
Imports  GaldaNex.IO
Imports  GaldaNex.TextFiles

Partial Public Class frmContingencyPearson
    Inherits System.Windows.Forms.Form

    '  =========================================================
    '    Class:
    '      Chi-squared goodness of fit test from
    '      frequency distribution
    '  =========================================================

    '  =========================================================
    '    Form event sub routines
    '  =========================================================
    Private Sub frmContingencyPearson_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        ' Runs after Load, so clearing m_Loading here makes the lstData and radio handlers ignore
        ' events raised while the controls were being filled.
        Windows.Forms.Cursor.Current = Cursors.Default
        m_Loading = False
    End Sub

    Private Sub frmContingencyPearson_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Dim Frm As Form
        Dim FrmName As String

        Dim i As Integer
        Dim Chi As SheetView
        Dim MySpread As FpSpread

        ' lstVariable.Items.Add returns the new index into i, so each XSheet gets the index of the
        ' item added before it, and the first one gets -1.
        i = -1

        'check for expiration
        cmdOK.Enabled = Not VST.CurrentLicense.Expired

        ' The OK button is disabled while the current license is expired.
        Call STAT.Windows9XCheckedListBox(Me)

        Try

            '    Fill digits.after.decimals
            If Not STAT.DigitsAfterDecimalActivated Then STAT.InitializeDigitsAfterDecimal()

            With cboDigitsAfterDecimal.Items
                For Each FrmName In STAT.DigitsAfterDecimals
                    .Add(FrmName)
                Next FrmName
                ' Selects the first entry only when the list is not empty, since setting index 0
                ' on an empty combo would throw.
                If .Count > 0 Then cboDigitsAfterDecimal.SelectedIndex = 0
            End With

            ' Every item in these controls is shown by its Text property rather than by ToString.
            cboLeadingDigit.DisplayMember = "Text"
            cboGroupDigits.DisplayMember = "Text"
            cboNegativeNumbers.DisplayMember = "Text"
            cboWindow.DisplayMember = "Text"
            lstVariable.DisplayMember = "Text"
            lstData.DisplayMember = "Text"
            cboSheet.DisplayMember = "Text"


            With cboLeadingDigit
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                ' Index 2 is the UseDefault entry added just above, so each of the three format
                ' combos starts at the default setting.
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

            '    Fill variables
            For Each Frm In VST.fMainForm.MdiChildren
                If TypeOf Frm Is frmBook Then
                    With DirectCast(Frm, frmBook)

                        MySpread = .vspBook

                        For Each Chi In MySpread.Sheets
                            ' Only sheets of frmBook children are listed. The active sheet of the
                            ' active MDI child becomes the initial selection in lstVariable.
                            i = lstVariable.Items.Add(New XSheet(Frm, Chi, i))
                            If Frm Is VST.fMainForm.ActiveMdiChild Then
                                If Chi Is MySpread.ActiveSheet Then
                                    lstVariable.SelectedIndex = i
                                End If
                            End If
                            cboSheet.Items.Add(New XSheet(Frm, Chi, -1))
                        Next Chi
                    End With

                End If
            Next Frm

            ' Strips every "*" from the active window caption. If no MDI child is active, the
            ' exception goes to the Catch block and the remaining steps are skipped.
            txtTitle.Text = Me.Text & " - " & VST.fMainForm.ActiveMdiChild.Text.Replace("*", "")
            ' Val always parses "." as the decimal point, but ToString uses the current culture,
            ' so a culture with a comma separator shows "0,05".
            txtLevel.Text = Val("0.05").ToString
            '    Get the reports for the Window Combo
            Call STAT.GetListReport(cboWindow)

            cboSheet.DropDownWidth = STAT.GetPreferredDropDownWidth(cboSheet)
            ' The preset chi-squared tab stops are offered only when the default tab stop option
            ' is on.
            If VST.optSetDefaultTabStop Then cboTabStop.Items.AddRange(STAT.TabStopChi2)

        Catch ex As Exception
            Call VST.SetMessage(ex)
        End Try
    End Sub

    '  =========================================================
    '    Sheet checking function routines.
    '  =========================================================
    Private Function RowColumnCountTooSmall(Sheet As SheetView) As Boolean
        With Sheet
            ' True when the sheet has fewer than two columns or fewer than two rows, so a 1 x 5
            ' sheet gives True.
            Return .ColumnCount < 2 Or .RowCount < 2
        End With
    End Function

    ''' <summary>
    ''' Columns are compared first, so at most one message is shown. When both counts match, the
    ''' return value stays at its default of False.
    ''' </summary>
    Private Function InequalRowColumnCount(ActualSheet As SheetView, ExpectedSheet As SheetView) As Boolean
        With ActualSheet
            If .ColumnCount <> ExpectedSheet.ColumnCount Then
                MsgBox(VST.mainres.GetString("dimension.equal.column"), MsgBoxStyle.Information)
                InequalRowColumnCount = True

            ElseIf .RowCount <> ExpectedSheet.RowCount Then
                MsgBox(VST.mainres.GetString("dimension.equal.row"), MsgBoxStyle.Information)
                InequalRowColumnCount = True

            End If
        End With
    End Function

    '  =========================================================
    '   cmdTabClear.Click
    '  =========================================================
    Private Sub cmdTabClear_Click(sender As Object, e As System.EventArgs) Handles cmdTabClear.Click
        With cboTabStop
            ' Nothing is removed unless an item is selected.
            If .SelectedIndex = -1 Then Exit Sub
            .Items.Remove(.SelectedItem)
            .Text = ""
            cboTabStop.Focus()
        End With
        cmdTabSet.Enabled = False
        ' Called directly to refresh the Clear button for the selection left after the removal.
        cboTabStop_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    '  =========================================================
    '    Disables TabSet button if cboTabStop.text is empty.
    '  =========================================================
    Private Sub cboTabStop_TextChanged(sender As Object, e As System.EventArgs) Handles cboTabStop.TextChanged
        ' The Set button is enabled only while the combo has text.
        cmdTabSet.Enabled = Not (cboTabStop.Text = "")
    End Sub

    '  =========================================================
    '    Set tab button [cmdTabSet]
    '  =========================================================
    Private Sub cmdTabSet_Click(sender As Object, e As System.EventArgs) Handles cmdTabSet.Click
        ' The Clear button is refreshed only when STAT.SetTabStop reports success.
        If STAT.SetTabStop(cboTabStop) Then cboTabStop_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cboTabStop.KeyUp
        '    set tab stop when pressing <enter>
        If e.KeyCode = 13 Then cmdTabSet_Click(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboTabStop.SelectedIndexChanged
        cmdTabClear.Enabled = Not (cboTabStop.SelectedIndex = -1)
    End Sub

    '  =========================================================
    '    lstData Click event routine.
    '  =========================================================
    Private Sub lstData_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles lstData.SelectedIndexChanged
        Dim Item As XSheet

        ' During loading, selection changes are not copied into the radios or cboSheet.
        If m_Loading Then Exit Sub

        With lstData
            '  --------------------------------------------------
            '    No selected item.
            '  --------------------------------------------------
            If .SelectedIndex = -1 Then Exit Sub
            ' m_Exit stays set while this item's stored choice is copied into the controls. That
            ' way the CheckedChanged and cboSheet handlers raised by these assignments don't write
            ' back into the item.
            m_Exit = True

            Item = .SelectedItem
            rdbRandom.Checked = Item.RandomChoice
            rdbSheet.Checked = Not Item.RandomChoice
            cboSheet.SelectedItem = Item.ExpectedSheet
            Item = Nothing
            m_Exit = False
        End With
    End Sub


    '  =========================================================
    '    Model type Radio_CheckChanged event routine.
    '  =========================================================
    Private Sub rdbRandom_CheckedChanged(sender As Object, e As System.EventArgs) Handles _
            rdbRandom.CheckedChanged, rdbSheet.CheckedChanged
        Dim Item As XSheet

        If m_Loading Then Exit Sub

        ' Nothing is stored while m_Exit is set or no data sheet is selected. An event from the
        ' radio that is turning off is also ignored, because each toggle raises CheckedChanged on
        ' both buttons.
        If m_Exit Then
        ElseIf lstData.SelectedIndex = -1 Then
        ElseIf Not DirectCast(sender, RadioButton).Checked Then
        Else
            m_Exit = True

            Item = lstData.SelectedItem
            If sender Is rdbRandom Then
                ' m_Exit is set, so clearing cboSheet here does not reach
                ' cboSheet_SelectedIndexChanged. The random choice therefore drops any expected
                ' sheet.
                cboSheet.SelectedItem = Nothing
                Item.RandomChoice = True
                Item.ExpectedSheet = Nothing
            Else
                ' Choosing the sheet option keeps the item's earlier ExpectedSheet until a sheet
                ' is picked in cboSheet.
                Item.RandomChoice = False
            End If

            Item = Nothing
            m_Exit = False
        End If

    End Sub

    Private Sub cboSheet_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboSheet.SelectedIndexChanged
        Dim Item As XSheet

        ' This handler checks m_Exit but not m_Loading.
        If m_Exit Then
        ElseIf lstData.SelectedIndex = -1 Then
        Else
            Item = DirectCast(lstData.SelectedItem, XSheet)
            ' Picking a sheet implies the sheet option. Checking rdbSheet can raise rdbSheet's
            ' CheckedChanged, which also clears RandomChoice, before the expected sheet is stored
            ' below.
            rdbSheet.Checked = True
            Item.RandomChoice = False

            If cboSheet.SelectedItem Is Nothing Then
                Item.ExpectedSheet = Nothing
            Else
                Item.ExpectedSheet = cboSheet.SelectedItem
            End If
            Item = Nothing
        End If

    End Sub

    '  =========================================================
    '    Support sub routine to allow decimal for txtLevel.Text
    '  =========================================================
    Private Sub txtLevel_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtLevel.KeyDown
        ' KeyCode 110 is the numeric keypad decimal key. The flag tells the following KeyPress
        ' event to replace that key's character.
        m_CancelDecimalKey = (e.KeyCode = 110)
    End Sub
    Private Sub txtLevel_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtLevel.KeyPress
        ' Suppresses the keypad character and inserts the current culture's decimal separator at
        ' the selection, so the keypad key types "," where that is the separator.
        e.Handled = m_CancelDecimalKey
        If e.Handled Then DirectCast(sender, TextBox).SelectedText = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
    End Sub

    '  =========================================================
    '    lstVariable Enter event sub routine.
    '  =========================================================
    Private Sub lstVariable_Enter(sender As Object, e As System.EventArgs) Handles lstVariable.Enter
        cmdInsertData.Text = "["
        ' When lstVariable gets focus, the insert button caption changes and m_InsertData is set,
        ' so the button moves sheets from lstVariable into lstData.
        m_InsertData = True
    End Sub
    Private Sub lstVariable_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lstVariable.MouseDown, lstData.MouseDown
        ' A double-click in either list runs the insert button, whose direction was set by the
        ' Enter event of the list that has focus.
        If e.Clicks = 2 Then cmdInsertData_Click(Nothing, Nothing)
    End Sub

    '  =========================================================
    '    lstData Enter event sub routine.
    '  =========================================================
    Private Sub lstData_Enter(sender As Object, e As System.EventArgs) Handles lstData.Enter
        cmdInsertData.Text = "\"
        m_InsertData = False
    End Sub

    '  =========================================================
    '    Insert data into list box routine.
    '  =========================================================
    Private Sub cmdInsertData_Click(sender As Object, e As System.EventArgs) Handles cmdInsertData.Click
        If m_InsertData Then
            ' Moves the selection to the other list according to the direction set by the Enter
            ' handlers.
            STAT.SheetMove(lstVariable, lstData, False)
        Else
            STAT.SheetMove(lstData, lstVariable, False)
        End If

        m_Source = Nothing
    End Sub
    Private Sub lstVariable_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragEnter, lstData.DragEnter
        ' Only XSheet items can be dropped, so drags carrying other data show no drop effect.
        If e.Data.GetDataPresent(GetType(XSheet)) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub
    Private Sub lstVariable_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragDrop, lstData.DragDrop
        ' A sheet moves only when it is dropped on the list it did not come from. Dropping it on
        ' its own list does nothing.
        If m_Source Is lstData Then
            If sender Is lstVariable Then
                STAT.SheetMove(lstData, lstVariable, False)
            End If
        ElseIf m_Source Is lstVariable Then
            If sender Is lstData Then
                STAT.SheetMove(lstVariable, lstData, False)
            End If
        End If

        ' Clears the drag source after every drop, so a later drop cannot reuse a stale source.
        m_Source = Nothing
    End Sub

    Private Sub lstVariable_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lstVariable.MouseMove, lstData.MouseMove
        Dim LB As ListBox

        '  -----------------------------------------
        '    Starts the drag-and-drop.
        '  -----------------------------------------
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            LB = CType(sender, ListBox)
            If LB.SelectedIndex = -1 Then Exit Sub
            m_Source = sender
            ' DoDragDrop does not return until the drag ends, so the DragDrop handler has already
            ' run when the next line executes.
            LB.DoDragDrop(LB.SelectedItem, DragDropEffects.Move)
            LB = Nothing
        End If
    End Sub

    '  =========================================================
    '    Help request routine.
    '  =========================================================
    Private Sub frm_HelpRequested(sender As Object, hlpevent As HelpEventArgs) Handles Me.HelpRequested
        ' Marks the request handled before showing the form's general help topic.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub

    Private Sub lstVariable_HelpRequested(sender As Object, hlpevent As System.Windows.Forms.HelpEventArgs) Handles lstVariable.HelpRequested
        ' Handling it here stops the request from bubbling up to the form's handler, so the
        ' variable list shows its own topic instead of the general one.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopicSelectVariable)
    End Sub
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Closes the form without running the test.
        Me.Close()
    End Sub
End Class
