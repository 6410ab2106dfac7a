' Runs a principal component analysis on the active workbook sheet and appends its formatted
' output to a report window. The Load handler sizes the active-count fields and the factor list
' from the sheet, and the radio-button handler keeps the plot selections in the form fields IPlot
' and JPlot. OK then copies the sheet into 1-based arrays and fills Param from the controls. It
' runs the engine into a temporary file, styles that text in an off-screen rich text box and
' appends the result to the chosen report.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model


Partial Public Class frmMultivariateACP
	Inherits System.Windows.Forms.Form
	
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
	
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Dim i, j As Integer
        Dim dData(,) As Double
        Dim vFac(,) As Object
        Dim sFile As String
        ' oACP computes the analysis; txtTemp is never shown and only assembles the styled text
        ' before it is copied into the report.
        Dim oACP As New PrincipalComponentAnalysis
        Dim txtTemp As New System.Windows.Forms.RichTextBox
        
        ' An expired licence leaves the dialog open and computes nothing.
        If VstResources.CurrentLicense.Expired = True Then Exit Sub
        Try
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            
            ' The active rows and columns are the first ones of the sheet, the supplementary ones
            ' follow them. The engine reads everything from index 1.
            With CType(VstResources.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
                ' GetLastNonEmptyRow returns a zero-based index, so a last used row at index 9
                ' gives 10 rows.
                Param.RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                Param.ColumnCount = .GetLastNonEmptyColumn(NonEmptyItemFlag.Data) + 1
                ' With 10 rows and txtIPal holding "8", the supplementary count is 2 (rows 9 and
                ' 10); non-numeric text makes CInt throw into the Catch.
                Param.SupplementaryRowCount = Param.RowCount - CInt(txtIPal.Text)
                Param.SupplementaryColumnCount = Param.ColumnCount - CInt(txtJPal.Text)
                ' Upper bounds equal to the counts give indices 0..count; index 0 stays unused so
                ' the 1-based loops fit.
                ReDim dData(Param.RowCount, Param.ColumnCount)
                ReDim Param.RowIden(Param.RowCount)
                ReDim Param.ColIden(Param.ColumnCount)
                For i = 1 To Param.RowCount
                    Param.RowIden(i) = .GetRowLabel(i - 1, 0)
                    For j = 1 To Param.ColumnCount
                        ' Sheet cells are zero-based while the arrays are 1-based, hence the i - 1
                        ' and j - 1.
                        dData(i, j) = STAT.CVal(.GetValue(i - 1, j - 1))
                    Next j
                Next i
                For j = 1 To Param.ColumnCount
                    Param.ColIden(j) = .GetColumnLabel(0, j - 1)
                Next j
            End With
            
            ' With no factor to choose (an empty sheet) CInt throws, and the Catch reports it.
            Param.FactorCount = CInt(cboFactor.Text)
            Param.Cent = chkCentered.Checked
            Param.Norm = chkNormalized.Checked
            Param.Vect = chkVector.Checked
            Param.Coor = chkCoor.Checked
            ' Both print selections are built as flags: start from Null and OR in Active and/or
            ' Supplementary for each checked box.
            Param.IPrint = PrincipalComponentAnalysis.SelectPoint.Null
            If chkIPal.Checked Then Param.IPrint = Param.IPrint Or PrincipalComponentAnalysis.SelectPoint.Active
            If chkISup.Checked Then Param.IPrint = Param.IPrint Or PrincipalComponentAnalysis.SelectPoint.Supplementary
            Param.JPrint = PrincipalComponentAnalysis.SelectPoint.Null
            If chkJPal.Checked Then Param.JPrint = Param.JPrint Or PrincipalComponentAnalysis.SelectPoint.Active
            If chkJSup.Checked Then Param.JPrint = Param.JPrint Or PrincipalComponentAnalysis.SelectPoint.Supplementary
            ' The plot selections come from the radio-button handler, or from the defaults set in
            ' Load.
            Param.RowPlotSelection = IPlot
            Param.JPlot = JPlot
            
            ' The engine writes its report to a file; a failure leaves the dialog without output.
            sFile = System.IO.Path.GetTempFileName()
            ' A False return leaves Completed unset and DialogResult not OK, and the Finally still
            ' closes the form.
            If oACP.Compute(dData, Param, sFile, vFac) = False Then
                VstResources.SetMessage(oACP.RoutineException)
                Exit Try
            End If
            
            With txtTemp
                ' Each SelectedText assignment inserts at the caret, and a SelectionFont set just
                ' before applies to the next insertion; that is how the header line alone becomes
                ' bold.
                .SelectedText = "¤" & vbNewLine
                If VstResources.optLogVSTHeader = True Then .SelectedText = STAT.SetLogHeader & vbNewLine
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = ">>>>>>>>>>>>>>>>  " & Me.Text.ToUpper & "  <<<<<<<<<<<<<<<<"
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = vbNewLine & vbNewLine
                If txtTitle.Text <> "" Then
                    .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                    .SelectedText = VstResources.mainres.GetString("dialog.title")
                    .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                    .SelectedText = txtTitle.Text & vbNewLine
                End If
                ' The engine's report text is copied in, and the temporary file is then removed.
                .SelectedText = System.IO.File.ReadAllText(sFile) & vbNewLine
            End With
            System.IO.File.Delete(sFile)
            msTitle = txtTitle.Text
            
            ' An item whose Data is Nothing stands for a new report.
            Me.Report = CType(CType(Me.cboWindow.SelectedItem, XData).Data, frmReport)
            If Me.Report Is Nothing Then Me.Report = VstResources.fMainForm.NewReport(False)
            
            With Me.Report
                If VstResources.optReportRTF = True Then
                    txtTemp.SelectionStart = 0
                    ' The RTF length is at least the plain-text length, so this selects all of the
                    ' assembled text before the indents are applied.
                    txtTemp.SelectionLength = Len(txtTemp.Rtf)
                    ' Both indents are derived from the report's LeftMargin; with LeftMargin 20
                    ' each becomes 567 * 20 / 10 = 1134.
                    txtTemp.SelectionIndent = CShort(567 * .LeftMargin / 10)
                    txtTemp.SelectionRightIndent = CShort(567 * .LeftMargin / 10)
                    ' Moving the caret to the end makes the output append after earlier results
                    ' instead of landing at the user's cursor.
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedRtf = txtTemp.Rtf
                Else
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedText = txtTemp.Text
                End If
                ' Flags the report as modified.
                .ChangeMade = True
            End With
            If VstResources.optNotificationNewReport = True Then VstResources.PlaySound(VstResources.gsNotificationNewReport, 1, 3)
            
            ' This is reached only when every step above succeeded.
            Completed = True
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Catch ex As Exception
            ' Any exception is reported and the dialog result becomes Cancel before Finally closes
            ' the form.
            VstResources.SetMessage(ex)
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Finally
            ' The dialog closes whether the analysis ran or failed.
            Me.Close()
        End Try
    End Sub
	
    Private Sub frmACP_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        ' Clears the wait cursor set by the OK handler.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub
	
    Private Sub frmACP_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i, j As Integer
        Try
            
            ' Adding 1 turns the last non-empty row index into a row count (the active individuals).
            vsbIPal.Maximum = CType(VstResources.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            ' By default every row is active, so the supplementary count in OK starts at 0.
            txtIPal.Text = vsbIPal.Maximum.ToString()
            
            ' The J limit comes from the column count.
            vsbJPal.Maximum = CType(VstResources.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.GetLastNonEmptyColumn(NonEmptyItemFlag.Data) + 1
            txtJPal.Text = vsbJPal.Maximum.ToString()
            
            ' Initialiser limite de cboFactor 
            j = vsbIPal.Maximum
            ' The factor count is capped by the smaller of rows and columns and by 14; for
            ' example, 10 rows by 5 columns offers 1..5, and 20 by 30 offers 1..14.
            If j > vsbJPal.Maximum Then
                j = vsbJPal.Maximum
            End If
            If j > 14 Then
                j = 14
            End If
            
            With cboFactor
                For i = 1 To j
                    .Items.Add(CStr(i))
                Next i
                ' The default is 7 when more factors are possible, otherwise the largest one; with
                ' j = 0 the list and its text stay empty.
                If j > 7 Then
                    .Text = CStr(7)
                ElseIf j > 0 Then
                    .Text = CStr(j)
                End If
            End With
            
            ' Paramètres par défaut de la nouvelle analyse
            IPlot = PrincipalComponentAnalysis.SelectPoint.Null
            ' By default no row points are plotted and all column points are.
            JPlot = PrincipalComponentAnalysis.SelectPoint.All
            
            ' The default title joins the dialog caption and the sheet window's caption with any
            ' asterisks removed.
            txtTitle.Text = Me.Text & " - " & VstResources.fMainForm.ActiveMdiChild.Text.Replace("*", "")
            
            ' OK later reads the selected cboWindow item as XData to find the target report.
            STAT.GetListReport(cboWindow)
            
        Catch ex As Exception
            VstResources.SetMessage(ex)
        End Try
    End Sub
	
    ''' <summary>
    ''' One handler serves all seven radio buttons and tells them apart by Name; events raised while
    ''' m_IsInitializing is true are ignored.
    ''' </summary>
    Private Sub rdbIPAL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbIPAL.CheckedChanged, rdbISUP.CheckedChanged, rdbIALL.CheckedChanged, _
                                                                                                           rdbJPAL.CheckedChanged, rdbJSUP.CheckedChanged, rdbJALL.CheckedChanged, rdbNONE.CheckedChanged
        Dim Rdb As System.Windows.Forms.RadioButton
        Dim Name As String
        
        If m_IsInitializing Then Exit Sub
        
        ' The implicit conversion from Object relies on Option Strict Off.
        Rdb = sender
        Name = Rdb.Name
        
        Select Case Name
            Case rdbIPAL.Name
                IPlot = PrincipalComponentAnalysis.SelectPoint.Active
            Case rdbISUP.Name
                IPlot = PrincipalComponentAnalysis.SelectPoint.Supplementary
            Case rdbIALL.Name
                IPlot = PrincipalComponentAnalysis.SelectPoint.All
            Case rdbJPAL.Name
                JPlot = PrincipalComponentAnalysis.SelectPoint.Active
            Case rdbJSUP.Name
                JPlot = PrincipalComponentAnalysis.SelectPoint.Supplementary
            Case rdbJALL.Name
                JPlot = PrincipalComponentAnalysis.SelectPoint.All
            ' The "none" choice clears both selections, overriding any earlier row or column
            ' choice.
            Case rdbNONE.Name
                IPlot = PrincipalComponentAnalysis.SelectPoint.Null
                JPlot = PrincipalComponentAnalysis.SelectPoint.Null
        End Select
    End Sub
	
    Private Sub vsbIPal_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles vsbIPal.Scroll
        With Me.vsbIPal
            ' The displayed count is inverted from the scroll value: with Maximum 10 and Value 3
            ' the box shows 7, so lowering the value raises the active-row count.
            Me.txtIPal.Text = (.Maximum - .Value).ToString()
        End With
    End Sub
	

End Class
