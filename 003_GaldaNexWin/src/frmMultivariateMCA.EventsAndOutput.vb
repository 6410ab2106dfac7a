' Event handlers and text or chart output for a multiple correspondence analysis form. The
' handlers cover context help, the biplot axis combo, and moving variables between the source list
' and the main, supplementary and row-type lists by buttons, double-click or drag-and-drop.
' m_Source links a drag's start in MouseMove to the DragDrop handler, and it is cleared after
' every move. PrintValue, PrintVector and PrintFactor build fixed-width tables of eigenvalues,
' eigenvectors and per-point factor statistics, and they append them to a RichTextBox in Courier
' New. ResolveSave and ResolvePlot turn checkbox pairs into the shared m_IPlot and m_JPlot
' selections. AddDisjunctiveData appends 0/1 indicator columns for a variable's levels.
Imports System.io
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win
Imports C1.Win.C1Chart

Partial Public Class frmMultivariateMCA
    Inherits System.Windows.Forms.Form

#Region "Design"

#End Region

    'pour le plot des supplémentaires

#Region "Help"

    ''' <summary>
    ''' F1 on the form opens the general topic. Marking the event handled stops it from travelling
    ''' further up the control chain.
    ''' </summary>
    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        hlpevent.Handled = True
        ShowHelpTopic(Me, m_HelpTopic)
    End Sub

    ''' <summary>
    ''' Help on the variable list opens its own topic. Setting Handled keeps the form-level handler
    ''' from also opening the general topic.
    ''' </summary>
    Private Sub lstVariable_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles lstVariable.HelpRequested
        hlpevent.Handled = True
        ShowHelpTopic(Me, m_HelpTopicSelectVariable)
    End Sub

#End Region

#Region "Event Sub"

    ''' <summary>
    ''' Does nothing unless an item is selected. After the removal the text is cleared and Set is
    ''' disabled, because the combo no longer holds an entry to apply.
    ''' </summary>
    Private Sub cmdBiplotClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBiplotClear.Click
        With cboBiplot
            If .SelectedIndex = -1 Then Return
            .Items.Remove(.SelectedItem)
            .Text = ""
            .Focus()
        End With
        cmdBiplotSet.Enabled = False
        ' Called directly so that Clear's enabled state follows the selection left after the
        ' removal.
        cboBiplot_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Clear is usable only while an existing item is selected, not while the text is merely typed.
    ''' </summary>
    Private Sub cboBiplot_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBiplot.SelectedIndexChanged
        cmdBiplotClear.Enabled = cboBiplot.SelectedIndex <> -1
    End Sub

    Private Sub cmdBiplotSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBiplotSet.Click
        ' SetBiplotAxis reports whether the combo text was accepted. Only then is the Clear button
        ' state refreshed.
        If SetBiplotAxis(cboBiplot) Then cboBiplot_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cboBiplot_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBiplot.TextChanged
        ' Set is enabled whenever the combo holds any text, whether typed or picked from the list.
        cmdBiplotSet.Enabled = cboBiplot.Text <> ""
    End Sub

    Private Sub cboBiplot_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBiplot.KeyUp
        ' Pressing Enter in the combo does the same as clicking Set.
        If e.KeyCode = Keys.Enter Then cmdBiplotSet_Click(Nothing, Nothing)
    End Sub

    Private Sub ddbPlotAsymColumn_DroppingDown(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ddbPointLabel.DroppingDown
        ' Before the point-label drop-down opens, the popup container is pointed at the checked
        ' list of label choices.
        pccStat.PopupControl = m_ShowLabelCheckedListBox
    End Sub

    ''' <summary>
    ''' Toggles the point-label button between two states. The Static k starts at 1, so the first
    ''' click gives 0, the next 1, and so on. k also serves as the button image index, and Tag holds
    ''' True in state 1.
    ''' </summary>
    Private Sub ddbPointLabel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ddbPointLabel.Click
        Static k As Integer = 1
        k = (k + 1) Mod 2
        ddbPointLabel.Appearance.Image = k
        ddbPointLabel.Tag = (k = 1)
        ' When the labels are switched on with no choice checked, the item at index 1 is checked
        ' so that the on state has a label to show.
        If k = 1 AndAlso m_ShowLabelCheckedListBox.CheckedItems.Count = 0 Then
            m_ShowLabelCheckedListBox.SetItemChecked(1, True)
        End If
    End Sub
