' Event handlers for a multivariate analysis form. They keep the biplot axis combo in sync with
' its Set and Clear buttons, and they toggle option drop-down buttons whose popup checked lists
' hold plot, label and save choices. They also move variables between the main list and role lists
' by double-click, arrow buttons or drag and drop, and they append eigenvalue and eigenvector
' tables to a RichTextBox. m_Source is shared by the drag handlers: MouseMove sets it to the list
' a drag starts from, DragDrop reads it, and the other move paths clear it. The single popup
' pccStat is shared too, so each DroppingDown handler must assign its PopupControl before the
' popup opens.
Imports System.IO
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinToolbars


Partial Public Class frmMultivariateSCA
    Inherits System.Windows.Forms.Form

#Region " Form & Controls "

#End Region

#Region " Variables "

#End Region

#Region " Biplot Context "

    ''' <summary>
    ''' Removes the selected axis entry and clears the typed text. The SelectedIndexChanged handler
    ''' is then called directly so that Clear is disabled once nothing is selected.
    ''' </summary>
    Private Sub cmdBiplotClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBiplotClear.Click

        With cboBiplot
            ' With no selection there is nothing to remove, so Set and Clear are left as they are.
            If .SelectedIndex = -1 Then Exit Sub
            .Items.Remove(.SelectedItem)
            .Text = ""
            .Focus()
        End With

        cmdBiplotSet.Enabled = False
        cboBiplot_SelectedIndexChanged(Nothing, Nothing)

    End Sub

    Private Sub cboBiplot_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBiplot.SelectedIndexChanged
        cmdBiplotClear.Enabled = (cboBiplot.SelectedIndex <> -1)
    End Sub

    ''' <summary>
    ''' The axis text is handed to STAT.SetBiplotAxis, and the Clear button is refreshed only when
    ''' that call reports success.
    ''' </summary>
    Private Sub cmdBiplotSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBiplotSet.Click

        If STAT.SetBiplotAxis(cboBiplot) Then
            cboBiplot_SelectedIndexChanged(Nothing, Nothing)
        End If

    End Sub

    Private Sub cboBiplot_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBiplot.TextChanged
        cmdBiplotSet.Enabled = (cboBiplot.Text <> "")
    End Sub

    ''' <summary>
    ''' Pressing Enter in the combo acts like clicking Set, so Set's rules apply, including the
    ''' refresh that happens only on success.
    ''' </summary>
    Private Sub cboBiplot_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBiplot.KeyUp
        If e.KeyCode = Keys.Enter Then
            cmdBiplotSet_Click(Nothing, Nothing)
        End If
    End Sub

#End Region

