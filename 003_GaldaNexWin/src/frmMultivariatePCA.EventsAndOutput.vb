' Handles the PCA form's controls and writes its output. Variables move between the pool list
' lstVariable and the main, row-type and supplementary lists by button, double-click or drag and
' drop; m_Source carries the drag origin from MouseMove to DragDrop. The print functions append
' fixed-width text tables to a RichTextBox: the eigenvalue bar chart, the eigenvector table, and
' the row and column factor tables. Long tables are staged in a temporary file and broken into
' pages with form feeds every 50 rows. ResolvePlot sets m_IPlot and m_JPlot, which setupData reads
' to choose the point groups it draws into a chart that setupChart has styled. AddDisjunctiveData
' expands a categorical variable into 0/1 columns.
#Region "Imports"
Imports System.io
Imports System.math
Imports FarPoint.Win.Spread
Imports C1.Win.C1Chart
#End Region

Partial Public Class frmMultivariatePCA
    Inherits System.Windows.Forms.Form
#Region "Biplot"

    ''' <summary>
    ''' Removes the selected biplot entry and does nothing when none is selected. It then resets the
    ''' Set and Clear buttons to match the now empty box.
    ''' </summary>
    Private Sub cmdBiplotClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBiplotClear.Click
        With cboBiplot
            If .SelectedIndex = -1 Then Exit Sub
            .Items.Remove(.SelectedItem)
            ' Clearing the text also raises TextChanged, which keeps Set disabled for the empty
            ' box.
            .Text = ""
            .Focus()
        End With
        Me.cmdBiplotSet.Enabled = False

        ' Removing an item does not always raise SelectedIndexChanged, so the Clear button state
        ' is refreshed by hand here.
        Me.cboBiplot_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cboBiplot_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBiplot.SelectedIndexChanged
        Me.cmdBiplotClear.Enabled = (cboBiplot.SelectedIndex <> -1)
    End Sub

    Private Sub cmdBiplotSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBiplotSet.Click
        ' Refreshes the Clear button only when SetBiplotAxis reports success.
        If SetBiplotAxis(cboBiplot) Then cboBiplot_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cboBiplot_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBiplot.TextChanged
        Me.cmdBiplotSet.Enabled = (cboBiplot.Text <> "")
    End Sub

    Private Sub cboBiplot_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBiplot.KeyUp
        ' Pressing Enter in the combo box acts like clicking Set, whether or not the Set button is
        ' enabled.
        If e.KeyCode = Keys.Enter Then cmdBiplotSet_Click(Nothing, Nothing)
    End Sub

#End Region