#End Region

#Region "drag and drop"

    ''' <summary>
    ''' A double-click on a target list sends its selected item back to lstVariable. m_Source is
    ''' cleared because a press that does not turn into a drag must not leave a stale drag origin.
    ''' </summary>
    Private Sub lstRow_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariableMain.MouseDown, lstVariableSupp.MouseDown, lstRowType.MouseDown
        If e.Clicks = 2 Then ColumnMove(CType(sender, ListBox), lstVariable, ColumnType.All, "", False)
        m_Source = Nothing
    End Sub

    Private Sub cmdRow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdVariableMain.Click, cmdVariableSupp.Click, cmdRowType.Click
        ' The button's Tag holds the ListSelect for its target list. When ImageIndex equals
        ' Offset, the item moves from lstVariable into that list, limited to one item if OneItem
        ' is set. Otherwise the item moves back to lstVariable.
        With CType(CType(sender, Infragistics.Win.Misc.UltraButton).Tag, ListSelect)
            If .ImageIndex = .Offset Then
                ColumnMove(lstVariable, .ListBox, ColumnType.All, "", .OneItem)
            Else
                ColumnMove(.ListBox, lstVariable, ColumnType.All, "")
            End If
        End With
        m_Source = Nothing
    End Sub

    Private Sub lstVariable_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragEnter, lstVariableMain.DragEnter, lstVariableSupp.DragEnter, lstRowType.DragEnter
        ' Only Variable objects are accepted, so the lists refuse drags of anything else with the
        ' no-drop cursor.
        If e.Data.GetDataPresent(GetType(Variable)) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub lstVariable_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragDrop, lstVariableMain.DragDrop, lstVariableSupp.DragDrop, lstRowType.DragDrop
        Try
            ' A drop onto the list the drag started from is ignored.
            If sender Is m_Source Then Return
            ' Drops into lstVariable use ColumnMove's defaults. Drops into a target list pass True
            ' for the last argument only when the target is lstRowType.
            If sender Is lstVariable Then
                ColumnMove(m_Source, CType(sender, ListBox))
            Else
                ColumnMove(m_Source, CType(sender, ListBox), ColumnType.All, "", sender Is lstRowType)
            End If
        Finally
            ' Cleared in Finally so that an exception in ColumnMove cannot leave the old origin
            ' for the next drag.
            m_Source = Nothing
        End Try
    End Sub

    Private Sub lstVariable_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable.MouseMove, lstVariableMain.MouseMove, lstVariableSupp.MouseMove, lstRowType.MouseMove
        ' A drag starts on any move with the left button held over a list that has a selection.
        ' m_Source records the origin list for lstVariable_DragDrop.
        If (e.Button And MouseButtons.Left) <> MouseButtons.Left Then Return
        With CType(sender, ListBox)
            If .SelectedIndex = -1 Then Return
            m_Source = sender
            .DoDragDrop(.SelectedItem, DragDropEffects.Move)
        End With
    End Sub

    Private Sub lstVariable_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVariable.Enter
        ' Focusing the source list calls Change(True) on every ListSelect stored in its Tag.
        For Each r As ListSelect In CType(lstVariable.Tag, ArrayList)
            r.Change(True)
        Next
    End Sub

    Private Sub lstRow_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVariableMain.Enter, lstVariableSupp.Enter, lstRowType.Enter
        ' Entering a target list calls Change(False) on its own ListSelect only.
        CType(CType(sender, ListBox).Tag, ListSelect).Change(False)
    End Sub