#Region " Option Context "

    ''' <summary>
    ''' One handler serves all six option buttons. It points the shared popup at the checked list
    ''' belonging to the sender, so the popup shows the right list.
    ''' </summary>
    Private Sub ddbPlotAsymColumn_DroppingDown(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ddbPlotSym.DroppingDown, ddbPlotAsymRow.DroppingDown, ddbPlotAsymColumn.DroppingDown, ddbPointLabel.DroppingDown, ddbSaveStandardizedCoord.DroppingDown, ddbSavePrincipalCoord.DroppingDown
        If sender Is ddbPlotAsymColumn Then
            pccStat.PopupControl = m_PlotAsymColumnCheckedListBox
        ElseIf sender Is ddbPlotAsymRow Then
            pccStat.PopupControl = m_PlotAsymRowCheckedListBox
        ElseIf sender Is ddbPlotSym Then
            pccStat.PopupControl = m_PlotSymCheckedListBox
        ElseIf sender Is ddbPointLabel Then
            pccStat.PopupControl = m_ShowLabelCheckedListBox
        ElseIf sender Is ddbSaveStandardizedCoord Then
            pccStat.PopupControl = m_SaveStdCheckedListBox
        ElseIf sender Is ddbSavePrincipalCoord Then
            pccStat.PopupControl = m_SavePalCheckedListBox
        End If
    End Sub

    ''' <summary>
    ''' Each click flips a Static counter between 0 and 1. The counter is used as the button's image
    ''' index and is stored in Tag as a Boolean. A Static local in an instance method lives per form
    ''' instance, so the first click gives Value = 1 and Tag = True, and the second gives 0 and
    ''' False.
    ''' </summary>
    Private Sub ddbPlotAsymColumn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddbPlotAsymColumn.Click
        Static Value As Integer = 0

        Value = (Value + 1) Mod 2
        ddbPlotAsymColumn.Appearance.Image = Value
        ddbPlotAsymColumn.Tag = (Value = 1)
        If Value = 1 Then
            ' Turning the option on with fewer than two checked items checks items 0 and 1. Items
            ' that were already checked stay checked, so if only item 2 was checked, three end up
            ' checked. The list needs at least two items.
            If m_PlotAsymColumnCheckedListBox.CheckedItems.Count < 2 Then
                m_PlotAsymColumnCheckedListBox.SetItemChecked(0, True)
                m_PlotAsymColumnCheckedListBox.SetItemChecked(1, True)
            End If

        End If
    End Sub

    Private Sub ddbPlotAsymRow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddbPlotAsymRow.Click
        Static Value As Integer = 0

        Value = (Value + 1) Mod 2
        ddbPlotAsymRow.Appearance.Image = Value
        ddbPlotAsymRow.Tag = (Value = 1)

        ' Same toggle and minimum-two rule as the column option, applied to the row list.
        If Value = 1 Then
            If m_PlotAsymRowCheckedListBox.CheckedItems.Count < 2 Then
                m_PlotAsymRowCheckedListBox.SetItemChecked(0, True)
                m_PlotAsymRowCheckedListBox.SetItemChecked(1, True)
            End If
        End If

    End Sub

    Private Sub ddbPlotSym_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddbPlotSym.Click
        Static Value As Integer = 0

        Value = (Value + 1) Mod 2
        ddbPlotSym.Appearance.Image = Value
        ddbPlotSym.Tag = (Value = 1)
        ' The symmetric option needs only one checked item, so the first item is checked when none
        ' is.
        If Value = 1 Then
            If m_PlotSymCheckedListBox.CheckedItems.Count = 0 Then
                m_PlotSymCheckedListBox.SetItemChecked(0, True)
            End If
        End If
    End Sub

    Private Sub ddbPointLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddbPointLabel.Click
        ' The counter starts at 1, unlike the other toggles. The first click therefore gives 0 and
        ' turns labels off.
        Static Value As Integer = 1

        Value = (Value + 1) Mod 2
        ddbPointLabel.Appearance.Image = Value
        ddbPointLabel.Tag = (Value = 1)
        If Value = 1 Then
            ' When labels are switched on with nothing checked, the item at index 1 is the default
            ' rather than index 0.
            If m_ShowLabelCheckedListBox.CheckedItems.Count = 0 Then
                m_ShowLabelCheckedListBox.SetItemChecked(1, True)
            End If

        End If
    End Sub

    Private Sub ddbSaveStandardizedCoord_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddbSaveStandardizedCoord.Click
        Static Value As Integer = 0

        Value = (Value + 1) Mod 2
        ddbSaveStandardizedCoord.Appearance.Image = Value
        ddbSaveStandardizedCoord.Tag = (Value = 1)
        ' Both save toggles follow the same pattern: if nothing is checked when they are switched
        ' on, the first item is checked.
        If Value = 1 Then
            If m_SaveStdCheckedListBox.CheckedItems.Count = 0 Then
                m_SaveStdCheckedListBox.SetItemChecked(0, True)
            End If

        End If
    End Sub

    Private Sub ddbSavePrincipalCoord_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddbSavePrincipalCoord.Click

        Static Value As Integer = 0

        Value = (Value + 1) Mod 2
        ddbSavePrincipalCoord.Appearance.Image = Value
        ddbSavePrincipalCoord.Tag = (Value = 1)

        If Value = 1 Then
            If m_SavePalCheckedListBox.CheckedItems.Count = 0 Then
                m_SavePalCheckedListBox.SetItemChecked(0, True)
            End If
        End If

    End Sub

#End Region

#Region " Drag & Drop Context "

    ''' <summary>
    ''' A double-click on a role list moves its selection back to lstVariable. lstVariable is not in
    ''' the Handles list, so double-clicking it does nothing. m_Source is cleared so a press that
    ''' never turns into a drag leaves no stale source.
    ''' </summary>
    Private Sub lstRow_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariableSupp.MouseDown, lstVariableMain.MouseDown, lstRowSupp.MouseDown, lstRowType.MouseDown, lstColumn.MouseDown, lstColumnSupp.MouseDown, lstRow.MouseDown
        If e.Clicks = 2 Then
            STAT.ColumnMove(sender, lstVariable, STAT.ColumnType.All, "", False)
        End If
        m_Source = Nothing
    End Sub

    Private Sub cmdRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVariableSupp.Click, cmdVariableMain.Click, cmdRowSupp.Click, cmdRowType.Click, cmdRow.Click, cmdColumnSupp.Click, cmdColumn.Click
        ' Each arrow button's Tag holds the STAT.ListSelect for its role list. When ImageIndex
        ' equals Offset, the move goes from lstVariable into the role list with the descriptor's
        ' OneItem flag; otherwise the move goes back with False.
        Dim sCtl As STAT.ListSelect = CType(CType(sender, Control).Tag, STAT.ListSelect)

        If sCtl.ImageIndex = sCtl.Offset Then
            STAT.ColumnMove(lstVariable, sCtl.ListBox, STAT.ColumnType.All, "", sCtl.OneItem)
        Else
            STAT.ColumnMove(sCtl.ListBox, lstVariable, STAT.ColumnType.All, "", False)
        End If
        m_Source = Nothing

    End Sub

    Private Sub lstVariable_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragEnter, lstVariableSupp.DragEnter, lstVariableMain.DragEnter, lstRowSupp.DragEnter, lstRowType.DragEnter, lstColumnSupp.DragEnter, lstColumn.DragEnter, lstRow.DragEnter
        ' Drops are accepted only when the payload is a Variable. MouseMove drags the list's
        ' SelectedItem, so list items must be Variable objects for any drop to work.
        If e.Data.GetDataPresent(GetType(Variable)) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub lstVariable_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragDrop, lstVariableSupp.DragDrop, lstVariableMain.DragDrop, lstRowSupp.DragDrop, lstRowType.DragDrop, lstColumnSupp.DragDrop, lstColumn.DragDrop, lstRow.DragDrop
        Try
            'Dont' drag from - To -
            If sender Is m_Source Then Return
            If sender Is lstVariable Then
                STAT.ColumnMove(m_Source, sender, STAT.ColumnType.All, "", False)
            Else
                ' lstRow, lstColumn, lstRowSupp, lstColumnSupp and lstRowType get True as the last
                ' argument. lstVariableSupp and lstVariableMain get False, the same as
                ' lstVariable.
                STAT.ColumnMove(m_Source, sender, STAT.ColumnType.All, "", (sender Is lstRow OrElse sender Is lstColumn OrElse sender Is lstRowSupp OrElse sender Is lstColumnSupp OrElse sender Is lstRowType))
            End If
        Finally
            m_Source = Nothing
        End Try
    End Sub

    Private Sub lstVariable_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable.MouseMove, lstVariableSupp.MouseMove, lstVariableMain.MouseMove, lstRowSupp.MouseMove, lstRowType.MouseMove, lstColumnSupp.MouseMove, lstColumn.MouseMove, lstRow.MouseMove

        ' Any move with the left button held and an item selected starts a drag. m_Source is set
        ' before DoDragDrop, because DoDragDrop does not return until the drop ends and DragDrop
        ' reads m_Source meanwhile.
        If (e.Button And Windows.Forms.MouseButtons.Left) = Windows.Forms.MouseButtons.Left Then
            Dim oList As ListBox = sender
            If oList.SelectedIndex = -1 Then Exit Sub
            m_Source = oList
            oList.DoDragDrop(oList.SelectedItem, DragDropEffects.Move)
        End If

    End Sub

    ''' <summary>
    ''' Converts the screen drag position into exbData coordinates by subtracting the form and
    ''' tabOptions locations plus fixed offsets of 8 and 52. The group under the pointer is then
    ''' selected, which lets a dragged item reach a group's list. The popup is closed so it does not
    ''' stay over the bar.
    ''' </summary>
    Private Sub exbData_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles exbData.DragOver

        Dim ptX As Integer = e.X - Me.Location.X
        Dim oDrop As UltraExplorerBarGroup
        Dim iX As Integer = ptX - tabOptions.Location.X - 8
        Dim iY As Integer = e.Y - Me.Location.Y - tabOptions.Location.Y - 52

        oDrop = exbData.GroupFromPoint(iX, iY)
        If Not oDrop Is Nothing AndAlso Not oDrop.Selected Then oDrop.Selected = True
        pccStat.Close()

    End Sub


#End Region

#Region " Suppress Data Context "

    ''' <summary>
    ''' lstVariable's Tag must hold an ArrayList of ListSelect descriptors. Entering the main list
    ''' calls Change(True) on every descriptor.
    ''' </summary>
    Private Sub lstVariable_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVariable.Enter
        For Each oSel As STAT.ListSelect In CType(lstVariable.Tag, ArrayList)
            oSel.Change(True)
        Next
    End Sub

    Private Sub lstRow_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVariableSupp.Enter, lstVariableMain.Enter, lstRowSupp.Enter, lstRowType.Enter, lstColumnSupp.Enter, lstColumn.Enter, lstRow.Enter
        ' Each role list's Tag holds its own ListSelect. Entering a role list calls Change(False)
        ' on that descriptor only.
        DirectCast(CType(sender, ListBox).Tag, STAT.ListSelect).Change(False)
    End Sub

    Private Sub pnlSuppData_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlSuppData.VisibleChanged
        If pnlSuppData.Visible = True Then
            ' Showing the supplementary panel resets every descriptor as if the main list had
            ' focus.
            For Each oSel As STAT.ListSelect In CType(lstVariable.Tag, ArrayList)
                oSel.Change(True)
            Next
        End If
    End Sub

    Private Sub ddbSuppData_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ddbSuppData.DragOver
        If pccStat.IsDisplayed Then Exit Sub

        Dim ctl As Control = sender
        Dim LP As Point
        Dim mySize As Size
        Dim X As Integer

        ' The point (0, Height) in client terms is the button's bottom-left corner, and it becomes
        ' the popup anchor once converted to screen coordinates.
        LP = New Point((ctl.Location.X - ctl.Left), (ctl.Location.Y - ctl.Top + ctl.Height))
        LP = ctl.PointToScreen(LP)
        mySize = ctl.Size
        ' X is the pointer's distance from the button's right edge. For a button at screen x 100
        ' with width 120, a pointer at 210 gives 10 and opens the popup, while a pointer at 200
        ' gives 20 and exits.
        X = LP.X + mySize.Width - e.X

        If X > 15 Then Exit Sub
        pccStat.Show(Me, LP)
    End Sub

    Private Sub ddbSuppData_DroppingDown(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ddbSuppData.DroppingDown
        pccStat.PopupControl = pnlSuppData
    End Sub

    Private Sub cboNumberAxe_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboNumberAxe.Leave
        Dim sVal As String = cboNumberAxe.Text
        ' Numeric text is only trimmed. Anything else becomes Str(3), and Str puts a leading space
        ' before positive numbers, so the result is " 3".
        If IsNumeric(sVal) Then
            cboNumberAxe.Text = sVal.Trim
        Else
            cboNumberAxe.Text = Str(3)
        End If
    End Sub

#End Region

#Region " Output "

    ''' <summary>
    ''' Appends the eigenvalue table. For each factor it prints the rank, the value, ppc = value /
    ''' Trace, the running total, and a bar of CInt(ppc * 50) asterisks with "|" after every ten.
    ''' Errors such as nfac exceeding Values' length are reported through VST.SetMessage and return
    ''' False by default.
    ''' </summary>
    Private Function PrintValue(ByVal rtf As RichTextBox, ByVal Trace As Double,
                                ByVal Values() As Double, ByVal nfac As Integer,
                                ByVal TValue As Double) As Boolean

        Dim Result As String

        Try
            Result = vbNewLine & vbNewLine & ChrW(12)

            'Entete
            Result += VST.mainres.GetString("multivariate.out.1") & vbNewLine & vbNewLine
            Result += "Val(0) = " & Format(TValue, "0.00000000") & vbNewLine
            Result += "------*----------*--------*--------*" & New String("—"c, 53) & vbNewLine
            Result += VST.mainres.GetString("multivariate.out.110") & vbNewLine
            Result += "------*----------*--------*--------*" & New String("—"c, 53) & vbNewLine

            Dim ppc As Double
            Dim cum As Double
            Dim nchr As Integer
            Dim j, k As Integer
            Dim line As Integer

            For j = 0 To nfac - 1
                ' If Trace is zero, ppc becomes infinity or NaN, so CInt below throws and the
                ' Catch block handles it.
                ppc = Values(j) / Trace
                cum = cum + ppc
                ' CInt rounds half to even. With Values(0) = 2.5 and Trace = 10, ppc is 0.25, and
                ' 12.5 rounds to 12, giving "**********|**".
                nchr = CInt(ppc * 50)
                Result = Result & (j + 1).ToString.PadLeft(5) & " | " & Format(Values(j), "0.000000 ") & "| " & Format(ppc, "##0.0000").PadLeft(6) & " | " & Format(cum, "##0.0000").PadLeft(6) & " |"
                line = 0

                For k = 1 To nchr
                    Result = Result & "*"
                    line = line + 1
                    If line = 10 Then
                        Result = Result & "|"
                        line = 0
                    End If
                Next k
                Result = Result & vbNewLine
            Next j

            ' A space is placed at the end and selected together with the end position so the
            ' Courier font can be set. Replacing that selection with Result gives only the
            ' appended text a fixed-width font, which the column alignment needs, and earlier text
            ' keeps its formatting.
            With rtf
                .SelectionStart = .TextLength
                .SelectedText = " "
                .SelectionStart = .TextLength - 1
                .SelectionLength = 2
                .SelectionFont = New Font("Courier New", 9)
                .SelectedText = Result
            End With
            Return True

        Catch ex As Exception
            VST.SetMessage(ex)

        End Try

    End Function

    ''' <summary>
    ''' Appends the eigenvector table with one row per variable (Param.njp), one column per factor
    ''' (Param.nf) and names padded to Param.hpv. eVectors is indexed by variable first, then by
    ''' factor, and cnames needs njp entries. Rows go through a temp file, which is always deleted
    ''' and whose delete errors are ignored.
    ''' </summary>
    Private Function PrintVector(ByVal rtf As RichTextBox, ByVal Param As STAT.MVAInfo, ByVal eVectors()() As Double) As Boolean
        Dim sInter As String
        Dim sEntete As String
        Dim sLigne As String

        sInter = System.IO.Path.GetTempFileName
        Try
            Dim st As StreamWriter = New StreamWriter(sInter)
            Dim nFac As Integer = Param.nf
            Dim nVar As Integer = Param.njp
            Dim TitCol As Integer = Param.hpv

            Dim LineMax As Integer = 50
            Dim i, iline, n As Integer

            ' Each factor adds 16 dashes and "*", which matches a value padded to 15 characters
            ' followed by " |".
            For i = 0 To nFac - 1
                sLigne = sLigne & "————————————————" & "*"
            Next
            sEntete = sEntete & vbNewLine & vbNewLine & ChrW(12)
            sEntete = sEntete & VST.mainres.GetString("multivariate.out.108") & vbNewLine & vbNewLine
            sEntete = sEntete & New String("—"c, TitCol) & "---*" & sLigne & vbNewLine
            sEntete = sEntete & "Variable".PadLeft(TitCol) & " |"
            For i = 0 To nFac - 1
                sEntete = sEntete & VST.mainres.GetString("multivariate.out.109") & (i + 1).ToString.PadRight(2) & "|"
            Next
            sEntete = sEntete & vbNewLine
            sEntete = sEntete & New String("—"c, TitCol) & "---*" & sLigne & vbNewLine

            For i = 0 To nVar - 1
                sEntete = sEntete & Param.cnames(i).Trim.PadLeft(TitCol + 2) & " |"
                For n = 0 To nFac - 1
                    ' The explicit negative section keeps the minus sign in a fixed layout before
                    ' the value is padded to 15 characters.
                    sEntete = sEntete & Format(eVectors(i)(n), "0.000000000;-0.000000000").PadLeft(15) & " |"
                Next
                sEntete = sEntete & vbNewLine
                iline = iline + 1
                'Page de Focus
                If iline = LineMax Then
                    sEntete = sEntete & ChrW(12)
                    sEntete = sEntete & "Variable".PadLeft(TitCol) & " |"
                    For n = 0 To nFac - 1
                        sEntete = sEntete & VST.mainres.GetString("multivariate.out.109") & (n + 1).ToString.PadRight(2) & "|"
                    Next
                    sEntete = sEntete & vbNewLine
                    sEntete = sEntete & New String("—"c, TitCol) & "---*" & sLigne & vbNewLine
                    iline = 0
                    st.WriteLine(sEntete)
                    sEntete = ""
                End If
            Next

            ' Writes the rows left after the last full page, which covers tables shorter than 50
            ' rows.
            st.WriteLine(sEntete)
            sEntete = ""

            ' The writer is closed before the file is reopened for reading, so all of its text is
            ' on disk when ReadToEnd runs.
            st.Close()

            Dim sr As StreamReader = New StreamReader(sInter)

            With rtf
                .SelectionStart = .TextLength
                .SelectedText = " "
                .SelectionStart = .TextLength - 1
                .SelectionLength = 2
                .SelectionFont = New Font("Courier New", 9)
                .SelectedText = sr.ReadToEnd
            End With
            sr.Close()
            Return True

        Catch ex As Exception
            VST.SetMessage(ex)

        Finally
            Try
                File.Delete(sInter)
            Catch
            End Try
        End Try

    End Function

#End Region


End Class
