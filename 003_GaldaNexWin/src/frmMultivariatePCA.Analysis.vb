' Runs a principal component analysis on the active data book's sheet when the dialog's OK button
' is pressed and appends the results to a report. The handler copies the selected main and
' supplementary columns into a working sheet, keeps only rows with no empty cell, and splits them
' into main and supplementary rows when a row-type column is chosen. It centres the main columns
' on the main rows (and scales them by standard deviation in the correlation model) and
' accumulates their cross-product matrix, which Matrix.Jacobi turns into eigenvalues and
' eigenvectors. From these it derives row scores and column coordinates, which go to the print
' helpers, optional charts and an optional results sheet. Shared form state (m_Info, m_IPlot,
' m_JPlot, ChartList, Report) carries the sizes, names and choices between these steps.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports GaldaNex.Library.RichText
Imports FarPoint.Win.Spread.Model
Imports System.Text
Imports GaldaNex.Library
Imports GaldaNex.Imaging
Imports C1.Win.C1Chart
Imports GaldaNex.XType.Math
Imports GaldaNex.XType
Imports GaldaNex.SpreadSheet
Imports GaldaNex.DBEngine


Partial Public Class frmMultivariatePCA
    Inherits System.Windows.Forms.Form

#Region "OK"
    ''' <summary>
    ''' Validates the selection, builds the rich-text output, runs the whole analysis and always
    ''' closes the form in Finally, whether it succeeded, stopped early or failed.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' An expired licence leaves the dialog open and does nothing else.
        If VST.CurrentLicense.Expired = True Then Exit Sub
        ' At least one main variable is needed, because the cross-product matrix is built from
        ' main columns only.
        If lstVariableMain.Items.Count = 0 Then
            tabOptions.SelectedTab = tbpData
            lstVariable.Focus()
            MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
            ActivateTimer(lstVariableMain)
            Exit Sub
        End If
        ' Kept outside the Try so Finally can resume layout; it stays Nothing if the cast below
        ' throws, and the resume is then skipped.
        Dim SuspendedBook As frmBook = Nothing
        Try
            '\\Set up status message
            VST.fMainForm.stbMain.Panels("cbtStatusMsg").Text = Me.Text.Trim.ToUpper & " running..."
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            ' Throws, and so goes to the Catch, when the active MDI child is not a data book.
            SuspendedBook = DirectCast(VST.fMainForm.ActiveMdiChild, frmBook)
            SuspendedBook.vspBook.SuspendLayout()
            Dim vrtResult As New System.Windows.Forms.RichTextBox
            Dim MainRows As New ArrayList()
            Dim SuppRows As New ArrayList()
            ' A non-numeric axis count throws here and ends in the Catch with a Cancel result.
            Dim nf As Integer = CInt(cboNumberAxe.Text)
            Dim VarNames As New ArrayList()
            Dim i As Integer
            With vrtResult
                '\\*******************************************************************************************
                '\\Formats the output
                '\\*******************************************************************************************
                Dim fontFormat As New System.Windows.Forms.ComboBox
                ' The loop adds the sizes 3, then 5, 7, … 23 (2*i+3 for i = 1 to 10), giving
                ' eleven entries in all.
                fontFormat.Items.Add(3)
                For i = 1 To 10
                    fontFormat.Items.Add(2 * i + 3)
                Next
                ' Output starts from the file that TabStopConvert builds from those sizes; later
                ' text is added at the caret through SelectedText.
                .LoadFile(GaldaNex.Library.RichText.VST.TabStopConvert(fontFormat))
                .SelectedText = "¤" & vbNewLine
                If VST.optLogVSTHeader = True Then .SelectedText = STAT.SetLogHeader & vbNewLine
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = ">>>>>>>>>>>>>>>>  " & Me.Text.ToUpper & "  <<<<<<<<<<<<<<<<"
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = vbNewLine & vbNewLine
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.databook")
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = DirectCast(VST.fMainForm.ActiveMdiChild, frmBook).FileName & vbNewLine
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.activesheet")
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = DirectCast(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.SheetName & vbNewLine
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.variable.selected") & vbNewLine
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                '________________________________________

                '\\1. Set up output
                Dim strOutput As String = ""
                '\\Set up Title

                strOutput &= vbTab
                strOutput &= VST.mainres.GetString("multivariate.out.variable.main") & vbNewLine

                Dim liMain As Variable
                For Each liMain In lstVariableMain.Items
                    strOutput &= vbTab
                    strOutput &= vbTab
                    strOutput &= liMain.ColumnLabel
                    strOutput &= vbNewLine
                Next
                If lstVariableSupp.Items.Count > 0 Then
                    strOutput &= vbTab
                    strOutput &= VST.mainres.GetString("multivariate.out.variable.supp") & vbNewLine
                    Dim liSupp As Variable
                    For Each liSupp In lstVariableSupp.Items
                        strOutput &= vbTab
                        strOutput &= vbTab
                        strOutput &= liSupp.ColumnLabel
                        strOutput &= vbNewLine
                    Next
                End If
                '\row type
                If lstRowType.Items.Count > 0 Then
                    ' Only the first row-type variable is used, here and in the analysis.
                    strOutput &= vbNewLine
                    strOutput &= vbTab
                    strOutput &= VST.mainres.GetString("multivariate.out.row.type") & vbNewLine
                    strOutput &= vbTab
                    strOutput &= vbTab
                    Dim litype As Variable = CType(lstRowType.Items(0), Variable)
                    strOutput &= litype.ColumnLabel
                    strOutput &= vbNewLine
                End If
                .SelectedText = strOutput
                strOutput = ""
            End With
            '\\********************************************************************************************
            '\\ Creates presentation matrix
            '\\********************************************************************************************
            Dim ActiveSheetView As FarPoint.Win.Spread.SheetView = DirectCast(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
            Dim output As String = ""
            ' Row count of the source data, used to size the working sheet and to bound the
            ' row-type scan.
            Dim nrows As Integer = ActiveSheetView.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            VarNames.Clear()
            Dim Presentation As New SheetView()
            Presentation.RowCount = nrows
            Presentation.ColumnCount = 0
            Dim ni As Integer
            Dim nis As Integer
            Dim nja As Integer
            Dim nhold As Integer

            ' Main columns are copied first and supplementary columns after them, so column
            ' indices below nja are main and the rest are supplementary.
            For Each box As ListBox In New ListBox() {lstVariableMain, lstVariableSupp}
                For Each li As Variable In box.Items
                    Dim zindex As Integer = li.ColumnIndex
                    Presentation.ColumnCount += 1
                    VarNames.Add(li.ColumnLabel)
                    ' Each source column goes across as clipboard text into the newly added last
                    ' column of the working sheet.
                    Presentation.SetClip(-1, Presentation.ColumnCount - 1, -1, 1, ActiveSheetView.GetClip(-1, zindex, -1, 1))
                Next
                ' Records the column count once the main list is done, which is the number of main
                ' columns.
                If box Is lstVariableMain Then nja = Presentation.ColumnCount
            Next
            ' Trims trailing empty rows so the scans below stop at the last row that holds data.
            Presentation.RowCount = Presentation.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            Dim nj, njp, njs As Integer
            nj = Presentation.ColumnCount
            njs = nj - nja
            Dim Names(VarNames.Count - 1) As String
            ' Names is copied now because VarNames is cleared in the row-type branch below.
            Array.Copy(VarNames.ToArray, Names, VarNames.Count)
            Dim rNames As String()
            Dim j As Integer
            Dim k As Integer
            Dim XValue As Object
            Dim datas()() As Double
            ' Without a row-type column every complete row counts as a main row and there are no
            ' supplementary rows.
            If lstRowType.Items.Count = 0 Then
                ni = 0
                ReDim datas(nj - 1)
                For j = 0 To nj - 1
                    ReDim datas(j)(Presentation.RowCount - 1)
                Next j
                ' Sized one slot larger than needed and trimmed to the kept-row count once the
                ' scan ends.
                ReDim rNames(Presentation.RowCount)

                '\\si pas de stand supp
                For i = 0 To Presentation.RowCount - 1
                    ' The Do … Loop While i < 0 body runs once; Exit Do gives a way to skip the
                    ' rest of a row without leaving the For loop.
                    Do
                        For j = 0 To Presentation.ColumnCount - 1
                            XValue = Presentation.GetValue(i, j)
                            ' A row with any empty cell is dropped: ni does not advance, so the
                            ' next kept row overwrites whatever values this row had already
                            ' written.
                            If XValue Is Nothing OrElse XValue.ToString = "" Then
                                Exit Do
                            Else
                                datas(j)(ni) = Val(XValue)
                            End If
                        Next
                        rNames(ni) = ActiveSheetView.RowHeader.Rows(i).Label
                        ni += 1
                    Loop While i < 0
                Next i
                ' nis is still zero here, so every kept row is a main row (njp = ni).
                njp = ni - nis
                ' With no complete row, ni is 0 and rNames becomes an empty array.
                ReDim Preserve rNames(ni - 1)
            Else
                VarNames.Clear()

                Dim litype As Variable = CType(lstRowType.Items(0), Variable)

                ' Reads the row-type column as text, one line per row; a value of "1" marks a main
                ' row, "2" a supplementary row, and any other value leaves the row out.
                Dim strValue() As String = ActiveSheetView.GetClip(-1, litype.ColumnIndex, -1, 1).Replace(vbCr, "").Replace(vbTab, "").Split(vbLf)
                For j = 0 To nrows - 1
                    If strValue(j).Trim = "1" Then
                        MainRows.Add(j)
                    ElseIf strValue(j).Trim = "2" Then
                        SuppRows.Add(j)
                    End If
                Next
                ' An upper bound on the kept rows; rows with empty cells are dropped below and ni
                ' is recomputed afterwards.
                ni = MainRows.Count + SuppRows.Count

                ReDim datas(nj - 1)
                For j = 0 To nj - 1
                    ReDim datas(j)(ni - 1)
                Next j
                ReDim rNames(ni)

                njp = 0
                nis = 0
                ' Complete main rows are packed into indices 0 to njp-1 of datas and rNames.
                For i = 0 To MainRows.Count - 1
                    Do
                        For j = 0 To Presentation.ColumnCount - 1
                            XValue = Presentation.GetValue(CInt(MainRows.Item(i)), j)
                            If XValue Is Nothing OrElse XValue.ToString = "" Then
                                Exit Do
                            Else
                                datas(j)(njp) = Val(XValue)
                            End If
                        Next
                        rNames(njp) = ActiveSheetView.RowHeader.Rows(CInt(MainRows.Item(i))).Label
                        njp += 1
                    Loop While i < 0
                Next i

                ' Complete supplementary rows follow, at njp to njp+nis-1, so one index range
                ' separates the two row kinds.
                For i = 0 To SuppRows.Count - 1
                    Do
                        For j = 0 To Presentation.ColumnCount - 1
                            XValue = Presentation.GetValue(CInt(SuppRows.Item(i)), j)
                            If XValue Is Nothing OrElse XValue.ToString = "" Then
                                Exit Do
                            Else
                                ' Supplementary rows are stored right after the kept main rows.
                                datas(j)(njp + nis) = Val(XValue)
                            End If
                        Next
                        rNames(njp + nis) = ActiveSheetView.RowHeader.Rows(CInt(SuppRows.Item(i))).Label
                        nis += 1
                    Loop While i < 0
                Next i
                ' The kept-row total; datas may still have unused trailing slots from the earlier
                ' upper bound.
                ni = njp + nis
                ReDim Preserve rNames(ni - 1)
            End If
            ActiveSheetView = Nothing

            '\\************************************************************************************
            '\\1/2 PROPRE: From Presentation Matrix create co - variance matrix 
            '\\    Calculates first part of A: Part I = SUM(Xi*Xi)
            '\\************************************************************************************
            nhold = Math.Min(njp, nja)
            ' The requested axis count is capped at the smaller of main rows and main columns. For
            ' example, 5 main rows, 8 main columns and 10 requested axes give nf = 5.
            nf = Math.Min(nf, nhold)
            output &= vbNewLine & vbNewLine & vbTab
            output &= "NI" & vbTab
            output &= "NJ" & vbTab
            output &= "NIS" & vbTab
            output &= "NJS" & vbTab
            output &= "NF" & vbTab
            output &= vbNewLine & vbTab
            output &= ni & vbTab
            output &= nj & vbTab
            output &= nis & vbTab
            output &= njs & vbTab
            output &= nf.ToString & vbTab

            ' nja × nja matrix that sums cross-products of main columns over main rows. The Jacobi
            ' call later replaces its contents with eigenvectors.
            Dim COR(nja - 1)() As Double
            For i = 0 To nja - 1
                ReDim COR(i)(nja - 1)
            Next
            ' Receives the eigenvalues from Jacobi; only indices below nja are filled by this
            ' code's loops.
            Dim EV(nja) As Double
            Dim S(nj) As Double
            Dim VM(nj) As Double
            ' Holds centred values (also scaled by standard deviation in the correlation model)
            ' for every column and every kept row. Main-row scaling is chosen so that summing
            ' products over main rows gives COR directly.
            Dim EM(nj - 1)() As Double
            For i = 0 To nj - 1
                ReDim EM(i)(ni - 1)
            Next i
            Dim Sum1, Sum2, SumEV As Double
            ' Correlation model: means and standard deviations are taken over the main rows only,
            ' so supplementary rows never shift the centre or the scale.
            If rdbModelCorr.Checked Then
                For j = 0 To nj - 1
                    Sum1 = 0
                    Sum2 = 0
                    For i = 0 To njp - 1
                        Sum1 += datas(j)(i)
                        Sum2 += datas(j)(i) * datas(j)(i)
                    Next i
                    Sum1 = Sum1 / njp
                    VM(j) = Sum1
                    ' Population standard deviation, from the mean of squares minus the squared
                    ' mean, divided by njp rather than njp-1.
                    S(j) = Math.Sqrt(Sum2 / njp - Sum1 * Sum1)
                Next j

                '\\Calculates second part of A: Part II = - SUM(ni*Xi_.*X._j)
                '\\Calculates C= A: Part I + A: Part II
                '\\Standardized DATA
                For i = 0 To njp - 1
                    For j = 0 To nja - 1
                        ' Example: a column holding 1, 2, 3 has mean 2 and S = Sqrt(14/3 − 4) ≈
                        ' 0.8165. Its value 1 becomes −1/(0.8165·√3) ≈ −0.7071, and the squares
                        ' add up to 1, so each COR diagonal entry is 1.
                        EM(j)(i) = (datas(j)(i) - VM(j)) / (S(j) * Math.Sqrt(njp))
                        ' Only the lower triangle is accumulated; each sum is mirrored at once,
                        ' which keeps COR symmetric for Jacobi.
                        For k = 0 To j
                            COR(j)(k) += EM(j)(i) * EM(k)(i)
                            COR(k)(j) = COR(j)(k)
                        Next k
                    Next j
                    '\\traitement des supp
                    For j = nja To nj - 1
                        EM(j)(i) = (datas(j)(i) - VM(j)) / (S(j) * Math.Sqrt(njp))
                    Next j
                Next i

                ' Supplementary rows are standardised with the main-row means and deviations; only
                ' their main columns are filled.
                For i = njp To ni - 1
                    For j = 0 To nja - 1
                        EM(j)(i) = (datas(j)(i) - VM(j)) / (S(j) * Math.Sqrt(njp))
                    Next j
                Next i
            Else
                ' Covariance model: centred only, with no division by the standard deviation.
                For j = 0 To nj - 1
                    Sum1 = 0
                    For i = 0 To njp - 1
                        Sum1 += datas(j)(i)
                    Next i
                    Sum1 = Sum1 / njp
                    VM(j) = Sum1
                Next j
                For i = 0 To njp - 1
                    For j = 0 To nja - 1
                        ' Dividing by Sqrt(njp−1) makes COR the sample covariance. For values 1,
                        ' 2, 3 the entries are −0.7071, 0 and 0.7071, whose squares add up to a
                        ' variance of 1. With a single main row the divisor is 0.
                        EM(j)(i) = (datas(j)(i) - VM(j)) / Math.Sqrt(njp - 1)

                        For k = 0 To j
                            COR(j)(k) += EM(j)(i) * EM(k)(i)
                            COR(k)(j) = COR(j)(k)
                        Next k
                    Next j
                    For j = nja To nj - 1
                        EM(j)(i) = (datas(j)(i) - VM(j)) / Math.Sqrt(njp - 1)
                    Next j
                Next i
                For i = njp To ni - 1
                    For j = 0 To nja - 1
                        EM(j)(i) = (datas(j)(i) - VM(j)) / Math.Sqrt(njp - 1)
                    Next j
                Next i
            End If
            '\*************************************************************************************
            '\Print first part of Multivariate Statistic Table
            '\*************************************************************************************
            m_Info.nf = nf
            m_Info.ni = ni
            ' In m_Info, nip is the main row count and njp is the main column count, which differs
            ' from the local njp (main rows).
            m_Info.nip = ni - nis
            m_Info.nis = nis
            m_Info.nj = nj
            m_Info.njp = nj - njs
            m_Info.njs = njs
            m_Info.rnames = rNames
            m_Info.cnames = Names
            m_Info.hpv = 6
            ' The two checkbox pairs map to All, Main, Supp or None for printing rows (i) and
            ' columns (j).
            If chkPrintIMain.Checked = True AndAlso chkPrintISupp.Checked = True Then
                m_Info.iprint = SelectPoint.All
            ElseIf chkPrintIMain.Checked = True AndAlso chkPrintISupp.Checked = False Then
                m_Info.iprint = SelectPoint.Main
            ElseIf chkPrintIMain.Checked = False AndAlso chkPrintISupp.Checked = True Then
                m_Info.iprint = SelectPoint.Supp
            Else
                m_Info.iprint = SelectPoint.None
            End If

            If chkPrintJMain.Checked = True AndAlso chkPrintJSupp.Checked = True Then
                m_Info.jprint = SelectPoint.All
            ElseIf chkPrintJMain.Checked = True AndAlso chkPrintJSupp.Checked = False Then
                m_Info.jprint = SelectPoint.Main
            ElseIf chkPrintJMain.Checked = False AndAlso chkPrintJSupp.Checked = True Then
                m_Info.jprint = SelectPoint.Supp
            Else
                m_Info.jprint = SelectPoint.None
            End If

            ' Optional table of the raw values that were kept, in three blocks: main rows by main
            ' columns, supplementary rows by main columns, and main rows by supplementary columns.
            If chkStatTable.Checked = True Then

                output &= vbNewLine & vbNewLine & vbNewLine
                output &= VST.mainres.GetString("multivariate.stat.table.2") & vbNewLine & vbNewLine
                For j = 0 To nja - 1
                    output &= vbTab & Names(j)
                Next j
                output &= vbNewLine
                For i = 0 To njp - 1
                    output &= rNames(i)
                    For j = 0 To nja - 1
                        output &= vbTab & FormatNumber(datas(j)(i), , , , )
                    Next j
                    output &= vbNewLine
                Next i
                '\supp standard
                If nis > 0 Then
                    output &= vbNewLine & vbNewLine
                    output &= VST.mainres.GetString("multivariate.stat.table.row.supp") & vbNewLine & vbNewLine
                    For j = 0 To nja - 1
                        output &= vbTab & Names(j)
                    Next j
                    output &= vbNewLine
                    For i = njp To ni - 1
                        output &= rNames(i)
                        For j = 0 To nja - 1
                            output &= vbTab & FormatNumber(datas(j)(i), , , , )
                        Next j
                        output &= vbNewLine
                    Next i
                End If
                '\supp quanti
                If njs > 0 Then
                    output &= vbNewLine & vbNewLine
                    output &= VST.mainres.GetString("multivariate.stat.table.column.supp") & vbNewLine & vbNewLine
                    For j = nja To nj - 1
                        output &= vbTab & Names(j)
                    Next j
                    output &= vbNewLine
                    For i = 0 To njp - 1
                        output &= rNames(i)
                        For j = nja To nj - 1
                            output &= vbTab & FormatNumber(datas(j)(i), , , , )
                        Next j
                        output &= vbNewLine
                    Next i
                End If

                '\\*****************************************************************************************************
                vrtResult.SelectedText = output
                output = ""
            End If
            ' Matrix.Jacobi works on COR with the given tolerance. The code that follows reads
            ' COR(j)(k) as component j of eigenvector k and EV(k) as its eigenvalue.
            Call Matrix.Jacobi(COR, EV, nja, 0.0000001)
            '\\2/2 PROPRE: Gets EIGENVALUES
            For i = 0 To nhold - 1
                SumEV += EV(i)
            Next i
            ' Exit Try skips charts, saving and the report and does not set OK, but Finally still
            ' resumes layout and closes the form.
            If PrintValue(vrtResult, SumEV, EV, nhold) = False Then
                Exit Try
            End If
            If chkPrintVector.Checked = True Then
                If PrintVector(vrtResult, m_Info, COR) = False Then
                    Exit Try
                End If
            End If
            '\\ Individuals factor map 
            Dim F(nf - 1)() As Double
            ' F(k)(row) holds row scores on axis k for every kept row, main and supplementary; the
            ' arrays start at zero because they are built with +=.
            For i = 0 To nf - 1
                ReDim F(i)(ni - 1)
            Next i
            '\\ Variables factor map 
            Dim C(nf - 1)() As Double
            For i = 0 To nf - 1
                ReDim C(i)(nj - 1)
            Next i
            ' Main-column coordinates are the eigenvector components scaled by the square root of
            ' the eigenvalue.
            For j = 0 To nja - 1
                For k = 0 To m_Info.nf - 1
                    C(k)(j) = COR(j)(k) * Math.Sqrt((EV(k)))
                Next k
            Next j
            For k = 0 To m_Info.nf - 1
                For j = 0 To ni - 1
                    For i = 0 To nja - 1
                        ' Projects each row's main columns onto eigenvector k. Multiplying by
                        ' Sqrt(njp) undoes the 1/Sqrt(njp) scaling applied to EM, so in the
                        ' correlation model each score is the sum of that row's standardised
                        ' values times the eigenvector components.
                        F(k)(j) = F(k)(j) + COR(i)(k) * EM(i)(j) * Math.Sqrt(njp)
                    Next
                Next
            Next
            For k = 0 To m_Info.nf - 1
                For j = nja To nj - 1
                    For i = 0 To njp - 1
                        ' Supplementary columns are placed from main rows only, using the row
                        ' scores divided by Sqrt(EV(k) * njp), so a column scaled as the main ones
                        ' gets what a main one gets: its correlation with the scores under
                        ' correlation scaling. An eigenvalue of 0 gives Infinity or NaN here.
                        C(k)(j) = C(k)(j) + EM(j)(i) * F(k)(i) / Math.Sqrt(EV(k) * njp)
                    Next
                Next
            Next
            ' Returning False stops the run in the same way as PrintValue.
            If PrintFactor(vrtResult, m_Info, EM, EV, F, C) = False Then
                Exit Try
            End If
            ' One chart is built for each map type listed in cboBiplot.
            If ResolvePlot() = True Then
                Dim typemap As String
                Dim Chart As frmChart
                For Each typemap In cboBiplot.Items
                    ' The loop body runs once for a non-empty type; Exit Do keeps a chart whose
                    ' setup failed out of ChartList.
                    Do
                        Chart = VST.fMainForm.NewChart("", False)
                        If setupChart(Chart) = False Then Exit Do
                        If setupData(Chart, vrtResult, F, C, typemap) = False Then Exit Do
                        Chart.SetChange(True)
                        ChartList.Items.Add(Chart)
                    Loop While typemap = ""
                    ' The subject and title are set on the newly created chart even when its setup
                    ' stopped early.
                    Chart.Summary.Subject = "Symmetric Plot"
                    Chart.Summary.Title = typemap
                Next

            End If

            '\\Dump the save
            If ResolveSave() = True Then
                Dim BOOK1 As frmBook
                ' The storage choice holds a book or Nothing; Nothing means the results go to a
                ' new data book.
                BOOK1 = CType(cboStorage.SelectedItem, XData).Data
                If BOOK1 Is Nothing Then
                    BOOK1 = VST.fMainForm.NewDataBook(False, 0)
                End If

                ' Every results column shows its values with 7 decimal places.
                Dim num7 As New NumberCellType()
                num7.DecimalPlaces = 7
                Dim l2 As New SheetView()
                l2.Tag = New Summary(True)
                l2.SheetName = VST.mainres.GetString("multivariate.sheet.ppal")
                BOOK1.vspBook.Sheets.Add(l2)
                InsertSheetTreeNode(l2, BOOK1, BOOK1.vspBook.Sheets.Count - 1, False)
                If VST.fMainForm.dockManager.ControlPanes.Item("Session").Pinned AndAlso GetBookNodeFrom(BOOK1).Selected Then UpdateRightPane(GetBookNodeFrom(BOOK1))
                Dim sSuffixe As String = ColumnGetFreeSuffixe(l2)
                With l2
                    ' The column count comes from the requested axis text, but headers and values
                    ' are written only for the first nf columns.
                    .ColumnCount = cboNumberAxe.Text
                    .RowCount = 0
                    .Columns(-1).CellType = num7
                    For i = 0 To m_Info.nf - 1
                        .ColumnHeader.Columns(i).Label = (i + 1).ToString & "#F"
                    Next
                    Dim originCount As Integer
                    ' Blocks are added in a fixed order (main rows, supplementary rows, main
                    ' columns, supplementary columns), each one starting at the current row count
                    ' held in originCount.
                    If m_IPlot = SelectPoint.Main OrElse m_IPlot = SelectPoint.All Then
                        originCount = .RowCount
                        .RowCount += m_Info.nip
                        For j = 0 To m_Info.nip - 1
                            .RowHeader.Rows.Item(j + originCount).Label = m_Info.rnames(j)
                            For k = 0 To m_Info.nf - 1
                                .SetValue(j + originCount, k, F(k)(j))
                            Next k
                        Next j
                    End If
                    If m_IPlot = SelectPoint.Supp OrElse m_IPlot = SelectPoint.All Then
                        originCount = .RowCount
                        .RowCount += m_Info.nis
                        For j = 0 To m_Info.nis - 1
                            ' Supplementary row names and scores come after the nip main ones in
                            ' rNames and F.
                            .RowHeader.Rows.Item(j + originCount).Label = m_Info.rnames(j + m_Info.nip)
                            For k = 0 To m_Info.nf - 1
                                .SetValue(j + originCount, k, F(k)(j + m_Info.nip))
                            Next k
                        Next j
                    End If

                    ' Column blocks use m_Info.njp, the main column count, to split cnames and C
                    ' between main and supplementary columns.
                    If m_JPlot = SelectPoint.Main OrElse m_JPlot = SelectPoint.All Then
                        originCount = .RowCount
                        .RowCount += m_Info.njp
                        For i = 0 To m_Info.njp - 1
                            .RowHeader.Rows.Item(i + originCount).Label = m_Info.cnames(i)
                            For k = 0 To m_Info.nf - 1
                                .SetValue(i + originCount, k, C(k)(i))
                            Next k
                        Next i
                    End If
                    If m_JPlot = SelectPoint.Supp OrElse m_JPlot = SelectPoint.All Then
                        originCount = .RowCount
                        .RowCount += m_Info.njs
                        For i = 0 To m_Info.njs - 1
                            .RowHeader.Rows.Item(i + originCount).Label = m_Info.cnames(i + m_Info.njp)
                            For k = 0 To m_Info.nf - 1
                                .SetValue(i + originCount, k, C(k)(i + m_Info.njp))
                            Next k
                        Next i
                    End If
                    ' Widens the row header to fit the longest label written.
                    .RowHeader.Columns(0).Width = .RowHeader.Columns(0).GetPreferredWidth()
                End With

                With BOOK1
                    ' Shows the book with the new results sheet, which is the last sheet added,
                    ' active and marked as changed.
                    .Activate()
                    .vspBook.ActiveSheet = .vspBook.Sheets(BOOK1.vspBook.Sheets.Count - 1)
                    .SetChange(True, BOOK1, .vspBook.Sheets(.vspBook.Sheets.Count - 1))
                    .Show()
                End With

            End If
            vrtResult.SelectedText = vbNewLine

            ' The window choice holds a report or Nothing; Nothing means a new report is opened.
            Report = CType(cboWindow.SelectedItem, XData).Data
            If Report Is Nothing Then Report = VST.fMainForm.NewReport(False)
            With Report
                If VST.optReportRTF = True Then
                    ' Selects all the output so the indents below apply to the whole block before
                    ' it is boxed and appended.
                    vrtResult.SelectionStart = 0
                    vrtResult.SelectionLength = Len(vrtResult.Rtf)
                    ' Both indents are derived from the report's left margin.
                    vrtResult.SelectionIndent = CShort(567 * .LeftMargin / 10)
                    vrtResult.SelectionRightIndent = CShort(567 * .LeftMargin / 10)
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedRtf = STAT.BoxRtf(vrtResult)
                Else
                    ' Plain-text mode appends the output without its formatting.
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedText = vrtResult.Text
                End If
                .ChangeMade = True
            End With
            If VST.optNotificationNewReport = True Then VST.PlaySound(VST.gsNotificationNewReport, 1, 3)

            ' OK is set only when every step ran to the end.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Catch exc As Exception
            ' Any exception is shown through VST.SetMessage and turns the result into Cancel;
            ' Finally still closes the form.
            VST.SetMessage(exc)
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Finally
            ' Resumes the layout suspended at the start, whether the run ended normally, early or
            ' with an error.
            If SuspendedBook IsNot Nothing Then SuspendedBook.vspBook.ResumeLayout()
            Me.Close()
        End Try

    End Sub

#End Region

End Class