#End Region


    Private Sub cboNumberAxe_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboNumberAxe.Leave
        Dim s As String = cboNumberAxe.Text()
        ' Numeric input is kept with its spaces trimmed. Anything else falls back to Str(3), which
        ' gives " 3" with the leading space Str reserves for the sign.
        If IsNumeric(s) Then
            cboNumberAxe.Text = s.Trim
        Else
            cboNumberAxe.Text = Str(3)
        End If
    End Sub

#Region "Show Values"

    ''' <summary>
    ''' Appends the eigenvalue table. For each of the first nfac values, per = value / Trace is a
    ''' fraction, not a percentage, and per1 is its running sum. A bar of CInt(per * 50) stars
    ''' follows, with a "|" after every tenth star. For example, 0.4 / 2 = 0.2 gives 10 stars and
    ''' then "|". Returns True on success. On an exception it reports through SetMessage and returns
    ''' the default False.
    ''' </summary>
    Private Function PrintValue(ByVal rtf As RichTextBox, ByVal Trace As Double, ByVal Values As Double(), ByVal nfac As Integer, ByVal TValue As Double) As Boolean
        Dim out As String
        Dim per As Double
        ' Nothing assigned to a Double is 0, so the running total starts at zero.
        Dim per1 As Double = Nothing
        Dim I, J As Integer
        Dim num As Integer
        Try
            ' out starts as Nothing, which string concatenation treats as an empty string.
            out += vbCrLf & vbCrLf & vbFormFeed
            out += mainres.GetString("multivariate.out.1") & vbCrLf & vbCrLf
            out += "Val(0) = " & Format(TValue, "0.00000000") & vbCrLf
            out += "------*----------*--------*--------*" & New String("—"c, 4 * 13 + 1) & vbCrLf
            out += mainres.GetString("multivariate.out.110") & vbCrLf
            out += "------*----------*--------*--------*" & New String("—"c, 4 * 13 + 1) & vbCrLf
            For J = 0 To nfac - 1
                per = Values(J) / Trace
                per1 += per
                ' CInt rounds halves to even. For example, per = 0.25 gives 12.5, which becomes 12
                ' stars.
                num = CInt(per * 50)
                out += (J + 1).ToString.PadLeft(5) & " | " & Format(Values(J), "0.000000 ") _
                & "| " & Format(per, "##0.0000").PadLeft(6) & " | " & Format(per1, "##0.0000").PadLeft(6) _
                & " |"

                I = 0
                For Z As Integer = 1 To num
                    out += "*"
                    I += 1
                    If I = 10 Then
                        out += "|"
                        I = 0
                    End If
                Next Z
                out += vbCrLf
            Next J

            With rtf
                ' A space is appended and then selected together with its predecessor, with the
                ' length clamped at the end of the text. The font is set on that selection and
                ' then the selection is replaced, so only the new block is in the fixed-width font
                ' that keeps the columns aligned.
                .SelectionStart = .TextLength
                .SelectedText = " "
                .SelectionStart = .TextLength - 1
                .SelectionLength = 2
                .SelectionFont = New Font("Courier New", 9)
                .SelectedText = out
            End With

            Return True
        Catch ex As Exception

            SetMessage(ex)
        End Try
    End Function

    ''' <summary>
    ''' Writes the eigenvector table, with one row per main variable (Param.njp rows) and one column
    ''' per factor (Param.nf). After every 50 rows a form feed and a repeated header are added, and
    ''' the accumulated text is flushed to a temporary file. The file is then read back into rtf.
    ''' Finally closes both streams and deletes the file whether or not an error occurred. Returns
    ''' False after an exception.
    ''' </summary>
    Private Function PrintVector(ByVal rtf As RichTextBox, ByVal Param As MVAInfo, ByVal eVectors As Double()()) As Boolean
        Dim file As String
        Dim TextReader As StreamReader
        Dim TextWriter As StreamWriter

        Dim I, J, K, type As Integer
        Dim NbLine As Integer
        Dim LineCount As Integer
        Dim per As Double
        Dim per1 As Double
        Dim stype As String
        Dim out As String

        file = Path.GetTempFileName
        Try
            TextWriter = New StreamWriter(file)
            type = Param.nf
            NbLine = Param.njp

            ' hpv sets the width of the name column in every rule and row of the table.
            I = Param.hpv

            K = 50
            For num As Integer = 0 To type - 1
                ' One dash segment per factor, used by every horizontal rule.
                stype += "————————————————*"
            Next num

            out += vbCrLf & vbCrLf & vbFormFeed
            out += mainres.GetString("multivariate.out.108") & vbCrLf & vbCrLf
            out += New String("—"c, I) & "---*" & stype & vbCrLf
            out += "Variable".PadLeft(I) & " |"
            For J = 0 To type - 1
                out += mainres.GetString("multivariate.out.109") & (J + 1).ToString.PadRight(2) & "|"
            Next J
            out += vbCrLf
            out += New String("—"c, I) & "---*" & stype & vbCrLf
            For J = 0 To NbLine - 1
                ' PadLeft and then Substring give exactly I + 2 characters. With I = 6, "Age" is
                ' right-aligned in 8 characters and "LongVariableName" is cut to "LongVari".
                out += Param.cnames(J).Trim.PadLeft(I + 2).Substring(0, I + 2) & " |"
                For S As Integer = 0 To type - 1
                    ' Two format sections, for positive and negative values, each with nine
                    ' decimals and padded to 15 characters so the factor columns line up.
                    out += Format(eVectors(J)(S), "0.000000000;-0.000000000").PadLeft(15) & " |"
                Next S
                out += vbCrLf
                LineCount += 1
                If LineCount = K Then
                    out += vbFormFeed
                    out += "Variable".PadLeft(I) & " |"
                    For S As Integer = 0 To type - 1
                        out += mainres.GetString("multivariate.out.109") & (S + 1).ToString.PadRight(2) & "|"
                    Next S
                    out += vbCrLf
                    out += New String("—"c, I) & "---*" & stype & vbCrLf
                    LineCount = 0
                    TextWriter.WriteLine(out)
                    out = ""
                End If


            Next J
            TextWriter.WriteLine(out)
            out = ""
            ' Closing the writer flushes its buffer before the same file is opened for reading.
            TextWriter.Close()
            TextReader = New StreamReader(file)
            With rtf
                .SelectionStart = .TextLength
                .SelectedText = " "
                .SelectionStart = .TextLength - 1
                .SelectionLength = 2
                .SelectionFont = New Font("Courier New", 9)
                .SelectedText = TextReader.ReadToEnd()
            End With
            TextReader.Close()


            Return True
        Catch ex As Exception
            SetMessage(ex)
        Finally
            If TextWriter IsNot Nothing Then TextWriter.Close()
            If TextReader IsNot Nothing Then TextReader.Close()
            System.IO.File.Delete(file)
        End Try
    End Function

    ''' <summary>
    ''' Prints row then column statistics for the retained factors. Matrix is indexed as
    ''' Matrix(column)(row), with iSum holding the row margins, jSum the column margins and Sum the
    ''' grand total. Main rows are 0 to nip - 1 and supplementary rows follow up to ni. Main columns
    ''' are 0 to njp - 1 and supplementary columns follow up to nj. Each block is printed only when
    ''' its bit is set in iprint or jprint: 1 for main, 2 for supplementary. Output goes through a
    ''' temporary file into rtf, as in PrintVector.
    ''' </summary>
    Private Function PrintFactor(ByVal rtf As RichTextBox, ByVal Param As MVAInfo,
                                ByVal Matrix As Double()(),
                                ByVal eValues As Double(),
                                ByVal iFactors As Double()(),
                                ByVal jFactors As Double()(),
                                ByVal iSum As Double(),
                                ByVal jSum As Double()) As Boolean

        Dim I, J, K As Integer
        Dim H As Double
        Dim ctr, inert, cumInert As Double()
        Dim cos, cos1, ctr1 As Double
        Dim num As Integer
        Dim type, NbL, NbCol, Nis, typep, NbLp, cost As Integer
        Dim Sum As Double

        Dim out As String
        Dim ct As Double
        Dim ProfileCol, eVal, file As String
        Dim TextReader As StreamReader
        Dim TextWriter As StreamWriter
        Dim pos(3) As Integer
        Dim Profile(2) As String
        Dim type1(2) As String
        file = Path.GetTempFileName
        Try
            TextWriter = New StreamWriter(file)
            type = Param.nf
            NbL = Param.ni
            NbCol = Param.nj
            Nis = Param.nis
            cost = Param.njs
            typep = Param.nip
            NbLp = Param.njp
            Sum = Param.sum
            num = Param.hpv


            ' Arrays are sized nf + 1 but only indices 0 to nf - 1 are used. They start at zero,
            ' which cumInert relies on for its first sum.
            ReDim ctr(type)
            ReDim inert(type)
            ReDim cumInert(type)
            eVal = "—————*————————*—————————————*"
            ProfileCol = mainres.GetString("multivariate.out.106")
            For J = 1 To type
                eVal += "—————-—————————*"
                ProfileCol += J.ToString.PadLeft(5) & "#F COR CTR|"
            Next J
            eVal += vbCrLf
            ProfileCol += vbCrLf
            ' cos1 is the total inertia, Σ (M − E)² / (iSum·jSum) with E = iSum·jSum / Sum, taken
            ' over main rows and main columns only. It scales every "CTR"-style permille in both
            ' blocks.
            For I = 0 To typep - 1
                For K = 0 To NbLp - 1
                    cos1 += 1 / jSum(K) / iSum(I) * (Matrix(K)(I) - jSum(K) * iSum(I) / Sum) ^ 2
                Next K
            Next I
            ' pos(J) and pos(J + 1) bound block J, with J = 1 for main rows and J = 2 for
            ' supplementary rows. A block whose bounds are equal is empty and is skipped.
            pos(1) = 0
            pos(2) = typep
            pos(3) = NbL
            Profile(1) = mainres.GetString("multivariate.out.112") & ProfileCol
            Profile(2) = mainres.GetString("multivariate.out.113") & ProfileCol
            type1(1) = mainres.GetString("multivariate.out.31")
            type1(2) = mainres.GetString("multivariate.out.32")

            For J = 1 To 2

                ' J is tested as a bit mask, so an iprint of 3 prints both blocks and an iprint of
                ' 2 prints only the supplementary rows.
                If (J And Param.iprint) <> 0 Then
                    I = 0
                    If pos(J) <> pos(J + 1) Then
                        out += vbCrLf & vbFormFeed
                        out += type1(J)
                        out += vbCrLf & vbCrLf & eVal & Profile(J) & eVal
                        For K = pos(J) To pos(J + 1) - 1
                            H = 0
                            I += 1
                            ' H is the squared chi-square distance of row K's profile from the
                            ' mean column profile, taken over main columns. ctr1 = mass × H is the
                            ' row's own inertia.
                            For Z As Integer = 0 To NbLp - 1
                                H += (Matrix(Z)(K) / iSum(K) - jSum(Z) / Sum) _
                                 ^ 2 * Sum / jSum(Z)
                            Next Z
                            ctr1 = H * iSum(K) / Sum
                            cos = 0
                            ' cos sums factor² / H over the retained factors, giving the share of
                            ' the row's distance that those axes capture. It is printed per mille
                            ' as the row's quality.
                            For Z As Integer = 0 To type - 1
                                cos += iFactors(Z)(K) * iFactors(Z)(K) / H
                            Next Z
                            ' ctr(Z) holds the squared cosine, printed under COR, and inert(Z)
                            ' holds mass × factor² / eigenvalue, printed under CTR. For example, a
                            ' factor of 0.5 with H = 1 gives a COR of 250.
                            For Z As Integer = 0 To type - 1
                                ctr(Z) = iFactors(Z)(K) * iFactors(Z)(K) / H
                                inert(Z) = iSum(K) / Sum _
                                   * iFactors(Z)(K) * iFactors(Z)(K) / eValues(Z)
                                cumInert(Z) += inert(Z)
                            Next Z
                            ' Names are padded and then cut to exactly 8 characters to fit the
                            ' fixed column.
                            out += (K + 1).ToString.PadLeft(5) & "|" _
                               & Param.rnames(K).PadRight(8).Substring(0, 8) & "|"
                            out += CInt(1000 * cos).ToString.PadLeft(4)
                            out += CInt(1000 * iSum(K) / Sum).ToString.PadLeft(5)
                            ' A zero margin or cos1 makes these values non-finite. CInt then
                            ' throws, and the catch reports the error and returns False.
                            out += CInt(1000 * ctr1 / cos1).ToString.PadLeft(4) & "|"
                            For Z As Integer = 0 To type - 1
                                out += CInt(1000 * iFactors(Z)(K)).ToString.PadLeft(7)
                                out += CInt(1000 * ctr(Z)).ToString.PadLeft(4)
                                out += CInt(1000 * inert(Z)).ToString.PadLeft(4) & "|"
                            Next Z
                            out += vbCrLf
                            ct += ctr1
                            If I = 50 And K <> pos(J + 1) - 1 Then
                                out += vbFormFeed & vbCrLf
                                out += eVal & Profile(J) & eVal
                                I = 0
                                TextWriter.WriteLine(out)
                                out = ""
                            End If
                        Next K
                        ' The footer shows Sum, the block's total inertia per mille of cos1, and
                        ' the cumulative contribution per factor. For the main rows the total
                        ' comes to about 1000, since their ctr1 values add up to cos1.
                        out += eVal & "     |        |"
                        out += CInt(Sum).ToString.PadLeft(num)
                        out += CInt(1000 * ct / cos1).ToString.PadLeft(7) & "|"
                        ' ct and cumInert are reset so that the next block starts its totals from
                        ' zero.
                        ct = 0
                        For Z As Integer = 0 To type - 1
                            out += CInt(1000 * cumInert(Z)).ToString.PadLeft(15) & "|"
                            cumInert(Z) = 0
                        Next Z
                        out += vbCrLf & eVal
                        TextWriter.WriteLine(out)
                        out = ""
                    End If
                End If

            Next J

            ' The same layout is repeated for columns, with the roles of rows and columns swapped.
            ' Distances run over main rows, and main and supplementary columns are split at njp.
            pos(1) = 0
            pos(2) = NbLp
            pos(3) = NbCol

            Profile(1) = mainres.GetString("multivariate.out.114") & ProfileCol
            Profile(2) = mainres.GetString("multivariate.out.115") & ProfileCol
            type1(1) = mainres.GetString("multivariate.out.33")
            type1(2) = mainres.GetString("multivariate.out.34")
            For J = 1 To 2
                If (J And Param.jprint) <> 0 Then
                    I = 0
                    If pos(J) <> pos(J + 1) Then
                        out += vbCrLf & vbFormFeed
                        out += type1(J)
                        out += vbCrLf & vbCrLf & eVal & Profile(J) & eVal
                        For K = pos(J) To pos(J + 1) - 1
                            H = 0
                            I += 1
                            For Z As Integer = 0 To typep - 1
                                H += (Matrix(K)(Z) / jSum(K) - iSum(Z) / Sum) ^ 2 * Sum / iSum(Z)
                            Next Z
                            ctr1 = H * jSum(K) / Sum
                            cos = 0
                            For Z As Integer = 0 To type - 1
                                cos += jFactors(Z)(K) * jFactors(Z)(K) / H
                            Next Z
                            For Z As Integer = 0 To type - 1
                                ctr(Z) = jFactors(Z)(K) * jFactors(Z)(K) / H
                                inert(Z) = jSum(K) / Sum _
                                 * jFactors(Z)(K) * jFactors(Z)(K) / eValues(Z)
                                cumInert(Z) += inert(Z)
                            Next Z
                            out += (K + 1).ToString.PadLeft(5) & "|" _
                              & Param.cnames(K).PadRight(8).Substring(0, 8) & "|"
                            out += CInt(1000 * cos).ToString.PadLeft(4)
                            out += CInt(1000 * jSum(K) / Sum).ToString.PadLeft(5)
                            out += CInt(1000 * ctr1 / cos1).ToString.PadLeft(4) & "|"

                            For Z As Integer = 0 To type - 1
                                out += CInt(1000 * jFactors(Z)(K)).ToString.PadLeft(7)
                                out += CInt(1000 * ctr(Z)).ToString.PadLeft(4)
                                out += CInt(1000 * inert(Z)).ToString.PadLeft(4) & "|"
                            Next Z
                            out += vbCrLf
                            ct += ctr1
                            If I = 50 And K <> pos(J + 1) - 1 Then
                                out += vbFormFeed & vbCrLf
                                out += eVal & Profile(J) & eVal
                                I = 0
                                TextWriter.WriteLine(out)
                                out = ""
                            End If
                        Next K
                        out += eVal & "     |        |"
                        out += CInt(Sum).ToString.PadLeft(num)
                        out += CInt(1000 * ct / cos1).ToString.PadLeft(7) & "|"
                        ct = 0
                        For Z As Integer = 0 To type - 1
                            out += CInt(1000 * cumInert(Z)).ToString.PadLeft(15) & "|"
                            cumInert(Z) = 0
                        Next Z
                        out += vbCrLf & eVal
                        TextWriter.WriteLine(out)
                        out = ""
                    End If
                End If
            Next J

            ' Closing the writer flushes its buffer before the file is read back.
            TextWriter.Close()
            TextReader = New StreamReader(file)
            With rtf
                .SelectionStart = .TextLength
                .SelectedText = " "
                .SelectionStart = .TextLength - 1
                .SelectionLength = 2
                .SelectionFont = New Font("Courier New", 9)
                .SelectedText = TextReader.ReadToEnd()

            End With
            TextReader.Close()
            Erase ctr, inert, cumInert

            Return True
        Catch ex As Exception
            SetMessage(ex)
        Finally
            If TextWriter IsNot Nothing Then TextWriter.Close()
            If TextReader IsNot Nothing Then TextReader.Close()
            System.IO.File.Delete(file)
        End Try

    End Function

