' Runs a correspondence analysis when the dialog's OK button is pressed, on data from the active
' sheet of the active book. The data is either a cross-tabulation of two categorical columns or a
' table of numeric columns. The handler checks the selection and builds the frequency matrix Pij,
' with main rows and columns first and supplementary ones after. From Pij it derives the margins
' and a symmetric matrix that Matrix.Jacobi decomposes, then computes row and column factor
' coordinates from the eigenvalues and vectors. Text output builds up in a private RichTextBox,
' which PrintValue, PrintVector, PrintFactor and setupData also receive, and is finally appended
' to a chosen or new report window. Optional charts and coordinate sheets are produced from FiK
' and FjK, and the shared m_Info record carries sizes and labels to the helpers.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Imports GaldaNex.Library

Partial Public Class frmMultivariateSCA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validation failures and an expired license return before the Try block, so the dialog stays
    ''' open for correction. Every exit after the Try starts, including the Exit Sub calls after a
    ''' failed print helper, passes through Finally, which resumes the book's layout and closes the
    ''' form. DialogResult becomes OK only when the run reaches the end, and Cancel when an
    ''' exception is caught.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' An expired license ends the click with no message and no change to the form.
        If VST.CurrentLicense.Expired() Then
            Exit Sub
        End If

        ' Group 0 is the cross-tabulation mode and needs one row and one column variable. Any
        ' other group is the numeric-table mode and needs at least one main variable. Each failure
        ' shows the same message, switches to the data tab and passes the empty list to
        ' STAT.ActivateTimer, so that list is the one pointed out.
        If exbData.Groups(0).Selected Then
            If lstRow.Items.Count = 0 Then
                tabOptions.SelectedTab = tbpData
                lstVariable.Focus()
                MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
                STAT.ActivateTimer(lstRow)
                Exit Sub
            ElseIf lstColumn.Items.Count = 0 Then
                tabOptions.SelectedTab = tbpData
                lstVariable.Focus()
                MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
                STAT.ActivateTimer(lstColumn)
                Exit Sub
            End If
        ElseIf lstVariableMain.Items.Count = 0 Then
            tabOptions.SelectedTab = tbpData
            lstVariable.Focus()
            MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
            STAT.ActivateTimer(lstVariableMain)
            Exit Sub
        End If

        Dim book As frmBook
        Dim Sheet As SheetView
        Dim i As Integer, j As Integer, k As Integer
        Dim N() As String
        Dim L() As String

        ' In cross-tabulation mode IndexRow and IndexColumn hold sheet column indices, main first
        ' and supplementary second. In numeric mode IndexRow holds sheet row numbers of main rows,
        ' and IndexRowS those of supplementary rows.
        Dim IndexRow As ArrayList
        Dim IndexColumn As ArrayList
        Dim IndexRowS As ArrayList

        ' Nf is the number of factors asked for in cboNumberAxe; it is cut down later to the
        ' number the data can support.
        Dim Nf As Integer
        Dim SuspendedBook As frmBook = Nothing

        Try
            ' The status bar shows the dialog title in upper case followed by " running..."; this
            ' handler does not reset it.
            VST.fMainForm.stbMain.Panels.Item("cbtStatusMsg").Text = Me.Text.Trim.ToUpper & " running..."
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            ' The active child is cast to frmBook, so a child of another type raises an exception
            ' that the Catch reports. Layout is suspended here and resumed in Finally only if a
            ' book was obtained.
            SuspendedBook = CType(VST.fMainForm.ActiveMdiChild, frmBook)
            SuspendedBook.vspBook.SuspendLayout()

            ' revuP is a scratch report that is filled completely before anything reaches the
            ' report window, so a failure part way through leaves the target report untouched.
            Dim revuP As New RichTextBox

            IndexRow = New ArrayList
            IndexColumn = New ArrayList
            IndexRowS = New ArrayList

            ' CInt throws on non-numeric text, and the Catch then reports it.
            Nf = CInt(cboNumberAxe.Text)

            With revuP
                ' The ComboBox only serves as a list of tab stop positions for TabStopConvert: 3,
                ' then 2*i+3 for i = 1 to 10, giving 3, 5, 7 and so on up to 23.
                Dim rtfTabStop As New ComboBox
                rtfTabStop.Items.Add(3)
                For i = 1 To 10
                    rtfTabStop.Items.Add(2 * i + 3)
                Next
                .LoadFile(GaldaNex.Library.RichText.VST.TabStopConvert(rtfTabStop))
                ' A ¤ marker line opens each block this dialog writes, placed before the optional
                ' log header.
                .SelectedText = "¤" & vbCrLf
                If VST.optLogVSTHeader Then
                    .SelectedText = STAT.SetLogHeader() & vbCrLf
                End If

                ' SelectedText inserts at the caret using the current SelectionFont, so each bold
                ' and regular pair styles only the text inserted right after it.
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = ">>>>>>>>>>>>>>>>  " & Me.Text.ToUpper & "  <<<<<<<<<<<<<<<<"
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = vbCrLf & vbCrLf

                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.databook")
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = CType(VST.fMainForm.ActiveMdiChild, frmBook).FileName & vbCrLf

                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.activesheet")
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.SheetName & vbCrLf

                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.variable.selected") & vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)

                ' In cross-tabulation mode only the first item of each list is reported, which
                ' matches the analysis below, since it also reads only Items(0) of each list.
                Dim strOut As String = ""
                If exbData.Groups(0).Selected Then
                    strOut += exbData.Groups(0).Text & vbCrLf
                    strOut += vbTab & VST.mainres.GetString("multivariate.out.row") & CType(lstRow.Items(0), Variable).ColumnLabel & vbCrLf
                    strOut += vbTab & VST.mainres.GetString("multivariate.out.column") & CType(lstColumn.Items(0), Variable).ColumnLabel & vbCrLf
                    If lstRowSupp.Items.Count > 0 Then
                        strOut += vbTab & VST.mainres.GetString("multivariate.out.row.supp") & CType(lstRowSupp.Items(0), Variable).ColumnLabel & vbCrLf
                    End If
                    If lstColumnSupp.Items.Count > 0 Then
                        strOut += vbTab & VST.mainres.GetString("multivariate.out.column.supp") & CType(lstColumnSupp.Items(0), Variable).ColumnLabel & vbCrLf
                    End If
                Else
                    strOut += exbData.Groups(1).Text & vbCrLf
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
                End If
                .SelectedText = strOut
                strOut = ""
            End With

            Sheet = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
            Dim pOutputInfo As String = ""

            ' nLig is the number of sheet rows to scan. With data in rows 0 to 49 the last
            ' non-empty row is 49, so nLig is 50.
            Dim nLig As Integer = Sheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

            Dim IndexInt As Integer
            Dim IndexColumnInt As Integer
            Dim Offset As Integer
            Dim RowLevels() As String
            Dim ColumnLevels() As String

            Dim RowVariable As Variable
            Dim ColumnVariable As Variable

            Dim p_oChart As frmChart

            ' RowSupp and ColSupp count supplementary rows and columns. They start at zero, so N1
            ' = Ni and N2 = Nj when no supplementary items are chosen.
            Dim RowSupp As Integer
            Dim ColSupp As Integer

            ' Pij is jagged, Pij(row)(column). Main rows 0 to N1-1 come before supplementary rows,
            ' and main columns 0 to N2-1 before supplementary columns; every later loop relies on
            ' this ordering.
            Dim Pij()() As Double

            Dim Ni As Integer
            Dim Nj As Integer

            Dim Coeff As Double

            Dim N1 As Integer
            Dim N2 As Integer
            Dim MaxAxe As Integer

            ' Cross-tabulation mode. Row labels N and column labels L are the level lists of the
            ' chosen variables: the variable's own Levels for categorical columns, otherwise
            ' levels scanned from the sheet.
            If exbData.Groups(0).Selected Then
                RowVariable = CType(lstRow.Items(0), Variable)
                IndexRow.Add(RowVariable.ColumnIndex)
                If RowVariable.IsCategory Then
                    RowLevels = RowVariable.Levels
                Else
                    RowLevels = STAT.GetColumnLevels(CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, RowVariable.ColumnIndex)
                End If
                ' ReDim Preserve on the still unassigned N simply creates an array of the needed
                ' size.
                ReDim Preserve N(RowLevels.Length - 1)
                Array.Copy(RowLevels, 0, N, 0, RowLevels.Length)
                ' Supplementary row levels are appended after the main ones. Example: main levels
                ' A, B, C and supplementary levels X, Y give N = {A, B, C, X, Y}, Ni = 5, RowSupp
                ' = 2 and N1 = 3.
                If lstRowSupp.Items.Count > 0 Then
                    RowVariable = CType(lstRowSupp.Items(0), Variable)
                    IndexRow.Add(RowVariable.ColumnIndex)
                    If RowVariable.IsCategory Then
                        RowLevels = RowVariable.Levels
                    Else
                        RowLevels = STAT.GetColumnLevels(CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, RowVariable.ColumnIndex)
                    End If
                    RowSupp = RowLevels.Length
                    Offset = N.Length
                    ReDim Preserve N(N.Length + RowLevels.Length - 1)
                    Array.Copy(RowLevels, 0, N, Offset, RowLevels.Length)
                End If
                Ni = N.Length
                N1 = Ni - RowSupp
                ColumnVariable = CType(lstColumn.Items(0), Variable)
                IndexColumn.Add(ColumnVariable.ColumnIndex)
                If ColumnVariable.IsCategory Then
                    ColumnLevels = ColumnVariable.Levels
                Else
                    ColumnLevels = STAT.GetColumnLevels(CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, ColumnVariable.ColumnIndex)
                End If
                ' Column labels follow the same pattern: main levels first, supplementary levels
                ' appended, and N2 is the count of main levels.
                ReDim Preserve L(ColumnLevels.Length - 1)
                Array.Copy(ColumnLevels, 0, L, 0, ColumnLevels.Length)
                If lstColumnSupp.Items.Count > 0 Then
                    ColumnVariable = CType(lstColumnSupp.Items(0), Variable)
                    IndexColumn.Add(ColumnVariable.ColumnIndex)
                    If ColumnVariable.IsCategory Then
                        ColumnLevels = ColumnVariable.Levels
                    Else
                        ColumnLevels = STAT.GetColumnLevels(CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, ColumnVariable.ColumnIndex)
                    End If
                    ColSupp = ColumnLevels.Length
                    Offset = L.Length
                    ReDim Preserve L(L.Length + ColumnLevels.Length - 1)
                    Array.Copy(ColumnLevels, 0, L, Offset, ColumnLevels.Length)
                End If
                Nj = L.Length
                N2 = Nj - ColSupp
                ReDim Pij(Ni - 1)
                For i = 0 To Ni - 1
                    ReDim Pij(i)(Nj - 1)
                Next
                ' Each sheet row is counted once for every pairing of a row variable with a column
                ' variable. With a supplementary variable on both sides, one sheet row can add up
                ' to four counts: main by main, main by supplementary, supplementary by main and
                ' supplementary by supplementary.
                For i = 0 To nLig - 1
                    For j = 0 To IndexRow.Count - 1
                        For k = 0 To IndexColumn.Count - 1
                            'SUM
                            Dim Obj As Object = Sheet.GetValue(i, CInt(IndexRow(j)))
                            ' Continue For continues the innermost loop over k, so an empty or
                            ' unlisted value skips only the current pairing. Array.IndexOf returns
                            ' the first matching position, so a value found in both the main and
                            ' supplementary level lists is counted at its main position.
                            If IsNothing(Obj) OrElse Obj.ToString = "" Then Continue For
                            IndexInt = Array.IndexOf(N, Obj.ToString)
                            If IndexInt = -1 Then Continue For
                            Obj = Sheet.GetValue(i, CInt(IndexColumn(k)))
                            If IsNothing(Obj) OrElse Obj.ToString = "" Then Continue For
                            IndexColumnInt = Array.IndexOf(L, Obj.ToString)
                            If IndexColumnInt = -1 Then Continue For
                            Pij(IndexInt)(IndexColumnInt) += 1
                        Next k
                    Next j
                Next i
            Else
                ' Numeric-table mode, where each selected variable becomes a column. ArrayList.Add
                ' returns the index of the added item, which is also used as the slot in L, so L
                ' and IndexColumn stay aligned. Supplementary variables continue the numbering
                ' after the main ones once L has been grown.
                ReDim L(lstVariableMain.Items.Count - 1)
                For Each ColumnVariable In lstVariableMain.Items
                    L(IndexColumn.Add(ColumnVariable.ColumnIndex)) = ColumnVariable.ColumnLabel
                Next
                If lstVariableSupp.Items.Count > 0 Then
                    Nj = L.Length
                    ReDim Preserve L(Nj + lstVariableSupp.Items.Count - 1)
                    For Each ColumnVariable In lstVariableSupp.Items
                        L(IndexColumn.Add(ColumnVariable.ColumnIndex)) = ColumnVariable.ColumnLabel
                    Next
                    ColSupp = lstVariableSupp.Items.Count
                End If
                Nj = IndexColumn.Count
                N2 = Nj - ColSupp
                ' Without a row-type variable, each complete sheet row becomes a main row and
                ' RowSupp stays zero.
                If lstRowType.Items.Count = 0 Then
                    Dim MySheet As New SheetView
                    MySheet.RowCount = nLig
                    MySheet.ColumnCount = Nj
                    'Use GetClip in order to get the good values according to Low Memory Usage option 
                    For i = 0 To IndexColumn.Count - 1
                        ' With -1 for the row and the row count, each selected sheet column is
                        ' copied whole into column i of the scratch sheet. The scratch sheet is
                        ' then cut back to its last non-empty row.
                        MySheet.SetClip(-1, i, -1, 1, Sheet.GetClip(-1, CInt(IndexColumn(i)), -1, 1))
                    Next
                    MySheet.RowCount = MySheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                    Ni = 0
                    ReDim Pij(MySheet.RowCount - 1)
                    For i = 0 To MySheet.RowCount - 1
                        ReDim Pij(i)(Nj - 1)
                    Next
                    ' N gets one spare slot here and is trimmed to the number of kept rows after
                    ' the loop.
                    ReDim N(MySheet.RowCount)
                    For i = 0 To MySheet.RowCount - 1
                        For j = 0 To IndexColumn.Count - 1
                            Dim Obj As Object = MySheet.GetValue(i, j)
                            ' A row with any empty selected cell is dropped by jumping past the
                            ' increment of Ni, so the next kept row reuses slot Ni and overwrites
                            ' what was written. Val turns the cell into a Double, giving 0 for
                            ' text that does not start with a number.
                            If IsNothing(Obj) OrElse Obj.ToString = "" Then
                                GoTo NextRow2
                            End If
                            Pij(Ni)(j) = Val(Obj)
                        Next
                        ' The scratch sheet starts at row 0 like the source, so index i also
                        ' addresses the source sheet's row header label.
                        N(Ni) = Sheet.RowHeader.Rows(i).Label
                        Ni = Ni + 1
