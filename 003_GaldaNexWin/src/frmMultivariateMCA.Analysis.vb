Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports C1.Win.C1Chart

Partial Public Class frmMultivariateMCA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Multiple correspondence analysis: the correspondence analysis of the disjunctive table, one
    ''' row per individual and one 0/1 column per category of each main variable. The categories of
    ''' the supplementary variables and the rows typed "2" are projected afterwards; the symmetric
    ''' matrix diagonalized is the Burt table B(j)(k) / (Q × sqrt(n_j × n_k)).
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' The checks come before the Try, so they leave the dialog open.
        If VST.CurrentLicense.Expired() Then
            Exit Sub
        End If
        ' With no main variable there is nothing to analyse: the data tab is brought forward and
        ' the user is told before anything runs.
        If lstVariableMain.Items.Count = 0 Then
            tabOptions.SelectedTab = tbpData
            lstVariable.Focus()
            MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
            STAT.ActivateTimer(lstVariableMain)
            Exit Sub
        End If

        Dim i, j, k As Integer
        Dim ActiveBook As frmBook = CType(VST.fMainForm.ActiveMdiChild, frmBook)

        Try
            VST.fMainForm.stbMain.Panels.Item("cbtStatusMsg").Text = Me.Text.Trim.ToUpper & " running..."
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            ' Paired with the ResumeLayout in Finally, so the book's layout is resumed on success,
            ' on Exit Try and on an exception alike.
            ActiveBook.vspBook.SuspendLayout()

            ' An off-screen RichTextBox collects the whole report; it is copied into the chosen
            ' report window only at the end.
            Dim revuP As New RichTextBox
            ' CInt throws on non-numeric text, which ends in the Catch below.
            Dim Nf As Integer = CInt(cboNumberAxe.Text)

            With revuP
                ' The combo box serves only as a list of tab stops (3, 5, 7 … 23) handed to
                ' TabStopConvert, whose result LoadFile reads to start the report.
                Dim rtfTabStop As New ComboBox
                rtfTabStop.Items.Add(3)
                For i = 1 To 10
                    rtfTabStop.Items.Add(2 * i + 3)
                Next
                .LoadFile(GaldaNex.Library.RichText.VST.TabStopConvert(rtfTabStop))
                .SelectedText = "¤" & vbCrLf
                If VST.optLogVSTHeader Then
                    .SelectedText = STAT.SetLogHeader() & vbCrLf
                End If

                ' Each heading is written bold and its value regular; setting SelectionFont before
                ' each SelectedText styles only the inserted text.
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = ">>>>>>>>>>>>>>>>  " & Me.Text.ToUpper & "  <<<<<<<<<<<<<<<<"
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = vbCrLf & vbCrLf

                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.databook")
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = ActiveBook.FileName & vbCrLf

                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.activesheet")
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = ActiveBook.vspBook.ActiveSheet.SheetName & vbCrLf

                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.variable.selected") & vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)

                ' Lists the data mode, then the main and supplementary variables; for the row-type
                ' variable only the first item of its list is used.
                Dim strOut As String = ""
                If rdbDataDisjuctive.Checked Then
                    strOut += rdbDataDisjuctive.Text & vbCrLf
                Else
                    strOut += rdbDataCategory.Text & vbCrLf
                End If
                strOut += vbTab & VST.mainres.GetString("multivariate.out.variable.main") & vbCrLf
                For Each vrb As Variable In lstVariableMain.Items
                    strOut += vbTab & vbTab & vrb.ColumnLabel & vbCrLf
                Next
                If lstVariableSupp.Items.Count > 0 Then
                    strOut += vbTab & VST.mainres.GetString("multivariate.out.variable.supp") & vbCrLf
                    For Each vrb As Variable In lstVariableSupp.Items
                        strOut += vbTab & vbTab & vrb.ColumnLabel & vbCrLf
                    Next
                End If
                If lstRowType.Items.Count > 0 Then
                    strOut += vbCrLf
                    strOut += vbTab & VST.mainres.GetString("multivariate.out.row.type") & vbCrLf
                    strOut += vbTab & vbTab & CType(lstRowType.Items(0), Variable).ColumnLabel & vbCrLf
                End If
                .SelectedText = strOut
            End With

            Dim Sheet As SheetView = ActiveBook.vspBook.ActiveSheet
            Dim pOutputInfo As String = ""
            ' Rows run from 0 to the last row holding data, so an empty sheet gives nLig = 0 and
            ' no row is read.
            Dim nLig As Integer = Sheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

            ' Main variables first, then supplementary ones; Q counts the main ones.
            Dim Vars As New ArrayList
            Vars.AddRange(lstVariableMain.Items)
            Vars.AddRange(lstVariableSupp.Items)
            Dim Q As Integer = lstVariableMain.Items.Count

            ' The scratch sheet holds a copy of each selected column at its position in Vars (GetClip
            ' gives the values as the Low Memory Usage option shows them). With categories,
            ' AddDisjunctiveData then appends one 0/1 column per level of each variable; with a
            ' disjunctive table the copies themselves are the columns.
            Dim MySheet As New SheetView
            MySheet.RowCount = nLig
            MySheet.ColumnCount = Vars.Count
            For j = 0 To Vars.Count - 1
                ' A row of -1 with a count of -1 means whole columns, so every row of the source
                ' column lands in column j of the scratch sheet.
                MySheet.SetClip(-1, j, -1, 1, Sheet.GetClip(-1, CType(Vars(j), Variable).ColumnIndex, -1, 1))
            Next
            ' The three lists run in parallel, one entry per disjunctive column. For example, A
            ' with levels x, y and B with levels p, q, r give columns 2..6 after the two copies,
            ' ColVar = 0, 0, 1, 1, 1, and names A_x, A_y, B_p, B_q, B_r.
            Dim ColIndex As New ArrayList   ' column of MySheet
            Dim ColVar As New ArrayList     ' position in Vars of the column's variable
            Dim ColName As New ArrayList
            For j = 0 To Vars.Count - 1
                Dim vrb As Variable = CType(Vars(j), Variable)
                If rdbDataDisjuctive.Checked Then
                    ColIndex.Add(j) : ColVar.Add(j) : ColName.Add(vrb.ColumnLabel)
                Else
                    ' This relies on AddDisjunctiveData appending its level columns right after
                    ' the columns already filled.
                    Dim Start As Integer = MySheet.NonEmptyColumnCount
                    AddDisjunctiveData(vrb, MySheet)
                    For k = 0 To vrb.Levels.Length - 1
                        ColIndex.Add(Start + k) : ColVar.Add(j) : ColName.Add(vrb.ColumnLabel & "_" & vrb.Levels(k))
                    Next
                End If
            Next

            ' Rows: every row, or the rows typed "1" (main) then "2" (supplementary).
            Dim IndexRow As New ArrayList
            Dim IndexRowS As New ArrayList
            ' Without a row-type variable every row is a main row and there are no supplementary
            ' rows.
            If lstRowType.Items.Count = 0 Then
                For i = 0 To nLig - 1
                    IndexRow.Add(i)
                Next
            Else
                Dim TypeColumn As Integer = CType(lstRowType.Items(0), Variable).ColumnIndex
                For i = 0 To nLig - 1
                    ' Appending "" turns an empty cell into a string before Trim; rows whose type
                    ' is neither "1" nor "2" take no part at all.
                    Dim RowType As String = (Sheet.GetValue(i, TypeColumn) & "").ToString.Trim
                    If RowType = "1" Then
                        IndexRow.Add(i)
                    ElseIf RowType = "2" Then
                        IndexRowS.Add(i)
                    End If
                Next
            End If
            ' Main rows come first in Rows, which lets the loop below find where they end.
            Dim Rows As New ArrayList(IndexRow)
            Rows.AddRange(IndexRowS)

            ' Z is the disjunctive table, Z(row)(column), main rows first. A row with an empty cell
            ' in any selected variable is left out, as SCA and PCA do.
            Dim Nz As Integer = ColIndex.Count
            ' Z and N are sized for every candidate row, but only the first Ni entries are filled.
            Dim Z(Rows.Count - 1)() As Double
            Dim N(Rows.Count - 1) As String
            Dim Ni, N1 As Integer
            For k = 0 To Rows.Count - 1
                Dim r As Integer = CInt(Rows(k))
                For j = 0 To Vars.Count - 1
                    Dim Obj As Object = MySheet.GetValue(r, j)
                    ' The test looks at the copied columns 0 .. Vars.Count - 1, that is at the
                    ' original values; the jump skips the row but keeps the loop going.
                    If IsNothing(Obj) OrElse Obj.ToString = "" Then GoTo NextRow
                Next
                ReDim Z(Ni)(Nz - 1)
                For j = 0 To Nz - 1
                    ' Val gives 0 for text that does not start with a number.
                    Z(Ni)(j) = Val(MySheet.GetValue(r, CInt(ColIndex(j))))
                Next
                N(Ni) = Sheet.RowHeader.Rows(r).Label
                Ni += 1
                ' N1 keeps the count of kept main rows. For example, 3 main rows with one skipped,
                ' then 2 supplementary rows, give N1 = 2, Ni = 4 and RowSupp = 2.
                If k < IndexRow.Count Then N1 = Ni
NextRow:
            Next
            Dim RowSupp As Integer = Ni - N1

            ' A category no main row takes has no weight; it is dropped. The main variables'
            ' categories stay first, the supplementary ones after them.
            Dim Keep As New ArrayList
            Dim N2 As Integer
            ' Only main rows are counted, so a category taken by supplementary rows alone is
            ' dropped too; Keep keeps the order of ColIndex, so N2 counts the leading
            ' main-variable categories.
            For j = 0 To Nz - 1
                Dim Count As Double = 0
                For i = 0 To N1 - 1
                    Count += Z(i)(j)
                Next
                If Count > 0 Then
                    Keep.Add(j)
                    If CInt(ColVar(j)) < Q Then N2 += 1
                End If
            Next
            Dim Nj As Integer = Keep.Count
            Dim ColSupp As Integer = Nj - N2
            Dim L(Nj - 1) As String
            Dim Pij(Ni - 1)() As Double
            For i = 0 To Ni - 1
                ReDim Pij(i)(Nj - 1)
            Next
            For j = 0 To Nj - 1
                L(j) = CStr(ColName(CInt(Keep(j))))
                For i = 0 To Ni - 1
                    Pij(i)(j) = Z(i)(CInt(Keep(j)))
                Next
            Next
            ' Z is no longer needed once its kept columns are in Pij.
            Z = Nothing
            ' N is cut to the kept rows, but keeps at least one element so it stays a valid array
            ' when no row is kept.
            ReDim Preserve N(Math.Max(Ni, 1) - 1)

            ' Same computation as the simple correspondence analysis of the table Pij.
            Dim Sum_II As Double
            Dim Sum_OVERALL As Double
            Dim Sum_I(Ni - 1) As Double
            Dim Sum_J(Nj - 1) As Double
            Dim sT(Nj - 1)() As Double
            For j = 0 To Nj - 1
                ReDim sT(j)(Nj - 1)
            Next
            ' One slot more than Nj, so the shift that drops the trivial eigenvalue stays inside
            ' the array.
            Dim NewVariance(Nj) As Double

            ' Only main rows and main categories build the matrix. sT(j)(k) gathers sum of p_ij ×
            ' p_ik / p_i over the lower triangle; Sum_J runs over every kept category but main
            ' rows only.
            For i = 0 To N1 - 1
                For j = 0 To N2 - 1
                    Sum_I(i) += Pij(i)(j)
                Next
                ' In a complete disjunctive table each main row sums to Q, so Sum_II = Q × N1, and
                ' sT(j)(k) becomes the Burt count B(j)(k) divided by Q.
                Sum_II += Sum_I(i)
                For j = 0 To N2 - 1
                    For k = 0 To j
                        sT(j)(k) += Pij(i)(j) * Pij(i)(k) / Sum_I(i)
                    Next k
                Next j
                For j = 0 To Nj - 1
                    Sum_J(j) += Pij(i)(j)
                Next j
            Next i
            ' Supplementary rows get their totals over the main categories only; these totals are
            ' what places them on the axes below.
            For i = N1 To Ni - 1
                For j = 0 To N2 - 1
                    Sum_I(i) += Pij(i)(j)
                Next j
            Next
            ' Dividing by sqrt(n_j × n_k) completes the matrix of the summary, and mirroring fills
            ' the upper triangle. For example, B = 4, Q = 2, n_j = 8 and n_k = 2 give 2 / 4 = 0.5.
            For i = 0 To N2 - 1
                For j = 0 To i
                    sT(i)(j) = sT(i)(j) / Math.Sqrt(Sum_J(i) * Sum_J(j))
                    sT(j)(i) = sT(i)(j)
                Next j
            Next i

            ' m_Info carries the counts, the total and the names to PrintVector, PrintFactor and
            ' setupData, which split rows at nip and categories at njp.
            m_Info.ni = Ni
            m_Info.nip = N1
            m_Info.nis = RowSupp
            m_Info.nj = Nj
            m_Info.njp = N2
            m_Info.njs = ColSupp
            m_Info.sum = Sum_II
            m_Info.rnames = N
            m_Info.cnames = L
            m_Info.hpv = 6
            ' Two check boxes per side give the four choices All, Main, Supp and None.
            If chkPrintIMain.Checked AndAlso chkPrintISupp.Checked Then
                m_Info.iprint = STAT.SelectPoint.All
            ElseIf chkPrintIMain.Checked Then
                m_Info.iprint = STAT.SelectPoint.Main
            ElseIf chkPrintISupp.Checked Then
                m_Info.iprint = STAT.SelectPoint.Supp
            Else
                m_Info.iprint = STAT.SelectPoint.[None]
            End If
            If chkPrintJMain.Checked AndAlso chkPrintJSupp.Checked Then
                m_Info.jprint = STAT.SelectPoint.All
            ElseIf chkPrintJMain.Checked Then
                m_Info.jprint = STAT.SelectPoint.Main
            ElseIf chkPrintJSupp.Checked Then
                m_Info.jprint = STAT.SelectPoint.Supp
            Else
                m_Info.jprint = STAT.SelectPoint.[None]
            End If

            ' As in SCA: NewVariance(k) is an eigenvalue and column k of sT its eigenvector; the
            ' trivial eigenvalue 1 comes first and is set aside in Coeff.
            Matrix.Jacobi(sT, NewVariance, N2, 0.0000001)
            Dim Coeff As Double = NewVariance(0)
            ' Shifting left by one drops the trivial eigenvalue, and in each row of sT the first
            ' eigenvector column, so index k now means axis k + 1.
            Array.Copy(NewVariance, 1, NewVariance, 0, NewVariance.Length - 1)
            For i = 0 To Nj - 1
                Array.Copy(sT(i), 1, sT(i), 0, Nj - 1)
            Next
            ' Q variables with N2 categories give at most N2 - Q non-zero eigenvalues besides the
            ' trivial one; the zero ones (to rounding) are not axes.
            Dim MaxAxe As Integer = Math.Max(0, Math.Min(N1 - 1, N2 - 1))
            Do While MaxAxe > 0 AndAlso NewVariance(MaxAxe - 1) <= 0.0000001 * Coeff
                MaxAxe -= 1
            Loop
            ' The requested axis count is capped at the axes that exist, and m_Info.nf carries
            ' this cap to setupData's range check.
            Nf = Math.Min(Nf, MaxAxe)
            m_Info.nf = Nf
            pOutputInfo &= vbCrLf & vbCrLf & vbTab
            pOutputInfo &= "NI" & vbTab & "NJ" & vbTab & "NIS" & vbTab & "NJS" & vbTab & "NF" & vbTab
            pOutputInfo &= vbCrLf & vbTab
            pOutputInfo &= Ni & vbTab & Nj & vbTab & RowSupp & vbTab & ColSupp & vbTab & Nf.ToString & vbTab

            If chkStatTable.Checked Then
                ' The disjunctive table: the main rows with the category totals, then the
                ' supplementary rows.
                pOutputInfo &= vbCrLf & vbCrLf & vbCrLf
                pOutputInfo &= VST.mainres.GetString("multivariate.stat.table") & vbCrLf & vbCrLf
                For j = 0 To Nj - 1
                    pOutputInfo &= vbTab & L(j)
                Next
                pOutputInfo &= vbCrLf
                For i = 0 To Ni - 1
                    If i = N1 Then
                        pOutputInfo &= vbCrLf & VST.mainres.GetString("multivariate.stat.table.row.supp") & vbCrLf & vbCrLf
                    End If
                    pOutputInfo &= N(i)
                    For j = 0 To Nj - 1
                        pOutputInfo &= vbTab & FormatNumber(Pij(i)(j), 0, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                    Next
                    pOutputInfo &= vbCrLf
                    ' The Total row comes right after the last main row; Sum_J counts main rows
                    ' only, so it is the count for each category.
                    If i = N1 - 1 Then
                        pOutputInfo &= "Total"
                        For j = 0 To Nj - 1
                            pOutputInfo &= vbTab & FormatNumber(Sum_J(j), 0, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                        Next
                        pOutputInfo &= vbCrLf
                    End If
                Next
            End If
            ' The buffered text is written into the report, then cleared for reuse.
            revuP.SelectedText = pOutputInfo
            pOutputInfo = ""

            ' The total inertia is the sum of the non-trivial eigenvalues kept as axes, given to
            ' PrintValue with MaxAxe and Coeff.
            For i = 0 To MaxAxe - 1
                Sum_OVERALL += NewVariance(i)
            Next
            ' Exit Try skips everything that follows, but Finally still resumes the layout and
            ' closes the dialog; DialogResult is then never set to OK.
            If Not PrintValue(revuP, Sum_OVERALL, NewVariance, MaxAxe, Coeff) Then Exit Try
            If chkPrintVector.Checked Then
                If Not PrintVector(revuP, m_Info, sT) Then Exit Try
            End If

            ' Principal coordinates, axis first: FiK(k)(i) for rows, FjK(k)(j) for categories.
            Dim FiK(Nf - 1)() As Double
            Dim FjK(Nf - 1)() As Double
            For k = 0 To Nf - 1
                ReDim FiK(k)(Ni - 1)
                ReDim FjK(k)(Nj - 1)
            Next
            For j = 0 To N2 - 1
                For k = 0 To Nf - 1
                    ' A category's coordinate is its eigenvector entry times sqrt(λ × Sum_II /
                    ' n_j). For example, λ = 0.5, Sum_II = 20 and n_j = 5 give a factor sqrt(2) ≈
                    ' 1.414.
                    FjK(k)(j) = sT(j)(k) * Math.Sqrt(NewVariance(k) * Sum_II / Sum_J(j))
                Next
            Next
            For i = 0 To Ni - 1
                For j = 0 To N2 - 1
                    For k = 0 To Nf - 1
                        ' Each row, main or supplementary, is the weighted mean of its main
                        ' categories' coordinates, divided by sqrt(λ); Sum_I holds main-category
                        ' totals only, which fits that mean.
                        FiK(k)(i) += FjK(k)(j) * Pij(i)(j) / Sum_I(i) / Math.Sqrt(NewVariance(k))
                    Next
                Next
            Next
            ' Supplementary categories are likewise the mean of the main rows taking them, divided
            ' by sqrt(λ); Sum_J(j) is above zero because empty categories were dropped.
            For j = N2 To Nj - 1
                For i = 0 To N1 - 1
                    For k = 0 To Nf - 1
                        FjK(k)(j) += FiK(k)(i) * Pij(i)(j) / Sum_J(j) / Math.Sqrt(NewVariance(k))
                    Next
                Next
            Next

            ' PrintFactor reads its table as Matrix(column)(row).
            Dim Pji(Nj - 1)() As Double
            For j = 0 To Nj - 1
                ReDim Pji(j)(Ni - 1)
                For i = 0 To Ni - 1
                    Pji(j)(i) = Pij(i)(j)
                Next
            Next
            If Not PrintFactor(revuP, m_Info, Pji, NewVariance, FiK, FjK, Sum_I, Sum_J) Then Exit Try

            'Graphic
            If ResolvePlot() Then
                Dim p_oChart As frmChart
                ' Each biplot entry gets its own new chart; only charts that pass both setups go
                ' into ChartList.
                For Each gh As String In cboBiplot.Items
                    p_oChart = VST.fMainForm.NewChart("", False)
                    ' Both helpers dispose the chart when they return False.
                    If setupChart(p_oChart) AndAlso setupData(p_oChart, revuP, FiK, FjK, gh) Then
                        p_oChart.Summary.Subject = "Symmetric Plot"
                        p_oChart.Summary.Title = gh
                        p_oChart.SetChange(True)
                        ChartList.Items.Add(p_oChart)
                    End If
                Next
            End If

            'Save the principal coordinates
            If ResolveSave() Then
                ' The storage combo item names a book, and Nothing means a new data book is
                ' created to hold the sheet.
                Dim book As frmBook = CType(CType(cboStorage.SelectedItem, XData).Data, frmBook)
                If book Is Nothing Then book = VST.fMainForm.NewDataBook(False, 0)
                Dim cnt As New NumberCellType
                cnt.DecimalPlaces = 7
                Dim oSheet As New SheetView
                oSheet.Tag = New Summary(True)
                oSheet.SheetName = VST.mainres.GetString("multivariate.sheet.ppal")
                book.vspBook.Sheets.Add(oSheet)
                STAT.InsertSheetTreeNode(oSheet, book, book.vspBook.Sheets.Count - 1, False)
                If VST.fMainForm.dockManager.ControlPanes.Item("Session").Pinned AndAlso STAT.GetBookNodeFrom(book).Selected Then
                    STAT.UpdateRightPane(STAT.GetBookNodeFrom(book))
                End If
                Dim Prefix As String = STAT.ColumnGetFreeSuffixe(oSheet)

                With oSheet
                    ' The sheet keeps at least one column even when no axis is kept.
                    .ColumnCount = Math.Max(Nf, 1)
                    .RowCount = 0
                    .Columns(-1).CellType = cnt
                    For i = 0 To Nf - 1
                        .ColumnHeader.Columns(i).Label = (i + 1).ToString & "#F"
                    Next
                    ' Blocks in the order main rows, supplementary rows, main categories,
                    ' supplementary categories, as ResolveSave chose them.
                    For k = 0 To 3
                        ' Each block k picks its names, its coordinates, its first index and its
                        ' size. For example, k = 3 takes L and FjK from N2 for ColSupp rows,
                        ' tested against the Supp bit of m_JPlot.
                        Dim Names() As String = If(k < 2, N, L)
                        Dim Map()() As Double = If(k < 2, FiK, FjK)
                        Dim First As Integer = If(k = 1, N1, If(k = 3, N2, 0))
                        Dim nCount As Integer = If(k = 0, N1, If(k = 1, RowSupp, If(k = 2, N2, ColSupp)))
                        ' A block whose point group was not chosen adds no rows.
                        If (If(k < 2, m_IPlot, m_JPlot) And If(k Mod 2 = 0, STAT.SelectPoint.Main, STAT.SelectPoint.Supp)) = 0 Then Continue For
                        Dim Start As Integer = .RowCount
                        .RowCount += nCount
                        For i = 0 To nCount - 1
                            .RowHeader.Rows(i + Start).Label = Names(i + First)
                            For j = 0 To Nf - 1
                                ' Map(j) is axis j, so column j of the sheet is axis j + 1.
                                .SetValue(i + Start, j, Map(j)(i + First))
                            Next
                        Next
                    Next
                    .RowHeader.Columns(0).Width = .RowHeader.Columns(0).GetPreferredWidth()
                End With

                With book
                    .Activate()
                    ' The new sheet is the last in the book, so it is the one activated and marked
                    ' changed.
                    .vspBook.ActiveSheet = .vspBook.Sheets(.vspBook.Sheets.Count - 1)
                    .SetChange(True, book, .vspBook.Sheets(.vspBook.Sheets.Count - 1))
                    .Show()
                End With
            End If

            revuP.SelectedText = vbCrLf
            ' The window combo item names a report, and Nothing means a new report window is
            ' created.
            Report = CType(CType(cboWindow.SelectedItem, XData).Data, frmReport)
            If Report Is Nothing Then Report = VST.fMainForm.NewReport(False)
            With Report
                If VST.optReportRTF Then
                    revuP.SelectionStart = 0
                    ' Everything in the buffer is selected so that the indents apply to the whole
                    ' report before it is boxed in.
                    revuP.SelectionLength = Len(revuP.Rtf)
                    revuP.SelectionIndent = CShort(567 * .LeftMargin / 10)
                    revuP.SelectionRightIndent = CShort(567 * .LeftMargin / 10)
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedRtf = STAT.BoxRtf(revuP)
                Else
                    ' In plain-text mode the formatting is lost and only the text is appended.
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedText = revuP.Text
                End If
                .ChangeMade = True
            End With

            If VST.optNotificationNewReport Then
                VST.PlaySound(VST.gsNotificationNewReport, 1, 3)
            End If

            ' OK is reached only when every step ran; any exception lands in Catch and gives
            ' Cancel instead.
            Me.DialogResult = DialogResult.OK

        Catch ex As Exception
            VST.SetMessage(ex)
            Me.DialogResult = DialogResult.Cancel
        Finally
            If ActiveBook IsNot Nothing Then ActiveBook.vspBook.ResumeLayout()
            ' The dialog closes whatever happened, so a failed run cannot be retried from it.
            Me.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Fills the chart with the factor map named by typemap: "a x b" (as SetBiplotAxis writes it)
    ''' plots axis a across and axis b up; an entry ending in a number k, like
    ''' "Biplot 1", is the plane k x k+1. Main rows, main categories, supplementary rows and
    ''' supplementary categories are drawn as ResolvePlot chose, in the order of the label list. A
    ''' group whose labels are shown gets one series per point, named after the point, so the
    ''' legend names it; any other group is one series named after the group. Returns False, with
    ''' the chart disposed, when typemap names no computed pair of axes; a pair beyond NF is noted
    ''' in the report.
    ''' </summary>
    Private Function setupData(ByVal fcht As frmChart, ByVal rtf As RichTextBox, ByVal iFactors As Double()(), ByVal jFactors As Double()(), ByVal typemap As String) As Boolean
        ' "1 x 2" splits into " 1 " and " 2 ", which IsNumeric and CInt accept. "Biplot 1" holds
        ' no x, so it goes to the second form.
        Dim tAxis() As String = typemap.ToLower.Split("x"c)
        Dim ax, ay, k, i, first, count As Integer
        If tAxis.Length = 2 AndAlso IsNumeric(tAxis(0)) AndAlso IsNumeric(tAxis(1)) Then
            ax = CInt(tAxis(0)) : ay = CInt(tAxis(1))
        Else
            ' The last space-separated word is the first axis. For example, "Biplot 1" gives ax =
            ' 1 and ay = 2.
            tAxis = typemap.Trim.Split(" "c)
            If Not IsNumeric(tAxis(tAxis.Length - 1)) Then fcht.Dispose() : Return False
            ax = CInt(tAxis(tAxis.Length - 1)) : ay = ax + 1
        End If
        ' Axis numbers start at 1 and may not exceed m_Info.nf. With nf = 1, "Biplot 1" asks for
        ' axis 2, so it is refused and noted in the report.
        If ax < 1 OrElse ay < 1 OrElse ax > m_Info.nf OrElse ay > m_Info.nf Then
            With rtf
                .SelectionStart = .TextLength
                .SelectedText = vbCrLf & VST.mainres.GetString("multivariate.plot.factor") & " " & typemap & " : NF = " & m_Info.nf & vbCrLf
            End With
            fcht.Dispose()
            Return False
        End If
        ' The four arrays are indexed by group k: main rows, main categories, supplementary rows,
        ' supplementary categories.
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
                ' Any series left from a chart template is removed from both chart groups before
                ' the new points are added.
                .ChartGroups(0).ChartData.SeriesList.Clear()
                .ChartGroups(1).ChartData.SeriesList.Clear()
                .ChartArea.AxisX.Text = ax & "#F"
                .ChartArea.AxisY.Text = ay & "#F"
                .ChartArea.AxisY2.Visible = False
                .ChartArea.AxisX.GridMajor.Visible = True
                .ChartArea.AxisY.GridMajor.Visible = True
                For k = 0 To 3
                    ' Rows are iFactors from index 0 (main) and nip (supp); categories are
                    ' jFactors from 0 and njp.
                    Select Case k
                        ' Rows read iFactors and rnames, categories read jFactors and cnames;
                        ' first and count pick the main or supplementary slice.
                        Case 0 : tOn = (m_IPlot And STAT.SelectPoint.Main) <> 0 : tMap = iFactors : tNames = m_Info.rnames : first = 0 : count = m_Info.nip
                        Case 1 : tOn = (m_JPlot And STAT.SelectPoint.Main) <> 0 : tMap = jFactors : tNames = m_Info.cnames : first = 0 : count = m_Info.njp
                        Case 2 : tOn = (m_IPlot And STAT.SelectPoint.Supp) <> 0 : tMap = iFactors : tNames = m_Info.rnames : first = m_Info.nip : count = m_Info.nis
                        Case 3 : tOn = (m_JPlot And STAT.SelectPoint.Supp) <> 0 : tMap = jFactors : tNames = m_Info.cnames : first = m_Info.njp : count = m_Info.njs
                    End Select
                    ' A group not chosen, or empty, adds no series.
                    If Not tOn OrElse count = 0 Then Continue For
                    ' Per-point series set no colour, so each takes the chart's default colour,
                    ' and the legend shows one entry per point.
                    If CBool(ddbPointLabel.Tag) AndAlso m_ShowLabelCheckedListBox.GetItemChecked(k) Then
                        For i = first To first + count - 1
                            tSerie = .ChartGroups(0).ChartData.SeriesList.AddNewSeries
                            tSerie.Label = tNames(i)
                            ' Axis numbers are 1-based while the arrays are 0-based, hence ax - 1
                            ' and ay - 1.
                            tSerie.X.CopyDataIn(New Double() {tMap(ax - 1)(i)})
                            tSerie.Y.CopyDataIn(New Double() {tMap(ay - 1)(i)})
                            tSerie.LineStyle.Pattern = LinePatternEnum.None
                            tSerie.SymbolStyle.Shape = tShape(k)
                            tSerie.SymbolStyle.Size = 6
                        Next
                    Else
                        Dim tX(count - 1), tY(count - 1) As Double
                        ' Only the block's slice, starting at first, is copied into the group
                        ' series.
                        Array.Copy(tMap(ax - 1), first, tX, 0, count)
                        Array.Copy(tMap(ay - 1), first, tY, 0, count)
                        tSerie = .ChartGroups(0).ChartData.SeriesList.AddNewSeries
                        tSerie.Label = VST.mainres.GetString(tGroup(k))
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
                ' The function then falls through and returns the default False, so the caller
                ' skips this chart.
                fcht.Dispose()
                VST.SetMessage(ex)
            End Try
        End With
    End Function

End Class