#End Region

#Region "Show Graphic"
    ''' <summary>
    ''' Applies a fixed style to the chart on fcht: a raised header, a hidden footer, the legend at
    ''' the top and a boxed plot area. On any exception the chart form is disposed and the error
    ''' reported, so callers must not use fcht after a False result.
    ''' </summary>
    Private Function setupChart(ByVal fcht As frmChart) As Boolean
        With fcht.chtChart
            Try
                .Style.BackColor = Color.PaleTurquoise
                .Header.Style.BackColor = Color.Tan
                .Header.Style.Border.BorderStyle = BorderStyleEnum.Raised
                .Header.Style.Border.Thickness = 3
                .Header.Style.Font = New Font("Lucida console", 10, FontStyle.Bold)
                .Header.Style.HorizontalAlignment = AlignHorzEnum.Center
                .Footer.Visible = False
                .Legend.Style.BackColor = Color.PowderBlue
                .Legend.Style.HorizontalAlignment = AlignHorzEnum.Center
                .Legend.Style.Border.BorderStyle = BorderStyleEnum.Inset
                .Legend.Compass = CompassEnum.North

                .Legend.Visible = True
                ' ChartArea :
                .ChartArea.Style.Border.BorderStyle = BorderStyleEnum.Double
                .ChartArea.Style.Border.Thickness = 2
                .ChartArea.Style.BackColor = Color.PowderBlue
                .ChartArea.PlotArea.Boxed = True
                Return True
            Catch ex As Exception
                fcht.Dispose()
                SetMessage(ex)
            End Try
        End With
    End Function
#End Region

#Region "save"

    ''' <summary>
    ''' Each checkbox pair, main and supplementary, maps to a SelectPoint value: both give All, one
    ''' gives Main or Supp, and neither gives None. Rows go into m_IPlot and columns into m_JPlot.
    ''' Returns False only when neither rows nor columns are selected. ResolvePlot writes the same
    ''' fields, so whichever ran last decides their values.
    ''' </summary>
    Private Function ResolveSave() As Boolean
        If chkSaveRow.Checked AndAlso chkSaveRowSupp.Checked Then
            m_IPlot = SelectPoint.All
        ElseIf chkSaveRow.Checked Then
            m_IPlot = SelectPoint.Main
        ElseIf chkSaveRowSupp.Checked Then
            m_IPlot = SelectPoint.Supp
        Else
            m_IPlot = SelectPoint.None
        End If

        If chkSaveColumn.Checked AndAlso chkSaveColumnSupp.Checked Then
            m_JPlot = SelectPoint.All
        ElseIf chkSaveColumn.Checked Then
            m_JPlot = SelectPoint.Main
        ElseIf chkSaveColumnSupp.Checked Then
            m_JPlot = SelectPoint.Supp
        Else
            m_JPlot = SelectPoint.None
        End If

        Return Not (m_IPlot = SelectPoint.None AndAlso m_JPlot = SelectPoint.None)
    End Function

#End Region

#Region "plots"

    ''' <summary>
    ''' Same mapping as ResolveSave, taken from the plot checkboxes instead of the save checkboxes.
    ''' </summary>
    Private Function ResolvePlot() As Boolean

        If chkPlotRow.Checked AndAlso chkPlotRowSupp.Checked Then
            m_IPlot = SelectPoint.All
        ElseIf chkPlotRow.Checked Then
            m_IPlot = SelectPoint.Main
        ElseIf chkPlotRowSupp.Checked Then
            m_IPlot = SelectPoint.Supp
        Else
            m_IPlot = SelectPoint.None
        End If

        If chkPlotColumn.Checked AndAlso chkPlotColumnSupp.Checked Then
            m_JPlot = SelectPoint.All
        ElseIf chkPlotColumn.Checked Then
            m_JPlot = SelectPoint.Main
        ElseIf chkPlotColumnSupp.Checked Then
            m_JPlot = SelectPoint.Supp
        Else
            m_JPlot = SelectPoint.None
        End If

        Return Not (m_IPlot = SelectPoint.None AndAlso m_JPlot = SelectPoint.None)
    End Function