NextRow2:
                    Next
                    N1 = Ni - RowSupp
                    ReDim Preserve N(Ni - 1)
                Else
                    ' The row-type column is read as one text block, with carriage returns and
                    ' tabs removed, and split on line feeds into one entry per sheet row. A
                    ' trimmed 1 marks a main row, a trimmed 2 a supplementary row, and any other
                    ' value leaves the row out. Example: types 1, 2, 0, 1 give IndexRow = {0, 3}
                    ' and IndexRowS = {1}.
                    ColumnVariable = CType(lstRowType.Items(0), Variable)
                    Dim RowType() As String = Sheet.GetClip(-1, ColumnVariable.ColumnIndex, -1, 1).Replace(vbCr, "").Replace(vbTab, "").Split(New Char() {vbLf})
                    For i = 0 To nLig - 1
                        If RowType(i).Trim = "1" Then
                            IndexRow.Add(i)
                        ElseIf RowType(i).Trim = "2" Then
                            IndexRowS.Add(i)
                        End If
                    Next
                    ' Pij is sized for every typed row even though incomplete rows are skipped;
                    ' rows beyond the final Ni are allocated but never read.
                    Ni = IndexRow.Count + IndexRowS.Count
                    ReDim Pij(Ni - 1)
                    For i = 0 To Ni - 1
                        ReDim Pij(i)(Nj - 1)
                    Next
                    ' N1 counts kept main rows and RowSupp kept supplementary rows. Supplementary
                    ' rows are written at N1 + RowSupp, right after the last main row, and
                    ' incomplete rows are skipped as in the other branch.
                    ReDim N(Ni)
                    N1 = 0
                    RowSupp = 0
                    For i = 0 To IndexRow.Count - 1
                        For j = 0 To IndexColumn.Count - 1
                            Dim Obj As Object = Sheet.GetValue(CInt(IndexRow(i)), CInt(IndexColumn(j)))
                            If IsNothing(Obj) OrElse Obj.ToString = "" Then
                                GoTo NextRow
                            End If
                            Pij(N1)(j) = Val(Obj)
                        Next
                        N(N1) = Sheet.RowHeader.Rows(CInt(IndexRow(i))).Label
                        N1 = N1 + 1
