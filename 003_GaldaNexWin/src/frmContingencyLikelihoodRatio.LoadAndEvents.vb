' Sets up and handles the events of a likelihood-ratio contingency dialog. On load it fills the
' number-format combos, lists every sheet of every open book window in lstVariable and cboSheet,
' and sets default title, level and tab stops. Sheets move between lstVariable and lstData by
' button, double-click or drag, with m_Source recording where a drag began. Each XSheet in lstData
' stores whether rdbRandom or a chosen expected sheet applies to it. m_Exit and m_Loading stop the
' radio-button and combo handlers from writing back into that item while the controls are being
' synchronized from it.
Option Strict Off
Option Explicit On

Imports GaldaNex.Win.STAT
Imports GaldaNex.Win.VST
Imports FarPoint.Win.Spread

Partial Public Class frmContingencyLikelihoodRatio
    Inherits System.Windows.Forms.Form


#Region " Form Methods "

    Private Sub frmContingencyLikelihoodRatio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' An expired license leaves the dialog usable but blocks running it through OK.
        cmdOK.Enabled = Not VST.CurrentLicense.Expired
        STAT.Windows9XCheckedListBox(Me)

        Dim Form As Form
        Dim DigitsAfterDecimals As String
        Dim I As Integer = -1
        Dim Sheet As SheetView

        Try

            ' The shared digits list is built only while DigitsAfterDecimalActivated is False, so
            ' repeated loads reuse it.
            If DigitsAfterDecimalActivated = False Then
                InitializeDigitsAfterDecimal()
            End If

            With cboDigitsAfterDecimal.Items

                For Each DigitsAfterDecimals In STAT.DigitsAfterDecimals
                    .Add(DigitsAfterDecimals)
                Next

                ' Setting SelectedIndex to 0 on an empty list would throw, so the default is
                ' applied only when entries exist.
                If .Count > 0 Then
                    cboDigitsAfterDecimal.SelectedIndex = 0
                End If

            End With

            cboLeadingDigit.DisplayMember = "Text"
            cboGroupDigits.DisplayMember = "Text"
            cboNegativeNumbers.DisplayMember = "Text"
            cboWindow.DisplayMember = "Text"
            lstVariable.DisplayMember = "Text"
            lstData.DisplayMember = "Text"
            cboSheet.DisplayMember = "Text"

            With cboLeadingDigit
                .Items.Add(New FormatSetting(mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                ' Index 2 is the third item added, UseDefault, so all three format combos start on
                ' the default setting.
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

            ' Only frmBook children contribute entries; other MDI windows are skipped.
            For Each Form In VST.fMainForm.MdiChildren
                If TypeOf Form Is frmBook Then
                    With CType(Form, frmBook).vspBook
                        For Each Sheet In .Sheets
                            ' Each XSheet receives the index of the previously added item (-1 for
                            ' the first), and Add returns the new index. For example, three sheets
                            ' give items 0, 1 and 2, built with -1, 0 and 1. The returned index
                            ' selects the active sheet of the active window.
                            I = lstVariable.Items.Add(New XSheet(Form, Sheet, I))
                            If Form Is VST.fMainForm.ActiveMdiChild AndAlso Sheet Is .ActiveSheet Then
                                lstVariable.SelectedIndex = I
                            End If
                            ' cboSheet gets its own XSheet instances, so its items are never the
                            ' same objects as those in lstVariable.
                            cboSheet.Items.Add(New XSheet(Form, Sheet, -1))
                        Next
                    End With
                End If
            Next Form

            ' Every asterisk is stripped from the active window caption. With no active MDI child
            ' this line throws, and the Catch below reports it.
            txtTitle.Text = Me.Text & " - " & VST.fMainForm.ActiveMdiChild.Text.Replace("*", "")
            ' Val always parses with a period, and ToString renders in the current culture, so the
            ' level shows as 0,05 where a comma is the decimal separator.
            txtLevel.Text = Val("0.05").ToString
            STAT.GetListReport(cboWindow)
            If VST.optSetDefaultTabStop Then cboTabStop.Items.AddRange(STAT.TabStopChi2)

        Catch ex As Exception
            ' A failure anywhere in loading is reported through SetMessage, and controls filled
            ' before it keep their entries.
            VST.SetMessage(ex)
        End Try

    End Sub

    Private Sub cmdTabClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabClear.Click

        With cboTabStop

            ' With nothing selected there is nothing to remove, and the buttons stay as they are.
            If .SelectedIndex = -1 Then Exit Sub
            .Items.Remove(.SelectedItem)
            .Text = ""
            .Focus()

        End With

        cmdTabSet.Enabled = False

        ' The removal leaves no selected item, so calling the handler directly disables Clear.
        cboTabStop_SelectedIndexChanged(Nothing, Nothing)

    End Sub

    Private Sub cboTabStop_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTabStop.TextChanged
        cmdTabSet.Enabled = (cboTabStop.Text <> "")
    End Sub

    Private Sub cmdTabSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabSet.Click
        ' The Clear button is refreshed only when SetTabStop returns True.
        If STAT.SetTabStop(cboTabStop) Then cboTabStop_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTabStop.KeyUp
        If e.KeyCode = Keys.Enter Then cmdTabSet_Click(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTabStop.SelectedIndexChanged
        cmdTabClear.Enabled = (cboTabStop.SelectedIndex <> -1)
    End Sub

    Private Sub lstData_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstData.SelectedIndexChanged

        ' During loading, or when the selection is cleared, there is no item whose state should be
        ' shown.
        If m_Loading Then Exit Sub
        If lstData.SelectedIndex = -1 Then Exit Sub

        ' While the item's state is copied into the radio buttons and combo, m_Exit makes their
        ' handlers return early, so they cannot write back into the item.
        m_Exit = True

        With CType(lstData.SelectedItem, XSheet)
            rdbRandom.Checked = .RandomChoice
            rdbSheet.Checked = Not .RandomChoice
            cboSheet.SelectedItem = .ExpectedSheet
        End With

        m_Exit = False

    End Sub

    Private Sub cboSheet_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSheet.SelectedIndexChanged

        If m_Exit Then Exit Sub
        If lstData.SelectedIndex = -1 Then Exit Sub

        With CType(lstData.SelectedItem, XSheet)
            ' Picking an expected sheet implies sheet mode. Checking rdbSheet also raises
            ' rdbRandom_CheckedChanged, which passes its guards and sets RandomChoice False as
            ' well.
            rdbSheet.Checked = True
            .RandomChoice = False
            If cboSheet.SelectedItem Is Nothing Then
                .ExpectedSheet = Nothing
            Else
                .ExpectedSheet = CType(cboSheet.SelectedItem, XSheet)
            End If
        End With

    End Sub

    Private Sub rdbRandom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbRandom.CheckedChanged, rdbSheet.CheckedChanged

        If m_Loading Then Exit Sub
        If m_Exit Then Exit Sub
        If lstData.SelectedIndex = -1 Then Exit Sub
        ' Both radio buttons share this handler, and unchecking one also raises it, so only the
        ' newly checked button acts.
        If CType(sender, RadioButton).Checked = False Then Exit Sub

        m_Exit = True

        With CType(lstData.SelectedItem, XSheet)
            If sender Is rdbRandom Then
                ' The combo is cleared under m_Exit, so cboSheet_SelectedIndexChanged does not
                ' switch the item back to sheet mode.
                cboSheet.SelectedItem = Nothing
                .RandomChoice = True
                .ExpectedSheet = Nothing
            Else
                .RandomChoice = False
            End If
        End With

        m_Exit = False

    End Sub

    Private Function RowColumnCountTooSmall(ByVal Sheet As SheetView) As Boolean
        With Sheet
            ' Or evaluates both counts and is True if either is below 2; a 1-by-5 sheet returns
            ' True.
            Return .ColumnCount < 2 Or .RowCount < 2
        End With
    End Function

    ''' <summary>
    ''' Columns are compared first, so only one message is shown. Equal dimensions fall through to
    ''' the function's default return of False.
    ''' </summary>
    Private Function InequalRowColumnCount(ByVal ActualSheet As SheetView, ByVal ExpectedSheet As SheetView) As Boolean
        With ActualSheet
            If .ColumnCount <> ExpectedSheet.ColumnCount Then
                MsgBox(mainres.GetString("dimension.equal.column"), MsgBoxStyle.Information)
                Return True
            ElseIf .RowCount <> ExpectedSheet.RowCount Then
                MsgBox(mainres.GetString("dimension.equal.row"), MsgBoxStyle.Information)
                Return True
            End If
        End With
    End Function

    Private Sub txtLevel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLevel.KeyDown
        ' KeyDown comes before KeyPress and records whether the numeric keypad decimal key was
        ' pressed.
        m_CancelDecimalKey = e.KeyCode = Keys.Decimal
    End Sub

    Private Sub txtLevel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLevel.KeyPress
        ' That keypad character is suppressed and replaced with the current culture's decimal
        ' separator.
        e.Handled = m_CancelDecimalKey
        If e.Handled Then CType(sender, TextBox).SelectedText = _
            System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
    End Sub

    Private Sub lstVariable_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVariable.Enter
        ' Focus sets the insert button's glyph and the direction m_InsertData gives to
        ' cmdInsertData_Click.
        cmdInsertData.Text = "["
        m_InsertData = True
    End Sub

    Private Sub lstVariable_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable.MouseDown, lstData.MouseDown
        ' A double-click in either list moves the selected sheet in the direction set by the last
        ' list that was entered.
        If e.Clicks = 2 Then cmdInsertData_Click(Nothing, Nothing)
    End Sub

    Private Sub lstData_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstData.Enter
        ' Focus in lstData reverses the insert direction, so the button moves sheets back to
        ' lstVariable.
        cmdInsertData.Text = "\"
        m_InsertData = False
    End Sub

    Private Sub cmdInsertData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertData.Click
        If m_InsertData Then
            STAT.SheetMove(lstVariable, lstData, False)
        Else
            STAT.SheetMove(lstData, lstVariable, False)
        End If
        ' m_Source is reset so that a later drop cannot act on a stale drag origin.
        m_Source = Nothing
    End Sub

    Private Sub lstVariable_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragEnter, lstData.DragEnter
        If e.Data.GetDataPresent(GetType(XSheet)) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub lstVariable_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragDrop, lstData.DragDrop

        ' A move happens only when an item is dropped on the other list; dropping on its own list
        ' does nothing.
        If m_Source Is lstData Then
            If sender Is lstVariable Then STAT.SheetMove(lstData, lstVariable, False)
        ElseIf m_Source Is lstVariable Then
            If sender Is lstData Then STAT.SheetMove(lstVariable, lstData, False)
        End If

        m_Source = Nothing

    End Sub

    Private Sub lstVariable_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable.MouseMove, lstData.MouseMove
        ' A left-button move over a list with a selection starts a copy drag, and m_Source records
        ' which list it came from.
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            With CType(sender, ListBox)
                If .SelectedIndex = -1 Then Exit Sub
                m_Source = sender
                .DoDragDrop(.SelectedItem, DragDropEffects.Copy)
            End With
        End If
    End Sub

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' The event is marked handled so the default help handling does not run as well as the
        ' topic.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub

    Private Sub lstVariable_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles lstVariable.HelpRequested
        hlpevent.Handled = True
        ' The variable list shows its own help topic instead of the form's.
        STAT.ShowHelpTopic(Me, m_HelpTopicSelectVariable)
    End Sub

#End Region

End Class