#End Region

    ''' <summary>
    ''' Appends one indicator column per level of Variable to tSheet, starting just after its
    ''' non-empty columns. Each column is labelled with its level and zero-filled over tSheet's
    ''' non-empty rows, and each row then gets a 1 in the column of its level.
    ''' </summary>
    Private Function AddDisjunctiveData(ByVal Variable As Variable, ByVal tSheet As SheetView) As Boolean
        Dim ColRef, numCol As Integer
        Dim I, nR As Integer

        Dim Sheet As SheetView
        Dim nc As Integer
        Dim lev As String()
        Dim newxSpread As SheetView
        Dim newC, begColumn As Integer

        ColRef = Variable.ColumnIndex
        lev = Variable.Levels
        nc = lev.Length
        ' Values are read from the variable's own sheet, while tSheet only receives the new
        ' columns.
        Sheet = Variable.Parent.owner


        With tSheet
            'add column
            If (.ColumnCount < .NonEmptyColumnCount + nc) Then
                newxSpread = tSheet
                newxSpread.ColumnCount += (.NonEmptyColumnCount + nc) - .ColumnCount
            End If
            ' Adding empty columns does not change NonEmptyColumnCount, so the new block starts
            ' right after the existing data.
            begColumn = .NonEmptyColumnCount
            .Cells(0, begColumn, .NonEmptyRowCount - 1, begColumn + nc - 1).Value = 0


            For I = 0 To nc - 1
                .Columns(begColumn + I).Label = lev(I)
            Next I
            For J As Integer = 0 To .NonEmptyRowCount - 1
                ' Rows are matched by index between the variable's sheet and tSheet. For example,
                ' levels {"a","b","c"} with value "b" give 0, 1, 0; a number is looked up by its
                ' text (3 as "3"), as the levels hold it.
                I = Variable.Item(Sheet.GetValue(J, ColRef))
                ' A value that matches no level leaves that row with zeros in every new column.
                If I = -1 Then Continue For
                .SetValue(J, begColumn + I, 1)
            Next J

        End With
    End Function


End Class