NextRow:
                    Next
                    For i = 0 To IndexRowS.Count - 1
                        For j = 0 To IndexColumn.Count - 1
                            Dim Obj As Object = Sheet.GetValue(CInt(IndexRowS(i)), CInt(IndexColumn(j)))
                            If IsNothing(Obj) OrElse Obj.ToString = "" Then
                                GoTo NextRowS
                            End If
                            Pij(N1 + RowSupp)(j) = Val(Obj)
                        Next
                        N(N1 + RowSupp) = Sheet.RowHeader.Rows(CInt(IndexRowS(i))).Label
                        RowSupp = RowSupp + 1
NextRowS:
                    Next
                    Ni = N1 + RowSupp
                    ReDim Preserve N(Ni - 1)
                End If
            End If
            ' The factor count is bounded by one less than the smaller of the main row and main
            ' column counts. Example: 4 main rows and 3 main columns give MaxAxe = 2, so a request
            ' for 5 axes becomes Nf = 2.
            MaxAxe = Math.Min(N1 - 1, N2 - 1)
            Nf = Math.Min(Nf, MaxAxe)

            ' This dimension line stays in pOutputInfo and is written out with the first
            ' statistics section that is checked. That works because each section appends to the
            ' buffer before sending it to revuP.
            pOutputInfo &= vbCrLf & vbCrLf & vbTab

            pOutputInfo &= "NI" & vbTab & "NJ" & vbTab & "NIS" & vbTab & "NJS" & vbTab & "NF" & vbTab

            pOutputInfo &= vbCrLf & vbTab

            pOutputInfo &= Ni & vbTab & Nj & vbTab & RowSupp & vbTab & ColSupp & vbTab & Nf.ToString & vbTab

            Dim Sum_II As Double
            Dim Sum_OVERALL As Double

            Dim Sum_I(Ni - 1) As Double
            Dim Sum_J(Nj - 1) As Double

            ' sT is an Nj by Nj matrix, but only its top-left N2 by N2 block is filled and passed
            ' to Jacobi.
            Dim sT(Nj - 1)() As Double
            For j = 0 To Nj - 1
                ReDim sT(j)(Nj - 1)
            Next
            ' NewVariance receives the eigenvalues from Matrix.Jacobi and is sized Nj + 1, one
            ' more than the row count of sT.
            Dim NewVariance(Nj) As Double

            ' For each main row, Sum_I totals the main columns only, Sum_II adds up the main
            ' block's grand total, and the lower triangle of sT gathers Pij*Pik/Sum_I. Sum_J adds
            ' main rows only but covers all Nj columns, so supplementary columns get margins
            ' without entering the main analysis. A main row whose main-column total is zero makes
            ' the division here produce NaN.
            For IndexI = 0 To N1 - 1
                For IndexJ = 0 To N2 - 1
                    Sum_I(IndexI) += Pij(IndexI)(IndexJ)
                Next
                Sum_II += Sum_I(IndexI)
                For IndexJ = 0 To N2 - 1
                    For IndexK = 0 To IndexJ
                        sT(IndexJ)(IndexK) += Pij(IndexI)(IndexJ) * Pij(IndexI)(IndexK) / Sum_I(IndexI)
                    Next IndexK
                Next IndexJ
                For IndexJ = 0 To Nj - 1
                    Sum_J(IndexJ) += Pij(IndexI)(IndexJ)
                Next IndexJ
            Next IndexI

            ' Supplementary rows get totals over main columns only, and these feed neither Sum_II,
            ' Sum_J nor sT.
            For IndexI = N1 To Ni - 1
                For IndexJ = 0 To N2 - 1
                    Sum_I(IndexI) += Pij(IndexI)(IndexJ)
                Next IndexJ
            Next

            ' Each filled entry is divided by the square root of its two column totals and
            ' mirrored into the upper triangle, so the block given to Jacobi is symmetric. The
            ' result is sT(j)(k) = sum over i of Pij*Pik / (Sum_I(i) * sqrt(Sum_J(j) * Sum_J(k))).
            For IndexI = 0 To N2 - 1
                For IndexJ = 0 To IndexI
                    sT(IndexI)(IndexJ) = sT(IndexI)(IndexJ) / Math.Sqrt(Sum_J(IndexI) * Sum_J(IndexJ))
                    sT(IndexJ)(IndexI) = sT(IndexI)(IndexJ)
                Next IndexJ
            Next IndexI

            ' m_Info carries the sizes, grand total and label arrays to the print helpers and the
            ' coordinate sheets. nip and njp are the main counts and nis and njs the supplementary
            ' counts, matching the ordering used in Pij, N and L.
            m_Info.nf = Nf
            m_Info.ni = Ni
            m_Info.nip = Ni - RowSupp
            m_Info.nis = RowSupp
            m_Info.nj = Nj
            m_Info.njp = Nj - ColSupp
            m_Info.njs = ColSupp
            m_Info.sum = Sum_II
            m_Info.rnames = N
            m_Info.cnames = L
            m_Info.hpv = 6

            ' Both boxes checked map to All, a single box to Main or Supp, and neither to None;
            ' the column settings below follow the same rule.
            If chkPrintIMain.Checked AndAlso chkPrintISupp.Checked Then
                m_Info.iprint = STAT.SelectPoint.All
            ElseIf chkPrintIMain.Checked AndAlso Not chkPrintISupp.Checked Then
                m_Info.iprint = STAT.SelectPoint.Main
            ElseIf Not chkPrintIMain.Checked AndAlso chkPrintISupp.Checked Then
                m_Info.iprint = STAT.SelectPoint.Supp
            Else
                m_Info.iprint = STAT.SelectPoint.[None]
            End If
            If chkPrintJMain.Checked AndAlso chkPrintJSupp.Checked Then
                m_Info.jprint = STAT.SelectPoint.All
            ElseIf chkPrintJMain.Checked AndAlso Not chkPrintJSupp.Checked Then
                m_Info.jprint = STAT.SelectPoint.Main
            ElseIf Not chkPrintJMain.Checked AndAlso chkPrintJSupp.Checked Then
                m_Info.jprint = STAT.SelectPoint.Supp
            Else
                m_Info.jprint = STAT.SelectPoint.[None]
            End If

            ' The contingency table prints the main block with row totals Sum_I, column totals
            ' Sum_J and grand total Sum_II, all as whole numbers. Supplementary rows and columns
            ' follow as separate tables without totals.
            If chkStatTable.Checked Then
                pOutputInfo &= vbCrLf & vbCrLf & vbCrLf

                pOutputInfo &= VST.mainres.GetString("multivariate.stat.table") & vbCrLf & vbCrLf
                For i = 0 To N2 - 1
                    pOutputInfo &= vbTab & L(i)
                Next
                pOutputInfo &= vbTab & "Total" & vbCrLf
                For i = 0 To N1 - 1
                    pOutputInfo &= N(i)
                    For j = 0 To N2 - 1
                        pOutputInfo &= vbTab & FormatNumber(Pij(i)(j), 0, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                    Next
                    pOutputInfo &= vbTab & FormatNumber(Sum_I(i), 0, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & vbCrLf
                Next
                pOutputInfo &= "Total"
                For j = 0 To N2 - 1
                    pOutputInfo &= vbTab & FormatNumber(Sum_J(j), 0, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                Next
                pOutputInfo &= vbTab & FormatNumber(Sum_II, 0, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)

                If RowSupp > 0 Then
                    pOutputInfo &= vbCrLf & vbCrLf
                    pOutputInfo &= VST.mainres.GetString("multivariate.stat.table.row.supp") & vbCrLf & vbCrLf
                    For j = 0 To N2 - 1
                        pOutputInfo &= vbTab & L(j)
                    Next
                    pOutputInfo &= vbCrLf
                    For i = N1 To Ni - 1
                        pOutputInfo &= N(i)
                        For j = 0 To N2 - 1
                            pOutputInfo &= vbTab & FormatNumber(Pij(i)(j), 0, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                        Next
                        pOutputInfo &= vbCrLf
                    Next i
                End If
                If ColSupp > 0 Then
                    pOutputInfo &= vbCrLf & vbCrLf
                    pOutputInfo &= VST.mainres.GetString("multivariate.stat.table.column.supp") & vbCrLf & vbCrLf
                    For j = N2 To Nj - 1
                        pOutputInfo &= vbTab & L(j)
                    Next
                    pOutputInfo &= vbCrLf
                    For i = 0 To N1 - 1
                        pOutputInfo &= N(i)
                        For j = N2 To Nj - 1
                            pOutputInfo &= vbTab & FormatNumber(Pij(i)(j), 0, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                        Next
                        pOutputInfo &= vbCrLf
                    Next
                End If
                revuP.SelectedText = pOutputInfo
                pOutputInfo = ""
            End If
            ' Row profiles divide each main cell by its row total Sum_I, shown to two decimals.
            If chkStatRowProfile.Checked Then
                pOutputInfo &= vbCrLf & vbCrLf & vbCrLf
                pOutputInfo &= VST.mainres.GetString("multivariate.stat.row.profile") & vbCrLf & vbCrLf
                For j = 0 To N2 - 1
                    pOutputInfo &= vbTab & L(j)
                Next
                pOutputInfo &= vbCrLf
                For i = 0 To N1 - 1
                    pOutputInfo &= N(i)
                    For j = 0 To N2 - 1
                        pOutputInfo &= vbTab & FormatNumber((Pij(i)(j) / Sum_I(i)), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                    Next
                    pOutputInfo &= vbCrLf
                Next
                revuP.SelectedText = pOutputInfo
                pOutputInfo = ""
            End If
            ' Column profiles divide each main cell by its column total Sum_J, shown to two
            ' decimals.
            If chkStatColumnProfile.Checked Then
                pOutputInfo &= vbCrLf & vbCrLf & vbCrLf
                pOutputInfo &= VST.mainres.GetString("multivariate.stat.column.profile") & vbCrLf & vbCrLf
                For j = 0 To N2 - 1
                    pOutputInfo &= vbTab & L(j)
                Next
                pOutputInfo &= vbCrLf
                For i = 0 To N1 - 1
                    pOutputInfo &= N(i)
                    For j = 0 To N2 - 1
                        pOutputInfo &= vbTab & FormatNumber((Pij(i)(j) / Sum_J(j)), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                    Next
                    pOutputInfo &= vbCrLf
                Next
                revuP.SelectedText = pOutputInfo
                pOutputInfo = ""
            End If
            ' Expected frequency is Sum_I(i) * Sum_J(j) / Sum_II. Example: row total 40, column
            ' total 50 and grand total 200 give 10.
            If chkStatExpectedFreq.Checked Then
                pOutputInfo &= vbCrLf & vbCrLf & vbCrLf
                pOutputInfo &= VST.mainres.GetString("multivariate.stat.expectedfreq") & vbCrLf & vbCrLf
                For j = 0 To N2 - 1
                    pOutputInfo &= vbTab & L(j)
                Next
                pOutputInfo &= vbCrLf
                For i = 0 To N1 - 1
                    pOutputInfo &= N(i)
                    For j = 0 To N2 - 1
                        pOutputInfo &= vbTab & FormatNumber((Sum_I(i) * Sum_J(j) / Sum_II), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                    Next
                    pOutputInfo &= vbCrLf
                Next
                revuP.SelectedText = pOutputInfo
                pOutputInfo = ""
            End If
            ' Observed minus expected: with the example above and an observed count of 20, this
            ' prints 10.00.
            If chkStatObsExpFreq.Checked Then
                pOutputInfo &= vbCrLf & vbCrLf & vbCrLf
                pOutputInfo &= VST.mainres.GetString("multivariate.stat.obsexpfreq") & vbCrLf & vbCrLf
                For j = 0 To N2 - 1
                    pOutputInfo &= vbTab & L(j)
                Next
                pOutputInfo &= vbCrLf
                For i = 0 To N1 - 1
                    pOutputInfo &= N(i)
                    For j = 0 To N2 - 1
                        pOutputInfo &= vbTab & FormatNumber((Pij(i)(j) - Sum_I(i) * Sum_J(j) / Sum_II), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                    Next
                    pOutputInfo &= vbCrLf
                Next
                revuP.SelectedText = pOutputInfo
                pOutputInfo = ""
            End If
            ' Each cell's chi-square contribution is (observed - expected)^2 / expected, to three
            ' decimals. With observed 20 and expected 10 this is 100 / 10 = 10.
            If chkStatChi2Value.Checked Then
                pOutputInfo &= vbCrLf & vbCrLf & vbCrLf
                pOutputInfo &= VST.mainres.GetString("multivariate.stat.chi2") & vbCrLf & vbCrLf
                For j = 0 To N2 - 1
                    pOutputInfo &= vbTab & L(j)
                Next
                pOutputInfo &= vbCrLf
                For i = 0 To N1 - 1
                    pOutputInfo &= N(i)
                    For j = 0 To N2 - 1
                        pOutputInfo &= vbTab & FormatNumber((((Pij(i)(j) - Sum_I(i) * Sum_J(j) / Sum_II) ^ 2) / (Sum_I(i) * Sum_J(j) / Sum_II)), 3, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                    Next
                    pOutputInfo &= vbCrLf
                Next
                revuP.SelectedText = pOutputInfo
                pOutputInfo = ""
            End If
            ' SumInertia is the total chi-square of the main block, and each cell is shown as its
            ' share in percent, rounded to a whole number. A contribution of 10 out of a total of
            ' 40 prints as 25.
            If chkStatRelativeInertia.Checked Then
                pOutputInfo &= vbCrLf & vbCrLf & vbCrLf
                pOutputInfo &= VST.mainres.GetString("multivariate.stat.inertia") & vbCrLf & vbCrLf
                Dim SumInertia As Double = 0.0
                For i = 0 To N1 - 1
                    For j = 0 To N2 - 1
                        SumInertia += (((Pij(i)(j) - Sum_I(i) * Sum_J(j) / Sum_II) ^ 2) / (Sum_I(i) * Sum_J(j) / Sum_II))
                    Next
                Next
                For j = 0 To N2 - 1
                    pOutputInfo &= vbTab & L(j)
                Next
                pOutputInfo &= vbCrLf
                For i = 0 To N1 - 1
                    pOutputInfo &= N(i)
                    For j = 0 To N2 - 1
                        pOutputInfo &= vbTab & FormatNumber(((((Pij(i)(j) - Sum_I(i) * Sum_J(j) / Sum_II) ^ 2) / (Sum_I(i) * Sum_J(j) / Sum_II)) / SumInertia * 100), 0, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
                    Next
                    pOutputInfo &= vbCrLf
                Next
                revuP.SelectedText = pOutputInfo
                pOutputInfo = ""
            End If
            ' Jacobi works on the N2 by N2 block with a tolerance of 1e-7, filling NewVariance and
            ' rewriting sT. The factor code below reads sT(i)(k) as component i of axis k. The
            ' first eigenvalue is kept in Coeff for PrintValue, and both arrays are shifted left
            ' by one so index 0 refers to the following axis.
            Matrix.Jacobi(sT, NewVariance, N2, 0.0000001)
            Coeff = NewVariance(0)
            Array.Copy(NewVariance, 1, NewVariance, 0, NewVariance.Length - 1)
            For IndexI = 0 To Nj - 1
                Array.Copy(sT(IndexI), 1, sT(IndexI), 0, Nj - 1)
            Next
            ' Sum_OVERALL adds the first MaxAxe eigenvalues after the shift and goes to PrintValue
            ' with Coeff.
            For IndexI = 0 To MaxAxe - 1
                Sum_OVERALL += NewVariance(IndexI)
            Next
            ' A False result from any print helper leaves the sub. Finally still closes the form,
            ' but DialogResult is not set to OK and nothing is sent to the report window.
            If Not PrintValue(revuP, Sum_OVERALL, NewVariance, MaxAxe, Coeff) Then
                Exit Sub
            End If
            If chkPrintVector.Checked Then
                If Not PrintVector(revuP, m_Info, sT) Then
                    Exit Sub
                End If
            End If

            ' FiK and FjK are indexed (axis)(point): FiK covers all Ni rows and FjK all Nj
            ' columns, each for the Nf retained axes.
            Dim FiK(Nf - 1)() As Double
            For IndexK = 0 To Nf - 1
                ReDim FiK(IndexK)(Ni - 1)
            Next
            Dim FjK(Nf - 1)() As Double
            For IndexK = 0 To Nf - 1
                ReDim FjK(IndexK)(Nj - 1)
            Next

            ' Main column coordinates come straight from the eigenvectors: the component times
            ' sqrt(eigenvalue * Sum_II / Sum_J).
            For IndexI = 0 To N2 - 1
                For IndexK = 0 To Nf - 1
                    FjK(IndexK)(IndexI) = sT(IndexI)(IndexK) * Math.Sqrt(NewVariance(IndexK) * Sum_II / Sum_J(IndexI))
                Next
            Next
            ' Coordinates for main and supplementary rows alike are sums of main column
            ' coordinates weighted by the row profile Pij/Sum_I, divided by sqrt(eigenvalue). This
            ' needs the main-column FjK values finished first.
            For IndexJ = 0 To Ni - 1
                For IndexI = 0 To N2 - 1
                    For IndexK = 0 To Nf - 1
                        FiK(IndexK)(IndexJ) += FjK(IndexK)(IndexI) * Pij(IndexJ)(IndexI) / Sum_I(IndexJ) / Math.Sqrt(NewVariance(IndexK))
                    Next
                Next
            Next
            ' Supplementary columns are placed last from the finished row coordinates, using main
            ' rows weighted by Pij/Sum_J and the same sqrt(eigenvalue) divisor. This loop must
            ' therefore run after the row computation.
            For IndexI = N2 To Nj - 1
                For IndexJ = 0 To N1 - 1
                    For IndexK = 0 To Nf - 1
                        FjK(IndexK)(IndexI) += FiK(IndexK)(IndexJ) * Pij(IndexJ)(IndexI) / Sum_J(IndexI) / Math.Sqrt(NewVariance(IndexK))
                    Next
                Next
            Next

            If Not PrintFactor(revuP, m_Info, Pij, NewVariance, FiK, FjK, Sum_I, Sum_J) Then
                Exit Sub
            End If

            'Graphic
            If CBool(ddbPlotSym.Tag) And ResolvePlotSym(m_PlotSymCheckedListBox) Then
                ' The plot option is read from the drop-down button's Tag, and And, unlike
                ' AndAlso, evaluates ResolvePlotSym even when the Tag is False. One chart is made
                ' per cboBiplot entry; for a non-empty entry the Do body runs once. If setupChart
                ' or setupData returns False, the body exits early: the chart is not marked
                ' changed or added to ChartList but still receives the subject and title.
                For Each gh As String In cboBiplot.Items
                    Do
                        p_oChart = VST.fMainForm.NewChart("", False)
                        If Not setupChart(p_oChart) Then Exit Do
                        If Not setupData(p_oChart, revuP, FiK, FjK, gh, Nothing, False, False) Then Exit Do
                        p_oChart.SetChange(True)
                        ChartList.Items.Add(p_oChart)
                    Loop While gh = ""
                    p_oChart.Summary.Subject = "Symmetric Plot"
                    p_oChart.Summary.Title = gh
                Next
            End If
            ' As above, And evaluates ResolvePlotSym even when the Tag is False. The asymmetric
            ' row plot passes NewVariance with the first flag set.
            If CBool(ddbPlotAsymRow.Tag) And ResolvePlotSym(m_PlotAsymRowCheckedListBox) Then
                For Each gh As String In cboBiplot.Items
                    Do
                        p_oChart = VST.fMainForm.NewChart("", False)
                        If Not setupChart(p_oChart) Then Exit Do
                        If Not setupData(p_oChart, revuP, FiK, FjK, gh, NewVariance, True, False) Then Exit Do
                        p_oChart.SetChange(True)
                        ChartList.Items.Add(p_oChart)
                    Loop While gh = ""
                    p_oChart.Summary.Subject = "Asymmetric Row Plot"
                    p_oChart.Summary.Title = gh
                Next
            End If
            ' The asymmetric column plot passes NewVariance with the second flag set, and is
            ' otherwise built like the other two plot kinds.
            If CBool(ddbPlotAsymColumn.Tag) And ResolvePlotSym(m_PlotAsymColumnCheckedListBox) Then
                For Each gh As String In cboBiplot.Items
                    Do
                        p_oChart = VST.fMainForm.NewChart("", False)
                        If Not setupChart(p_oChart) Then Exit Do
                        If Not setupData(p_oChart, revuP, FiK, FjK, gh, NewVariance, False, True) Then Exit Do
                        p_oChart.SetChange(True)
                        ChartList.Items.Add(p_oChart)
                    Loop While gh = ""
                    p_oChart.Summary.Subject = "Asymmetric Column Plot"
                    p_oChart.Summary.Title = gh
                Next
            End If

            ' These two tests only decide whether any coordinate sheet is wanted; if neither is,
            ' control jumps to the report. The same conditions, ResolvePlotSym included, are
            ' evaluated again below.
            If CBool(ddbSavePrincipalCoord.Tag) AndAlso ResolvePlotSym(m_SavePalCheckedListBox) Then
            ElseIf CBool(ddbSaveStandardizedCoord.Tag) AndAlso ResolvePlotSym(m_SaveStdCheckedListBox) Then
            Else
                GoTo JumpForReport
            End If

            ' The target book is the one selected in cboStorage, or a new data book when that item
            ' holds none.
            book = CType(CType(cboStorage.SelectedItem, XData).Data, frmBook)
            If book Is Nothing Then book = VST.fMainForm.NewDataBook(False, 0)

            ' One numeric cell type with seven decimal places is shared by both coordinate sheets.
            Dim cnt As New NumberCellType
            cnt.DecimalPlaces = 7

            If CBool(ddbSavePrincipalCoord.Tag) AndAlso ResolvePlotSym(m_SavePalCheckedListBox) Then
                Dim oSheet As New SheetView
                oSheet.Tag = New Summary(True)
                oSheet.SheetName = VST.mainres.GetString("multivariate.sheet.ppal")
                book.vspBook.Sheets.Add(oSheet)

                ' The new sheet is added to the session tree. The right pane is refreshed only
                ' when the Session pane is pinned and this book's node is selected.
                STAT.InsertSheetTreeNode(oSheet, book, book.vspBook.Sheets.Count - 1, False)
                If VST.fMainForm.dockManager.ControlPanes.Item("Session").Pinned AndAlso STAT.GetBookNodeFrom(book).Selected Then
                    STAT.UpdateRightPane(STAT.GetBookNodeFrom(book))
                End If

                Dim Prefix As String = STAT.ColumnGetFreeSuffixe(oSheet)

                With oSheet
                    ' The column count follows the number typed in cboNumberAxe, but labels and
                    ' values fill only the first m_Info.nf columns. That can be fewer after the
                    ' MaxAxe limit.
                    .ColumnCount = CInt(cboNumberAxe.Text)
                    .RowCount = 0
                    .Columns(-1).CellType = cnt

                    For i = 0 To m_Info.nf - 1
                        .ColumnHeader.Columns(i).Label = (i + 1).ToString & "#F"
                    Next

                    ' Blocks are appended in a fixed order: main rows, supplementary rows, main
                    ' columns, then supplementary columns, each included according to m_IPlot or
                    ' m_JPlot. Start records where each block begins, and supplementary labels and
                    ' coordinates are offset by nip or njp.
                    Dim Start As Integer
                    If m_IPlot = STAT.SelectPoint.Main OrElse m_IPlot = STAT.SelectPoint.All Then
                        Start = .RowCount
                        .RowCount += m_Info.nip
                        For i = 0 To m_Info.nip - 1
                            .RowHeader.Rows(i + Start).Label = m_Info.rnames(i)
                            For j = 0 To m_Info.nf - 1
                                .SetValue(i + Start, j, FiK(j)(i))
                            Next
                        Next
                    End If
                    If m_IPlot = STAT.SelectPoint.Supp OrElse m_IPlot = STAT.SelectPoint.All Then
                        Start = .RowCount
                        .RowCount += m_Info.nis
                        For i = 0 To m_Info.nis - 1
                            .RowHeader.Rows(i + Start).Label = m_Info.rnames(i + m_Info.nip)
                            For j = 0 To m_Info.nf - 1
                                .SetValue(i + Start, j, FiK(j)(i + m_Info.nip))
                            Next
                        Next
                    End If
                    If m_JPlot = STAT.SelectPoint.Main OrElse m_JPlot = STAT.SelectPoint.All Then
                        Start = .RowCount
                        .RowCount += m_Info.njp
                        For i = 0 To m_Info.njp - 1
                            .RowHeader.Rows(i + Start).Label = m_Info.cnames(i)
                            For j = 0 To m_Info.nf - 1
                                .SetValue(i + Start, j, FjK(j)(i))
                            Next
                        Next
                    End If
                    If m_JPlot = STAT.SelectPoint.Supp OrElse m_JPlot = STAT.SelectPoint.All Then
                        Start = .RowCount
                        .RowCount += m_Info.njs
                        For i = 0 To m_Info.njs - 1
                            .RowHeader.Rows(i + Start).Label = m_Info.cnames(i + m_Info.njp)
                            For j = 0 To m_Info.nf - 1
                                .SetValue(i + Start, j, FjK(j)(i + m_Info.njp))
                            Next
                        Next
                    End If
                    ' The row header column is widened to fit the longest label written.
                    .RowHeader.Columns(0).Width = .RowHeader.Columns(0).GetPreferredWidth()
                End With

            End If
            ' Standardized coordinates are the principal ones divided by the square root of the
            ' axis eigenvalue. A principal value of 0.6 on an axis with eigenvalue 0.09 becomes
            ' 0.6 / 0.3 = 2.
            If CBool(ddbSaveStandardizedCoord.Tag) AndAlso ResolvePlotSym(m_SaveStdCheckedListBox) Then
                Dim oSheet As New SheetView
                oSheet.Tag = New Summary(True)
                oSheet.SheetName = VST.mainres.GetString("multivariate.sheet.std")
                book.vspBook.Sheets.Add(oSheet)

                STAT.InsertSheetTreeNode(oSheet, book, book.vspBook.Sheets.Count - 1, False)
                If VST.fMainForm.dockManager.ControlPanes.Item("Session").Pinned AndAlso STAT.GetBookNodeFrom(book).Selected Then
                    STAT.UpdateRightPane(STAT.GetBookNodeFrom(book))
                End If

                Dim Prefix As String = STAT.ColumnGetFreeSuffixe(oSheet)

                With oSheet
                    .ColumnCount = CInt(Me.cboNumberAxe.Text)
                    .RowCount = 0
                    .Columns(-1).CellType = cnt

                    For i = 0 To m_Info.nf - 1
                        .ColumnHeader.Columns(i).Label = (i + 1).ToString & "#F"
                    Next

                    Dim Start As Integer
                    If m_IPlot = STAT.SelectPoint.Main OrElse m_IPlot = STAT.SelectPoint.All Then
                        Start = .RowCount
                        .RowCount += m_Info.nip
                        For i = 0 To m_Info.nip - 1
                            .RowHeader.Rows(i + Start).Label = m_Info.rnames(i)
                            For j = 0 To m_Info.nf - 1
                                .SetValue(i + Start, j, FiK(j)(i) / Math.Sqrt(NewVariance(j)))
                            Next
                        Next
                    End If
                    If m_IPlot = STAT.SelectPoint.Supp OrElse m_IPlot = STAT.SelectPoint.All Then
                        Start = .RowCount
                        .RowCount += m_Info.nis
                        For i = 0 To m_Info.nis - 1
                            .RowHeader.Rows(i + Start).Label = m_Info.rnames(i + m_Info.nip)
                            For j = 0 To m_Info.nf - 1
                                .SetValue(i + Start, j, FiK(j)(i + m_Info.nip) / Math.Sqrt(NewVariance(j)))
                            Next
                        Next
                    End If
                    If m_JPlot = STAT.SelectPoint.Main OrElse m_JPlot = STAT.SelectPoint.All Then
                        Start = .RowCount
                        .RowCount += m_Info.njp
                        For i = 0 To m_Info.njp - 1
                            .RowHeader.Rows(i + Start).Label = m_Info.cnames(i)
                            For j = 0 To m_Info.nf - 1
                                .SetValue(i + Start, j, FjK(j)(i) / Math.Sqrt(NewVariance(j)))
                            Next
                        Next
                    End If
                    If m_JPlot = STAT.SelectPoint.Supp OrElse m_JPlot = STAT.SelectPoint.All Then
                        Start = .RowCount
                        .RowCount += m_Info.njs
                        For i = 0 To m_Info.njs - 1
                            .RowHeader.Rows(i + Start).Label = m_Info.cnames(i + m_Info.njp)
                            For j = 0 To m_Info.nf - 1
                                .SetValue(i + Start, j, FjK(j)(i + m_Info.njp) / Math.Sqrt(NewVariance(j)))
                            Next
                        Next
                    End If
                    .RowHeader.Columns(0).Width = .RowHeader.Columns(0).GetPreferredWidth()
                End With
            End If

            ' The last sheet, the most recently added coordinate sheet, becomes active and is
            ' flagged as changed before the book is shown.
            With book
                .Activate()
                .vspBook.ActiveSheet = .vspBook.Sheets(.vspBook.Sheets.Count - 1)
                .SetChange(True, book, .vspBook.Sheets(.vspBook.Sheets.Count - 1))
                .Show()
            End With

' The report goes to the window chosen in cboWindow, or to a new report when that item holds none.
JumpForReport:
            revuP.SelectedText = vbCrLf
            Report = CType(CType(cboWindow.SelectedItem, XData).Data, frmReport)
            If Report Is Nothing Then Report = VST.fMainForm.NewReport(False)

            With Report
                ' In RTF mode the whole scratch text is selected and indented on both sides by 567
                ' * LeftMargin / 10, for example 1134 for a LeftMargin of 20. It is then boxed by
                ' STAT.BoxRtf and appended; otherwise plain text is appended at the end of the
                ' report.
                If VST.optReportRTF Then
                    revuP.SelectionStart = 0
                    revuP.SelectionLength = Len(revuP.Rtf)
                    revuP.SelectionIndent = CShort(567 * .LeftMargin / 10)
                    revuP.SelectionRightIndent = CShort(567 * .LeftMargin / 10)
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedRtf = STAT.BoxRtf(revuP)
                Else
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedText = revuP.Text
                End If
                .ChangeMade = True
            End With

            ' The notification sound plays only when that option is enabled.
            If VST.optNotificationNewReport Then
                VST.PlaySound(VST.gsNotificationNewReport, 1, 3)
            End If

            Me.DialogResult = DialogResult.OK

        Catch ex As Exception

            ' The exception is reported through VST.SetMessage. revuP is appended to the report
            ' only near the end, so an exception before that point leaves the report unchanged.
            VST.SetMessage(ex)
            Me.DialogResult = DialogResult.Cancel

        Finally
            ' Finally runs on every exit from the Try, so the suspended layout is resumed and the
            ' form is closed however the Try ends.
            If SuspendedBook IsNot Nothing Then SuspendedBook.vspBook.ResumeLayout()
            Me.Close()
        End Try

    End Sub

End Class