#Region "Control event"
    ''' <summary>
    ''' ddbPointLabel and ddbSuppData share the popup pccStat, so each drop-down must install its
    ''' own panel just before opening.
    ''' </summary>
    Private Sub ddbPlotAsymColumn_DroppingDown(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ddbPointLabel.DroppingDown
        pccStat.PopupControl = m_ShowLabelCheckedListBox
    End Sub

    ''' <summary>
    ''' The static index starts at 1, so the first click turns labels off (0) and the next turns
    ''' them back on (1). Tag holds the on/off flag that setupData reads with CBool.
    ''' </summary>
    Private Sub ddbPointLabel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ddbPointLabel.Click
        Static ImageIndex As Integer = 1
        ImageIndex = (ImageIndex + 1) Mod 2
        Me.ddbPointLabel.Appearance.Image = ImageIndex
        Me.ddbPointLabel.Tag = (ImageIndex = 1)
        ' Turning labels on with no group checked checks item 1, which is the main-columns group
        ' in setupData's order of groups 0 to 3, so switching on always labels something.
        If ImageIndex = 1 AndAlso m_ShowLabelCheckedListBox.CheckedItems.Count = 0 Then _
            m_ShowLabelCheckedListBox.SetItemChecked(1, True)
    End Sub

#End Region

#Region "Drag and drop rows"

    ''' <summary>
    ''' A double-click on a target list sends its selected item back to lstVariable. m_Source is
    ''' cleared because the MouseMove before the click may have recorded this list as a drag source.
    ''' </summary>
    Private Sub lstRow_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
                lstVariableMain.MouseDown, lstRowType.MouseDown, lstVariableSupp.MouseDown
        If e.Clicks = 2 Then ColumnMove(CType(sender, ListBox), Me.lstVariable, ColumnType.All, "", False)
        m_Source = Nothing
    End Sub

    Private Sub cmdRow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                cmdVariableMain.Click, cmdRowType.Click, cmdVariableSupp.Click
        ' Each button's Tag holds the ListSelect for its list. When ImageIndex equals Offset the
        ' item moves from lstVariable into that list (honouring OneItem); otherwise it moves back
        ' to lstVariable.
        With CType(CType(sender, Infragistics.Win.Misc.UltraButton).Tag(), ListSelect)
            If .ImageIndex = .Offset Then
                ColumnMove(Me.lstVariable, .ListBox, ColumnType.All, "", .OneItem)
            Else
                ColumnMove(.ListBox, Me.lstVariable, ColumnType.All, "", False)
            End If
        End With
        m_Source = Nothing
    End Sub

    Private Sub lstVariable_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles _
                lstVariable.DragEnter, lstVariableMain.DragEnter, lstRowType.DragEnter, lstVariableSupp.DragEnter
        ' Only Variable objects are accepted, so drags from other sources show the no-drop cursor.
        If e.Data.GetDataPresent(GetType(Variable)) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub lstVariable_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles _
                lstVariable.DragDrop, lstVariableMain.DragDrop, lstRowType.DragDrop, lstVariableSupp.DragDrop
        Try
            ' Dropping back onto the source list is a no-op. The Finally still clears m_Source so
            ' a stale source cannot leak into the next drop.
            If sender Is m_Source Then Exit Sub
            If sender Is Me.lstVariable Then
                ColumnMove(m_Source, CType(sender, ListBox), ColumnType.All, "", False)
            Else
                ' Only lstRowType passes True for the last argument, the same OneItem-style flag
                ' the buttons pass.
                ColumnMove(m_Source, CType(sender, ListBox), ColumnType.All, "", sender Is lstRowType)
            End If
        Finally
            m_Source = Nothing
        End Try
    End Sub

    Private Sub lstVariable_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
                lstVariable.MouseMove, lstVariableMain.MouseMove, lstRowType.MouseMove, lstVariableSupp.MouseMove
        ' A drag starts only with the left button down and an item selected. m_Source is recorded
        ' before DoDragDrop, because DoDragDrop blocks until the drop handlers have run.
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            With CType(sender, ListBox)
                If .SelectedIndex = -1 Then Exit Sub
                m_Source = CType(sender, ListBox)
                .DoDragDrop(.SelectedItem, DragDropEffects.Move)
            End With
        End If
    End Sub

#End Region

#Region "List active change"

    ''' <summary>
    ''' Entering the pool list calls Change(True) on every target list's ListSelect in its Tag
    ''' collection, while entering a target list calls Change(False) on that list's ListSelect
    ''' alone.
    ''' </summary>
    Private Sub lstVariable_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVariable.Enter
        For Each tmp As ListSelect In CType(lstVariable.Tag(), ArrayList)
            tmp.Change(True)
        Next
    End Sub

    Private Sub lstRow_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVariableMain.Enter, _
                lstRowType.Enter, lstVariableSupp.Enter
        CType(CType(sender, ListBox).Tag(), ListSelect).Change(False)
    End Sub

#End Region

    ''' <summary>
    ''' Trims a numeric entry and replaces anything else with 3, so the number of axes is never left
    ''' non-numeric when focus moves away.
    ''' </summary>
    Private Sub cboNumberAxe_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboNumberAxe.Leave
        Dim tValue As String = Me.cboNumberAxe.Text
        If IsNumeric(tValue) Then
            Me.cboNumberAxe.Text = tValue.Trim()
        Else
            Me.cboNumberAxe.Text = Str(3)
        End If
    End Sub

    ''' <summary>
    ''' Opens the popup below the button when a drag comes within 15 pixels of its right edge. For
    ''' example, with the button's screen left at 100 and width 80, the right edge is at 180: a drag
    ''' at x=170 gives tBorder 10 and opens the popup, while x=150 gives 30 and does not.
    ''' </summary>
    Private Sub ddbSuppData_DragOver(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ddbSuppData.DragOver
        If pccStat.IsDisplayed Then Exit Sub
        With CType(sender, System.Windows.Forms.Control)
            ' Location.X and Left are the same value, so the offset is 0 and tPos is the control's
            ' bottom-left corner in screen coordinates, matching the screen coordinates of e.X.
            Dim tOffset As Integer = .Location.X - .Left
            Dim tPos As System.Drawing.Point = .PointToScreen(New System.Drawing.Point(tOffset, .Location.Y - .Top + .Height))
            Dim tBorder As Integer = (tPos.X + .Size.Width) - e.X
            If tBorder > 15 Then Exit Sub
            pccStat.Show(Me, tPos)
        End With
    End Sub

    Private Sub ddbSuppData_DroppingDown(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ddbSuppData.DroppingDown
        pccStat.PopupControl = pnlSuppData
    End Sub

#Region "Print"

    ''' <summary>
    ''' Each factor's row shows its eigenvalue, its share of Trace and the running total. The share
    ''' is drawn as a bar of CInt(share*50) stars with a "|" after every tenth star. For example,
    ''' 2.5 out of a trace of 5 gives 0.5, so 25 stars: "**********|**********|*****". It returns
    ''' True on success; on an exception it reports through SetMessage and returns the default
    ''' False.
    ''' </summary>
    Private Function PrintValue(ByVal rtf As RichTextBox, ByVal Trace As Double, _
                ByVal Values As Double(), ByVal nfac As Integer) As Boolean
        Try
            Dim tResult As String
            ' Chr(12) is a form feed, so each table starts on a new printed page.
            tResult &= vbCrLf & vbCrLf & Chr(12)
            tResult &= localres.GetString("out.scaling") & _
                IIf(Me.rdbModelCorr.Checked, Me.rdbModelCorr.Text, Me.rdbModelCov.Text).ToString & vbCrLf
            tResult &= "------*----------*--------*--------*" & StrDup(53, "—"c) & vbCrLf
            tResult &= mainres.GetString("multivariate.out.110") & vbCrLf
            tResult &= "------*----------*--------*--------*" & StrDup(53, "—"c) & vbCrLf
            Dim i, j, k, n As Integer
            Dim a, s As Double

            For j = 0 To (nfac - 1)
                s = Values(j) / Trace
                a += s
                n = CInt(s * 50)
                tResult &= (j + 1).ToString.PadLeft(5) & " | " & Format(Values(j), "0.000000 ") & _
                "| " & Format(s, "##0.0000").PadLeft(6) & _
                " | " & Format(a, "##0.0000").PadLeft(6) & " |"

                i = 0
                For k = 1 To n
                    tResult &= "*"
                    i += 1
                    If i = 10 Then
                        tResult &= "|"
                        i = 0
                    End If
                Next
                tResult &= vbCrLf
            Next

            With rtf
                ' Appends a space, selects from it to the end, sets Courier New and then replaces
                ' the selection with the text. The inserted table takes the monospaced font, so
                ' its padded columns line up.
                .SelectionStart = .TextLength : .SelectedText = " "
                .SelectionStart = .TextLength - 1 : .SelectionLength = 2
                .SelectionFont = New Font("Courier New", 9)
                .SelectedText = tResult
            End With
            Return True
        Catch e As Exception
            SetMessage(e)
        End Try
    End Function

    ''' <summary>
    ''' Prints one row per variable (njp rows) and one 15-wide column per factor (nf columns). Names
    ''' are padded and cut to hpv+2 characters. After every 50 rows it adds a form feed and a
    ''' repeated header, and flushes the text built so far to a temporary file. The file is read
    ''' back into the RichTextBox in one insert.
    ''' </summary>
    Private Function PrintVector(ByVal rtf As RichTextBox, ByVal Param As MVAInfo, _
        ByVal eVectors As Double()()) As Boolean
        Dim tTempFile As String = Path.GetTempFileName
        Try
            Dim tr As StreamReader
            Dim tw As New StreamWriter(tTempFile)
            Dim tResult, tComponent As String
            Dim i, j, k, l, m, count, perpage As Integer
            m = Param.nf
            l = Param.njp
            k = Param.hpv
            perpage = 50

            For i = 0 To m - 1
                tComponent &= "————————————————*"
            Next i

            tResult &= vbCrLf & vbCrLf & Chr(12)
            tResult &= mainres.GetString("multivariate.out.108") & vbCrLf & vbCrLf
            tResult &= StrDup(k, "—"c) & "---*" & tComponent & vbCrLf
            tResult &= "Variable".PadLeft(k) & " |"
            For i = 0 To m - 1
                tResult &= mainres.GetString("multivariate.out.109") & (i + 1).ToString.PadRight(2) & "|"
            Next i
            tResult &= vbCrLf
            tResult &= StrDup(k, "—"c) & "---*" & tComponent & vbCrLf
            For i = 0 To l - 1
                ' PadLeft before Substring guarantees the name is at least k+2 characters long, so
                ' the cut cannot run past the end of a short name.
                tResult &= Param.cnames(i).Trim.PadLeft(k + 2).Substring(0, k + 2) & " |"
                For j = 0 To m - 1
                    tResult &= Format(eVectors(i)(j), "0.000000000;-0.000000000").PadLeft(15) & " |"
                Next
                tResult &= vbCrLf
                count += 1
                If count = perpage Then
                    tResult &= Chr(12)
                    tResult &= "Variable".PadLeft(k) & " |"
                    For j = 0 To m - 1
                        tResult &= mainres.GetString("multivariate.out.109") & (j + 1).ToString.PadRight(2) & "|"
                    Next j
                    tResult &= vbCrLf
                    tResult &= StrDup(k, "—"c) & "---*" & tComponent & vbCrLf
                    count = 0
                    tw.WriteLine(tResult)
                    tResult = ""
                End If
            Next i
            tw.WriteLine(tResult)
            tResult = ""
            tw.Close()
            tr = New StreamReader(tTempFile)
            With rtf
                .SelectionStart = .TextLength : .SelectedText = " "
                .SelectionStart = .TextLength - 1 : .SelectionLength = 2
                .SelectionFont = New Font("Courier New", 9)
                .SelectedText = tr.ReadToEnd
            End With
            tr.Close()
            Return True
        Catch e As Exception
            SetMessage(e)
        Finally
            Try
                ' The temporary file is deleted whether or not printing succeeded. An IOException
                ' from the delete is ignored so that it cannot hide the result.
                File.Delete(tTempFile)
            Catch ex As IOException
            End Try
        End Try
    End Function

    ''' <summary>
    ''' Writes the interpretation tables: main rows, supplementary rows, main columns and
    ''' supplementary columns. Bits 1 and 2 of iprint or jprint select main and supplementary. For
    ''' example, iprint = 3 prints both row tables. Each point line shows the quality, a constant 1,
    ''' its inertia per thousand of tTotal, and for each factor the coordinate, the squared
    ''' correlation and the contribution, all times 1000.
    ''' </summary>
    Private Function PrintFactor(ByVal rtf As RichTextBox, ByVal Param As MVAInfo, ByVal Matrix As Double()(), _
                    ByVal eValues As Double(), ByVal iFactors As Double()(), ByVal jFactors As Double()()) As Boolean
        Dim p1 As String = Path.GetTempFileName
        Dim tw As StreamWriter
        Try
            Dim EngRatio, tTotal As Double
            Dim j(), c(), t() As Double
            Dim tCtrRow, tCtrCell, tAbsCtrCell As Double
            Dim R, nis, nip, njp, tn As Integer
            Dim Nslice(3) As Integer
            Dim tRes As String
            Dim i, k, s, a1, tk, ts, f, count, tCount As Integer
            Dim f0, f1 As String
            Dim aBottom(2) As String
            Dim tVarType(2) As String
            Dim tr As StreamReader
            tw = New StreamWriter(p1)
            tk = Param.nf
            ts = Param.ni
            tn = Param.nj
            nis = Param.nis
            R = Param.njs
            nip = Param.nip
            njp = Param.njp
            k = Param.hpv
            ReDim c(tk)
            ReDim j(tk)
            ReDim t(tk)
            f0 = "—————*————————*—————————————*"
            f1 = mainres.GetString("multivariate.out.106")
            For i = 1 To tk
                f0 = f0 & "—————-—————————*"
                f1 = f1 & i.ToString.PadLeft(5) & "#F COR CTR|"
            Next i
            f0 = f0 & vbCrLf
            f1 = f1 & vbCrLf

            ' tTotal sums the squared entries of the main rows over the main columns and divides
            ' by ni. Every inertia figure in both tables is expressed relative to it.
            For s = 0 To (nip - 1)
                For a1 = 0 To (njp - 1)
                    tTotal = tTotal + (Matrix(a1)(s) * Matrix(a1)(s))
                Next a1
            Next s

            tTotal = tTotal / ts

            '** Nslice
            Nslice(1) = 0
            ' The slice bounds make the main rows indices 0 to nip-1 and the supplementary rows
            ' indices nip to ni-1. A section whose two bounds are equal is skipped.
            Nslice(2) = nip
            Nslice(3) = ts
            tVarType(1) = mainres.GetString("multivariate.out.112") & f1
            tVarType(2) = mainres.GetString("multivariate.out.113") & f1
            aBottom(1) = mainres.GetString("multivariate.out.31")
            aBottom(2) = mainres.GetString("multivariate.out.32")
            For i = 1 To 2
                ' i And iprint tests bit i: 1 selects the main section and 2 the supplementary
                ' section.
                If (i And Param.iprint) <> 0 Then
                    tCount = 0 : EngRatio = 0
                    count = 0
                    If Nslice(i) <> Nslice(i + 1) Then
                        tRes = tRes & vbCrLf & Chr(12)
                        tRes = tRes & aBottom(i)
                        tRes = tRes & vbCrLf & vbCrLf & f0
                        tRes = tRes & tVarType(i) & f0
                        For s = Nslice(i) To Nslice(i + 1) - 1
                            tCtrRow = 0
                            count = count + 1
                            tCount = tCount + 1
                            For a1 = 0 To (njp - 1)
                                tCtrRow = tCtrRow + (Matrix(a1)(s) * Matrix(a1)(s))
                            Next a1
                            tCtrCell = tCtrRow / ts
                            tAbsCtrCell = 0
                            For f = 0 To tk - 1
                                tAbsCtrCell = tAbsCtrCell + _
                                    ((iFactors(f)(s) * iFactors(f)(s)) / tCtrRow / nip)
                                j(f) = (iFactors(f)(s) * iFactors(f)(s)) / tCtrRow / nip
                                c(f) = (iFactors(f)(s) * iFactors(f)(s)) / eValues(f) / nip
                                ' t(f) adds up the contributions of the section for the footer. It
                                ' is reset to zero after each footer, so the next section starts
                                ' fresh.
                                t(f) = t(f) + c(f)

                            Next f

                            tRes = tRes & (s + 1).ToString.PadLeft(5) & "|" & Param.rnames(s).PadRight(8).Substring(0, 8) & "|"
                            tRes = tRes & CInt(1000 * tAbsCtrCell).ToString.PadLeft(4)
                            tRes = tRes & "1".PadLeft(5)
                            tRes = tRes & CInt(1000 * tCtrCell / tTotal).ToString.PadLeft(4) & "|"
                            For f = 0 To (tk - 1)
                                tRes = tRes & CInt(1000 * iFactors(f)(s)).ToString.PadLeft(7)
                                tRes = tRes & CInt(1000 * j(f)).ToString.PadLeft(4)
                                tRes = tRes & CInt(1000 * c(f)).ToString.PadLeft(4) & "|"
                            Next f
                            tRes = tRes & vbCrLf
                            EngRatio = EngRatio + tCtrCell

                            ' Pages break every 50 lines but not after the last line, so no empty
                            ' page header is written before the footer.
                            If count = 50 And s <> Nslice(i + 1) - 1 Then
                                tRes = tRes & Chr(12) & vbCrLf
                                tRes = tRes & f0 & tVarType(i) & f0
                                count = 0
                                tw.WriteLine(tRes)
                                tRes = ""
                            End If
                        Next s
                        tRes = tRes & f0
                        tRes = tRes & "     |        |"
                        tRes = tRes & tCount.ToString.PadLeft(k)
                        ' The footer shows the number of points (padded to hpv) and the section's
                        ' share of tTotal per thousand, then each factor's total contribution.
                        tRes = tRes & CInt(1000 * EngRatio / tTotal).ToString.PadLeft(7) & "|"
                        For f = 0 To (tk - 1)
                            tRes = tRes & CInt(1000 * t(f)).ToString.PadLeft(15) & "|"
                            t(f) = 0
                        Next f
                        tRes = tRes & vbCrLf & f0
                        tw.WriteLine(tRes)
                        tRes = ""
                    End If
                End If
            Next i

            ' Column slices: main columns are 0 to njp-1 and supplementary columns are njp to
            ' nj-1, selected by the bits of jprint.
            Nslice(1) = 0
            Nslice(2) = njp
            Nslice(3) = tn
            tVarType(1) = mainres.GetString("multivariate.out.114") & f1
            tVarType(2) = mainres.GetString("multivariate.out.115") & f1
            aBottom(1) = mainres.GetString("multivariate.out.33")
            aBottom(2) = mainres.GetString("multivariate.out.34")

            'Column table interpretation
            For i = 1 To 2
                If (i And Param.jprint) <> 0 Then
                    tCount = 0 : EngRatio = 0
                    count = 0

                    If Nslice(i) <> Nslice(i + 1) Then
                        tRes = tRes & vbCrLf & Chr(12)
                        tRes = tRes & aBottom(i)
                        tRes = tRes & vbCrLf & vbCrLf & f0
                        tRes = tRes & tVarType(i) & f0

                        For a1 = Nslice(i) To Nslice(i + 1) - 1
                            tCtrRow = 0
                            count = count + 1 : tCount = tCount + 1
                            For s = 0 To (nip - 1)
                                tCtrRow = tCtrRow + Matrix(a1)(s) * Matrix(a1)(s)
                            Next s
                            tCtrCell = tCtrRow / ts
                            tAbsCtrCell = 0
                            For f = 0 To (tk - 1)
                                tAbsCtrCell = tAbsCtrCell + ((jFactors(f)(a1) * jFactors(f)(a1)) / tCtrRow)
                                j(f) = ((jFactors(f)(a1) * jFactors(f)(a1)) / tCtrRow)
                                c(f) = (jFactors(f)(a1) * jFactors(f)(a1)) / eValues(f)
                                t(f) = t(f) + c(f)
                            Next f
                            tRes = tRes & (a1 + 1).ToString.PadLeft(5) & "|" & Param.cnames(a1).PadRight(8).Substring(0, 8) & "|"
                            tRes = tRes & CInt(1000 * tAbsCtrCell).ToString.PadLeft(4)
                            tRes = tRes & "1".PadLeft(5)
                            tRes = tRes & CInt(1000 * tCtrCell / tTotal).ToString.PadLeft(4) & "|"
                            For f = 0 To (tk - 1)
                                tRes = tRes & CInt(1000 * jFactors(f)(a1)).ToString.PadLeft(7)
                                tRes = tRes & CInt(1000 * j(f)).ToString.PadLeft(4)
                                tRes = tRes & CInt(1000 * c(f)).ToString.PadLeft(4) & "|"
                            Next f
                            tRes = tRes & vbCrLf

                            EngRatio = EngRatio + tCtrCell

                            If count = 50 And a1 <> Nslice(i + 1) - 1 Then
                                tRes = tRes & Chr(12) & vbCrLf
                                tRes = tRes & f0 & tVarType(i) & f0
                                count = 0
                                tw.WriteLine(tRes)
                                tRes = ""
                            End If
                        Next a1
                        tRes = tRes & f0
                        tRes = tRes & "     |        |"
                        tRes = tRes & tCount.ToString.PadLeft(k)
                        tRes = tRes & CInt(1000 * EngRatio / tTotal).ToString.PadLeft(7) & "|"
                        For f = 0 To (tk - 1)
                            tRes = tRes & CInt(1000 * t(f)).ToString.PadLeft(15) & "|"
                            t(f) = 0
                        Next f
                        tRes = tRes & vbCrLf & f0
                        tw.WriteLine(tRes)
                        tRes = ""
                    End If
                End If
            Next i
            tw.Close()
            tr = New StreamReader(p1)
            With rtf
                .SelectionStart = .TextLength : .SelectedText = " "
                .SelectionStart = .TextLength - 1 : .SelectionLength = 2
                .SelectionFont = New Font("Courier New", 9)
                .SelectedText = tr.ReadToEnd
            End With
            tr.Close()
            c = Nothing : j = Nothing : t = Nothing
            PrintFactor = True
        Catch e As Exception
            SetMessage(e)
        Finally
            ' tw is closed again here so that the temporary file is released before Delete when an
            ' exception skipped the earlier Close.
            If tw IsNot Nothing Then tw.Close()
            Try
                File.Delete(p1)
            Catch ex As IOException
            End Try
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Applies fixed colours, borders, fonts and legend placement to the chart. On an exception it
    ''' disposes the chart form, reports the error and returns the default False, so the caller must
    ''' not use fcht afterwards.
    ''' </summary>
    Private Function setupChart(ByVal fcht As frmChart) As Boolean
        With fcht.chtChart
            Try
                .Style.BackColor = Color.PaleTurquoise
                .Header.Style.BackColor = Color.Tan
                .Header.Style.Border.BorderStyle = CType(7, C1.Win.C1Chart.BorderStyleEnum)
                .Header.Style.Border.Thickness = 3
                .Header.Style.Font = New Font("Lucida console", 10, FontStyle.Bold)
                .Header.Style.HorizontalAlignment = CType(2, C1.Win.C1Chart.AlignHorzEnum)
                .Footer.Visible = False
                .Legend.Style.BackColor = Color.PowderBlue
                .Legend.Style.HorizontalAlignment = CType(2, C1.Win.C1Chart.AlignHorzEnum)
                .Legend.Style.Border.BorderStyle = CType(4, C1.Win.C1Chart.BorderStyleEnum)
                .Legend.Compass = CType(1, C1.Win.C1Chart.CompassEnum)
                .Legend.Visible = True
                .ChartArea.Style.Border.BorderStyle = CType(9, C1.Win.C1Chart.BorderStyleEnum)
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

    ''' <summary>
    ''' Fills the chart with the factor map named by typemap: "a x b" (as SetBiplotAxis writes it)
    ''' plots axis a across and axis b up; an entry ending in a number k, like
    ''' "Biplot 1", is the plane k x k+1. Main rows, main columns, supplementary rows and
    ''' supplementary columns are drawn as ResolvePlot chose, in the order of the label list. A
    ''' group whose labels are shown gets one series per point, named after the point, so the
    ''' legend names it; any other group is one series named after the group. Returns False, with
    ''' the chart disposed, when typemap names no computed pair of axes; a pair beyond NF is noted
    ''' in the report.
    ''' </summary>
    Private Function setupData(ByVal fcht As frmChart, ByVal rtf As RichTextBox, ByVal iFactors As Double()(), _
                ByVal jFactors As Double()(), ByVal typemap As String) As Boolean
        ' IsNumeric accepts the surrounding spaces, so "2 x 3" splits into "2 " and " 3" and gives
        ' ax=2 and ay=3.
        Dim tAxis() As String = typemap.ToLower.Split("x"c)
        Dim ax, ay, k, i, first, count As Integer
        If tAxis.Length = 2 AndAlso IsNumeric(tAxis(0)) AndAlso IsNumeric(tAxis(1)) Then
            ax = CInt(tAxis(0)) : ay = CInt(tAxis(1))
        Else
            tAxis = typemap.Trim.Split(" "c)
            ' A last word that is not a number disposes the chart without writing a line to the
            ' report.
            If Not IsNumeric(tAxis(tAxis.Length - 1)) Then fcht.Dispose() : Return False
            ax = CInt(tAxis(tAxis.Length - 1)) : ay = ax + 1
        End If
        ' The check is for example NF = 2 with "Biplot 2": ax=2 and ay=3 exceed NF, so the report
        ' line is written and nothing is plotted.
        If ax < 1 OrElse ay < 1 OrElse ax > m_Info.nf OrElse ay > m_Info.nf Then
            With rtf
                .SelectionStart = .TextLength
                .SelectedText = vbCrLf & mainres.GetString("multivariate.plot.factor") & " " & typemap & " : NF = " & m_Info.nf & vbCrLf
            End With
            fcht.Dispose()
            Return False
        End If
        Dim tShape() As SymbolShapeEnum = {SymbolShapeEnum.Dot, SymbolShapeEnum.Tri, SymbolShapeEnum.Box, SymbolShapeEnum.Diamond}
        Dim tColor() As Color = {Color.Blue, Color.Red, Color.DarkCyan, Color.DarkMagenta}
        Dim tGroup() As String = {"multivariate.plot.row.main", "multivariate.plot.column.main", "multivariate.plot.row.supp", "multivariate.plot.column.supp"}
        Dim tOn As Boolean
        Dim tMap As Double()()
        Dim tNames() As String
        Dim tSerie As ChartDataSeries
        With fcht.chtChart
            Try
                .Header.Text = Me.Text & " : " & ax & " x " & ay
                .ChartGroups(0).ChartType = Chart2DTypeEnum.XYPlot
                ' A new chart holds sample series.
                .ChartGroups(0).ChartData.SeriesList.Clear()
                .ChartGroups(1).ChartData.SeriesList.Clear()
                .ChartArea.AxisX.Text = ax & "#F"
                .ChartArea.AxisY.Text = ay & "#F"
                .ChartArea.AxisY2.Visible = False
                .ChartArea.AxisX.GridMajor.Visible = True
                .ChartArea.AxisY.GridMajor.Visible = True
                ' The group index k selects the symbol shape, the colour, the resource name and
                ' the label check box, so all four of these arrays and the checked list must stay
                ' in the same order.
                For k = 0 To 3
                    ' Rows are F from index 0 (main) and nip (supp); columns are C from 0 and njp.
                    Select Case k
                        Case 0 : tOn = (m_IPlot And SelectPoint.Main) <> 0 : tMap = iFactors : tNames = m_Info.rnames : first = 0 : count = m_Info.nip
                        Case 1 : tOn = (m_JPlot And SelectPoint.Main) <> 0 : tMap = jFactors : tNames = m_Info.cnames : first = 0 : count = m_Info.njp
                        Case 2 : tOn = (m_IPlot And SelectPoint.Supp) <> 0 : tMap = iFactors : tNames = m_Info.rnames : first = m_Info.nip : count = m_Info.nis
                        Case 3 : tOn = (m_JPlot And SelectPoint.Supp) <> 0 : tMap = jFactors : tNames = m_Info.cnames : first = m_Info.njp : count = m_Info.njs
                    End Select
                    ' Groups that are turned off or have no points, such as nis = 0, add no
                    ' series.
                    If Not tOn OrElse count = 0 Then Continue For
                    If CBool(ddbPointLabel.Tag) AndAlso m_ShowLabelCheckedListBox.GetItemChecked(k) Then
                        For i = first To first + count - 1
                            tSerie = .ChartGroups(0).ChartData.SeriesList.AddNewSeries
                            tSerie.Label = tNames(i)
                            ' The coordinates are read as tMap(axis)(point), so factor arrays are
                            ' indexed by axis first.
                            tSerie.X.CopyDataIn(New Double() {tMap(ax - 1)(i)})
                            tSerie.Y.CopyDataIn(New Double() {tMap(ay - 1)(i)})
                            tSerie.LineStyle.Pattern = LinePatternEnum.None
                            tSerie.SymbolStyle.Shape = tShape(k)
                            tSerie.SymbolStyle.Size = 6
                        Next
                    Else
                        ' Without labels, the group's slice from first to first+count-1 is copied
                        ' out of both axis arrays and plotted as one coloured series. With labels,
                        ' each point's series keeps the chart's default colour.
                        Dim tX(count - 1), tY(count - 1) As Double
                        Array.Copy(tMap(ax - 1), first, tX, 0, count)
                        Array.Copy(tMap(ay - 1), first, tY, 0, count)
                        tSerie = .ChartGroups(0).ChartData.SeriesList.AddNewSeries
                        tSerie.Label = mainres.GetString(tGroup(k))
                        tSerie.X.CopyDataIn(tX)
                        tSerie.Y.CopyDataIn(tY)
                        tSerie.LineStyle.Pattern = LinePatternEnum.None
                        tSerie.SymbolStyle.Shape = tShape(k)
                        tSerie.SymbolStyle.Color = tColor(k)
                        tSerie.SymbolStyle.Size = 6
                    End If
                Next
                Return True
            Catch ex As Exception
                fcht.Dispose()
                SetMessage(ex)
            End Try
        End With
    End Function

#Region "Coordinate's"

    ''' <summary>
    ''' Same mapping as ResolvePlot but from the save check boxes. Both functions overwrite m_IPlot
    ''' and m_JPlot, so whichever ran last decides what setupData draws. Each returns True when
    ''' anything is selected.
    ''' </summary>
    Private Function ResolveSave() As Boolean
        If Me.chkSaveRow.Checked AndAlso Me.chkSaveRowSupp.Checked Then
            m_IPlot = SelectPoint.All
        ElseIf Me.chkSaveRow.Checked Then
            m_IPlot = SelectPoint.Main
        ElseIf Me.chkSaveRowSupp.Checked Then
            m_IPlot = SelectPoint.Supp
        Else
            m_IPlot = SelectPoint.None
        End If
        If Me.chkSaveColumn.Checked AndAlso Me.chkSaveColumnSupp.Checked Then
            m_JPlot = SelectPoint.All
        ElseIf Me.chkSaveColumn.Checked Then
            m_JPlot = SelectPoint.Main
        ElseIf Me.chkSaveColumnSupp.Checked Then
            m_JPlot = SelectPoint.Supp
        Else
            m_JPlot = SelectPoint.None
        End If

        Return (m_IPlot <> SelectPoint.None OrElse m_JPlot <> SelectPoint.None)
    End Function

    Private Function ResolvePlot() As Boolean
        If Me.chkPlotRow.Checked AndAlso Me.chkPlotRowSupp.Checked Then
            m_IPlot = SelectPoint.All
        ElseIf Me.chkPlotRow.Checked Then
            m_IPlot = SelectPoint.Main
        ElseIf Me.chkPlotRowSupp.Checked Then
            m_IPlot = SelectPoint.Supp
        Else
            m_IPlot = SelectPoint.None
        End If
        If Me.chkPlotColumn.Checked AndAlso Me.chkPlotColumnSupp.Checked Then
            m_JPlot = SelectPoint.All
        ElseIf Me.chkPlotColumn.Checked Then
            m_JPlot = SelectPoint.Main
        ElseIf Me.chkPlotColumnSupp.Checked Then
            m_JPlot = SelectPoint.Supp
        Else
            m_JPlot = SelectPoint.None
        End If

        Return (m_IPlot <> SelectPoint.None OrElse m_JPlot <> SelectPoint.None)
    End Function

#End Region

    ''' <summary>
    ''' Adds one column per level of the variable after the last non-empty column of tSheet, labels
    ''' each column with its level, fills them with 0, and sets 1 where the source row's value
    ''' equals that level. For example, with levels A, B and C and 4 used columns, a row holding "B"
    ''' gets a 1 in column 5.
    ''' </summary>
    Private Function AddDisjunctiveData(ByVal Variable As Variable, ByVal tSheet As SheetView) As Boolean
        Dim i As Integer = Variable.ColumnIndex : Dim tSheet2 As SheetView
        Dim iRow, iCol, tCol As Integer
        Dim tLevels() As String = Variable.Levels : Dim eCol As Integer = tLevels.Length
        tSheet2 = Variable.Parent.owner
        With tSheet
            ' Grows the sheet to exactly NonEmptyColumnCount + eCol columns when it is too narrow.
            If .ColumnCount < .NonEmptyColumnCount + eCol Then .ColumnCount += .NonEmptyColumnCount + eCol - .ColumnCount
            tCol = .NonEmptyColumnCount
            .Cells(0, tCol, .NonEmptyRowCount - 1, tCol + eCol - 1).Value = 0
            For iCol = 0 To eCol - 1
                .Columns(iCol + tCol).Label = tLevels(iCol)
            Next iCol
            For iRow = 0 To .NonEmptyRowCount - 1
                ' Rows are matched by index between the source sheet and tSheet. A value that
                ' equals no level leaves the row all zeros.
                iCol = Array.IndexOf(tLevels, tSheet2.GetValue(iRow, i))
                If iCol <> -1 Then .SetValue(iRow, iCol + tCol, 1)
            Next iRow
        End With
    End Function

#Region "Error handling"

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) _
            Handles MyBase.HelpRequested
        ' Marking the event handled stops the help request from also reaching parent controls. The
        ' variable list gets its own topic.
        hlpevent.Handled = True
        ShowHelpTopic(Me, m_HelpTopic)
    End Sub

    Private Sub lstVariable_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) _
                Handles lstVariable.HelpRequested
        hlpevent.Handled = True
        ShowHelpTopic(Me, m_HelpTopicSelectVariable)
    End Sub

#End Region

End Class
