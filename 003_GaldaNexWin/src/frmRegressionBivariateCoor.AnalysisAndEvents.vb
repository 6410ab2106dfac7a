' Validates the chosen variables, copies their columns into a scratch spreadsheet sheet and uses
' the calc engine's formulas to build a text report. The report holds any checked descriptive
' statistics and a lower-triangular Pearson correlation table, with optional p-value, covariance
' and pair-count rows. The report is assembled in an off-screen RichTextBox and then appended to
' the selected or a new report window. The other handlers move Variable items between lstVariable
' and lstData by button, double-click or drag-and-drop, sharing the m_InsertData and m_Source
' fields. The remaining handlers route F1 help to topics.
Option Strict On
Partial Public Class frmRegressionBivariateCoor
    Inherits System.Windows.Forms.Form

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' With an expired license the click does nothing and the dialog stays open.
        If VST.CurrentLicense.Expired Then Exit Sub

        Dim objVariable As Variable
        Dim objAlternative As STAT.AlternativeHypothesis
        Dim objStatistic As Statistic
        Dim strCV As String
        Dim intDigits As Integer
        Dim sngValue As Double
        Dim sngValue1 As Double
        Dim sngValue2 As Double
        Dim sngVol As Double
        Dim sngProp As Object
        Dim tsGroupDigits As Microsoft.VisualBasic.TriState
        Dim strValue As String
        Dim intColumnIndex As Integer
        Dim strColumnLabel As String
        Dim tsLeadingDigit As Microsoft.VisualBasic.TriState
        Dim tsNegativeNumbers As Microsoft.VisualBasic.TriState
        Dim objMath As EntisoftTools2_0.MathProbabilityClass
        Dim rtfRichText As System.Windows.Forms.RichTextBox
        Dim sngSum As Double
        Dim sngSum1 As Double
        Dim sngSum2 As Double
        Dim intID As Integer
        Dim intModeID As Integer
        Dim strCountStdDEV As String
        Dim strCountYEV As String
        Dim strCVP As String
        Dim vcItem As Integer
        Dim colMathFormula As System.Collections.ArrayList
        Dim colEvents As System.Collections.ArrayList
        Dim colCovariance As System.Collections.ArrayList
        Dim objCell As FarPoint.Win.Spread.Cell
        Dim objSheetView As FarPoint.Win.Spread.SheetView
        Dim objReportStatistic As FarPoint.Win.Spread.SheetView
        Dim objStat As STAT.CommonStatistic
        Dim vintItem As Integer
        Dim intStartItem As Integer
        Dim objBook As frmBook = Nothing

        ' Checks run in a fixed order: at least two variables, a level between 0 and 1 inclusive,
        ' then every variable numeric and non-empty. The first failure focuses the offending
        ' control and exits before any report text exists.
        If lstData.Items.Count < 2 Then
            tabOptions.SelectedTab = tbpData
            lstData.Focus()
            Call STAT.ActivateTimer(lstData)
            MsgBox(VST.mainres.GetString("select.two.atleast"), MsgBoxStyle.Critical)
            Exit Sub
        ElseIf STAT.CVal(txtLevel.Text) < 0 Or STAT.CVal(txtLevel.Text) > 1 Then
            tabOptions.SelectedTab = tbpHypothesis
            MsgBox(VST.mainres.GetString("value.nonvalid"), MsgBoxStyle.Information)
            txtLevel.Focus()
            txtLevel.SelectAll()
            Call STAT.ActivateTimer(txtLevel, Nothing)
            Exit Sub
        End If

        For Each objVariable In lstData.Items
            If Not objVariable.IsNumeric Then
                tabOptions.SelectedTab = tabOptions.TabPages.Item(0)
                lstData.SelectedItem = objVariable
                lstData.Focus()
                Call STAT.ActivateTimer(lstData)
                MsgBox(VST.mainres.GetString("variable.need.numeric"), MsgBoxStyle.Critical)
                Exit Sub
            End If

            If objVariable.IsEmpty = True Then
                tabOptions.SelectedTab = tabOptions.TabPages.Item(0)
                lstData.SelectedItem = objVariable
                lstData.Focus()
                Call STAT.ActivateTimer(lstData)
                MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                Exit Sub
            End If
        Next

        Try
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            rtfRichText = New System.Windows.Forms.RichTextBox

            ' Status text is the form caption upper-cased plus " running...".
            VST.fMainForm.stbMain.Panels.Item("cbtStatusMsg").Text = _
                    Me.Text.Trim().ToUpper & " running..."
            ' Kept in a variable so the Finally block can resume the layout suspended here. The
            ' cast assumes the active MDI child is a book window.
            objBook = CType(VST.fMainForm.ActiveMdiChild, frmBook)
            objBook.vspBook.SuspendLayout()

            'Get number's display settings
            intDigits = CInt(Me.cboDigitsAfterDecimal.SelectedIndex) - 1 'because can not use Default and CommaOff
            tsLeadingDigit = CType(Me.cboLeadingDigit.SelectedItem, FormatSetting).Constant
            tsGroupDigits = CType(Me.cboGroupDigits.SelectedItem, FormatSetting).Constant
            tsNegativeNumbers = CType(Me.cboNegativeNumbers.SelectedItem, FormatSetting).Constant
            objMath = New EntisoftTools2_0.MathProbabilityClass

            With rtfRichText
                ' The tab-stop template is loaded first so that all text inserted afterwards uses
                ' its tab layout.
                If Me.cboTabStop.Items.Count > 0 Then Call .LoadFile(GaldaNex.Library.RichText.VST.TabStopConvert(Me.cboTabStop))
                .SelectedText = "¤" & ControlChars.NewLine
                If VST.optLogVSTHeader Then .SelectedText = STAT.SetLogHeader() & ControlChars.NewLine

                ' Each label is written bold and its value regular by switching SelectionFont
                ' before each SelectedText insert.
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = ">>>>>>>>>>>>>>>>  " & Me.Text.ToUpper & "  <<<<<<<<<<<<<<<<"
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = ControlChars.NewLine & ControlChars.NewLine
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                If Me.txtTitle.Text <> "" Then
                    .SelectedText = VST.mainres.GetString("dialog.title")
                    .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                    .SelectedText = txtTitle.Text & ControlChars.NewLine
                End If
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.databook")
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = CType(VST.fMainForm.ActiveMdiChild, frmBook).FileName & ControlChars.NewLine
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.activesheet")
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.SheetName & ControlChars.NewLine
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = VST.mainres.GetString("dialog.variable.selected") & ControlChars.NewLine
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                strValue = ""
                ' One tab-indented line per selected variable, listed in its list order.
                For Each objVariable In Me.lstData.Items
                    strValue &= ControlChars.Tab & objVariable.ColumnLabel & ControlChars.NewLine
                Next objVariable
                .SelectedText = strValue & ControlChars.NewLine
                strValue = ""
            End With

            objSheetView = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
            ' The scratch sheet gets the source's row count and one more column than the last data
            ' column. The cell at row 0 of its last column is the single evaluation cell that
            ' every formula below is written into and read back from.
            objReportStatistic = New FarPoint.Win.Spread.SheetView
            objReportStatistic.RowCount = objSheetView.RowCount
            objReportStatistic.ColumnCount = objSheetView.GetLastNonEmptyColumn(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 2
            objCell = objReportStatistic.Cells(0, objReportStatistic.ColumnCount - 1)

            intColumnIndex = objVariable.ColumnIndex
            strColumnLabel = objVariable.ColumnLabel
            ' The number of selected variables, which is also the number of columns copied into
            ' the scratch sheet.
            intStartItem = lstData.Items.Count
            ' The tail count passed later to tCDF is 1 for a one-sided and 2 for a two-sided
            ' alternative.
            If Me.rdbHypLeftSided.Checked Then
                objAlternative = STAT.AlternativeHypothesis.LeftSided
                sngProp = 1
            ElseIf Me.rdbHypRightSided.Checked Then
                objAlternative = STAT.AlternativeHypothesis.RightSided
                sngProp = 1
            ElseIf Me.rdbHypTwoSided.Checked Then
                objAlternative = STAT.AlternativeHypothesis.TwoSided
                sngProp = 2
            End If

            intID = 0
            For Each objVariable In lstData.Items
                ' Each variable's whole column is copied into scratch column intID from row 0.
                ' List position therefore equals scratch column index, which the statistic and
                ' correlation loops rely on.
                objReportStatistic.SetClip(-1, intID, -1, 1, objSheetView.GetClipValue(0, objVariable.ColumnIndex, objReportStatistic.RowCount, 1))
                objReportStatistic.SetColumnLabel(0, intID, objVariable.ColumnLabel)
                intID += 1
            Next objVariable

            ' Trims the sheet to the last row holding data in any copied column, so ranges stop
            ' there. Example: if the last data row index is 49, RowCount is 50 and ranges run 1 to
            ' 50.
            objReportStatistic.RowCount = objReportStatistic.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

            If lstStatistic.CheckedItems.Count > 0 Then
                strValue = ""
                With rtfRichText
                    .SelectedText = ControlChars.NewLine
                    .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                    .SelectedText = VST.mainres.GetString("test.stat") & ControlChars.NewLine
                    .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                    For Each objStatistic In lstStatistic.CheckedItems
                        strValue &= objStatistic.Text & ControlChars.Tab
                    Next objStatistic
                    ' One heading line names the checked statistics in order, tab-separated, so
                    ' that each later value falls under its heading.
                    .SelectedText = ControlChars.Tab & strValue & ControlChars.NewLine
                End With
                strValue = ""

                For vintItem = 0 To intStartItem - 1
                    strValue &= objReportStatistic.GetColumnLabel(0, vintItem) & ControlChars.Tab
                    For Each objStatistic In lstStatistic.CheckedItems
                        ' Builds an A1-style range over the variable's whole scratch column, for
                        ' example "A1:A50" for column 0 with 50 rows.
                        strCV = objReportStatistic.GetColumnAutoText(vintItem) & "1:" & objReportStatistic.GetColumnAutoText(vintItem) & objReportStatistic.RowCount.ToString
                        Try
                            Select Case objStatistic.Name
                                Case STAT.CommonStatistic.CSS
                                    objCell.Formula = "DEVSQ(" & strCV & ")"
                                ' The coefficient of variation is STDEV divided by AVERAGE times
                                ' 100, for example 2 / 8 * 100 = 25. The formula is then cleared
                                ' and the number stored as a constant so the formatting step below
                                ' reads it.
                                Case STAT.CommonStatistic.CV
                                    objCell.Formula = "STDEV(" & strCV & ")"
                                    sngValue = Val(objCell.Value)
                                    objCell.Formula = "AVERAGE(" & strCV & ")"
                                    sngValue = sngValue / Val(objCell.Value) * 100
                                    objCell.Formula = ""
                                    objCell.Value = sngValue
                                Case STAT.CommonStatistic.GMEAN
                                    objCell.Formula = "GEOMEAN(" & strCV & ")"
                                Case STAT.CommonStatistic.HMEAN
                                    objCell.Formula = "HARMEAN(" & strCV & ")"
                                Case STAT.CommonStatistic.KURT
                                    objCell.Formula = "KURT(" & strCV & ")"
                                Case STAT.CommonStatistic.MAX
                                    objCell.Formula = "MAX(" & strCV & ")"
                                Case STAT.CommonStatistic.MEAN
                                    objCell.Formula = "AVERAGE(" & strCV & ")"
                                Case STAT.CommonStatistic.MEDIAN
                                    objCell.Formula = "MEDIAN(" & strCV & ")"
                                Case STAT.CommonStatistic.MIN
                                    objCell.Formula = "MIN(" & strCV & ")"
                                Case STAT.CommonStatistic.MODE
                                    objCell.Formula = "MODE(" & strCV & ")"
                                ' N is the row count minus the blank cells, for example 50 rows
                                ' with 3 blanks gives 47.
                                Case STAT.CommonStatistic.N
                                    objCell.Formula = "COUNTBLANK(" & strCV & ")"
                                    sngValue = objReportStatistic.RowCount - CInt(Val(objCell.Value)) 'Remove N Miss
                                    objCell.Formula = ""
                                    objCell.Value = sngValue
                                Case STAT.CommonStatistic.NMISS
                                    objCell.Formula = "COUNTBLANK(" & strCV & ")"
                                ' NOBS is the trimmed row count, which includes blank rows.
                                Case STAT.CommonStatistic.NOBS
                                    objCell.Formula = ""
                                    objCell.Value = Val(objReportStatistic.RowCount)
                                Case STAT.CommonStatistic.P1
                                    objCell.Formula = "PERCENTILE(" & strCV & ",0.01)"
                                Case STAT.CommonStatistic.P10
                                    objCell.Formula = "PERCENTILE(" & strCV & ",0.1)"
                                Case STAT.CommonStatistic.P5
                                    objCell.Formula = "PERCENTILE(" & strCV & ",0.05)"
                                Case STAT.CommonStatistic.P90
                                    objCell.Formula = "PERCENTILE(" & strCV & ",0.90)"
                                Case STAT.CommonStatistic.P95
                                    objCell.Formula = "PERCENTILE(" & strCV & ",0.95)"
                                Case STAT.CommonStatistic.P99
                                    objCell.Formula = "PERCENTILE(" & strCV & ",0.99)"
                                Case STAT.CommonStatistic.Q1
                                    objCell.Formula = "QUARTILE(" & strCV & ",1)"
                                Case STAT.CommonStatistic.Q3
                                    objCell.Formula = "QUARTILE(" & strCV & ",3)"
                                ' Range is MAX minus MIN, computed in two formula evaluations in
                                ' the same cell.
                                Case STAT.CommonStatistic.RANGE
                                    objCell.Formula = "MAX(" & strCV & ")"
                                    sngValue = Val(objCell.Value)
                                    objCell.Formula = "MIN(" & strCV & ")"
                                    sngValue = sngValue - Val(objCell.Value)
                                    objCell.Formula = ""
                                    objCell.Value = sngValue
                                Case STAT.CommonStatistic.SKEW
                                    objCell.Formula = "SKEW(" & strCV & ")"
                                Case STAT.CommonStatistic.STDDEV
                                    objCell.Formula = "STDEV(" & strCV & ")"
                                Case STAT.CommonStatistic.STDDEVP
                                    objCell.Formula = "STDEVP(" & strCV & ")"
                                ' SUM divided by AVERAGE recovers the count of values, and STDEV
                                ' is divided by its square root. Example: sum 40 and mean 8 give
                                ' 5, and STDEV 2 gives 2 / sqrt(5) ≈ 0.894.
                                Case STAT.CommonStatistic.STDERR
                                    objCell.Formula = "SUM(" & strCV & ")"
                                    sngValue = Val(objCell.Value)
                                    objCell.Formula = "AVERAGE(" & strCV & ")"
                                    sngValue = sngValue / Val(objCell.Value)
                                    objCell.Formula = "STDEV(" & strCV & ")"
                                    sngValue = Val(objCell.Value) / Math.Sqrt(sngValue)
                                    objCell.Formula = ""
                                    objCell.Value = sngValue
                                Case STAT.CommonStatistic.SUM
                                    objCell.Formula = "SUM(" & strCV & ")"
                                Case STAT.CommonStatistic.USS
                                    objCell.Formula = "SUMSQ(" & strCV & ")"
                                Case STAT.CommonStatistic.VAR
                                    objCell.Formula = "VAR(" & strCV & ")"
                                Case STAT.CommonStatistic.VARP
                                    objCell.Formula = "VARP(" & strCV & ")"
                            End Select

                            ' Integer-valued statistics are printed with no decimals and default
                            ' formatting, and the others use the dialog's format settings.
                            If objStatistic.IsInteger Then
                                strValue &= FormatNumber(Val(objCell.Value), 0, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault) & ControlChars.Tab
                            Else
                                strValue &= FormatNumber(Val(objCell.Value), intDigits, tsLeadingDigit, tsNegativeNumbers, tsGroupDigits) & ControlChars.Tab
                            End If

                        Catch ex As Exception
                            ' A calc-engine error value is printed as its own text, and anything
                            ' else as **ERROR**. The tab is still appended so the following
                            ' columns stay aligned.
                            If TypeOf objCell.Value Is FarPoint.CalcEngine.CalcError Then
                                strValue &= objCell.Value.ToString & ControlChars.Tab
                            Else
                                strValue &= "**ERROR**" & ControlChars.Tab
                            End If
                        End Try
                    Next objStatistic
                    strValue &= ControlChars.NewLine
                Next vintItem 'for vintItem = 0
                ' The whole statistics table is inserted in one step after all variables are
                ' processed.
                rtfRichText.SelectedText = strValue
                strValue = ""
            End If

            With rtfRichText
                .SelectedText = ControlChars.NewLine
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = New String(" "c, 7) & VST.mainres.GetString("reg.coor") & ControlChars.NewLine
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
            End With

            ' The header lists variables 0 to n-2 because the table is lower-triangular. With
            ' variables A, B and C the header is A and B, row B holds r(B,A), and row C holds
            ' r(C,A) and r(C,B).
            For vintItem = 0 To intStartItem - 2
                rtfRichText.SelectedText = ControlChars.Tab & objReportStatistic.GetColumnLabel(0, vintItem)
            Next vintItem
            rtfRichText.SelectedText = ControlChars.NewLine

            strValue = ""
            colMathFormula = New System.Collections.ArrayList
            colCovariance = New System.Collections.ArrayList
            colEvents = New System.Collections.ArrayList
            ' Each row's side collections are cleared, so index vcItem in them matches column
            ' vcItem of that row.
            For vintItem = 1 To intStartItem - 1
                strValue &= objReportStatistic.GetColumnLabel(0, vintItem) & ControlChars.Tab
                colMathFormula.Clear()
                colCovariance.Clear()
                colEvents.Clear()
                For vcItem = 0 To vintItem - 1
                    strCV = objReportStatistic.GetColumnAutoText(vintItem) & "1:" & objReportStatistic.GetColumnAutoText(vintItem) & objReportStatistic.RowCount.ToString
                    strCVP = objReportStatistic.GetColumnAutoText(vcItem) & "1:" & objReportStatistic.GetColumnAutoText(vcItem) & objReportStatistic.RowCount.ToString
                    ' The correlation of row variable vintItem with column variable vcItem. The
                    ' value is formatted into the row text before sngValue is reused.
                    objCell.Formula = "PEARSON(" & strCV & "," & strCVP & ")"
                    sngValue = Val(objCell.Value)
                    strValue &= FormatNumber(sngValue, intDigits, tsLeadingDigit, tsNegativeNumbers, tsGroupDigits) & ControlChars.Tab
                    ' Both collections are filled whenever either option is checked, so each
                    ' always has vintItem entries for the output loops below.
                    If chkPValue.Checked Or chkNB.Checked Then
                        intID = 0
                        With objReportStatistic
                            ' Counts the rows where both variables hold numeric values. This count
                            ' is the pair count reported and used as n.
                            For intModeID = 0 To .RowCount - 1
                                If IsNumeric(.GetValue(intModeID, CInt(vintItem))) And IsNumeric(.GetValue(intModeID, vcItem)) Then
                                    intID += 1
                                End If
                            Next intModeID
                        End With
                        colEvents.Add(intID)

                        ' Converts r into t = r*sqrt(n-2)/sqrt(1-r²) with n-2 degrees of freedom
                        ' and the chosen tail count. Example: r = 0.6 and n = 27 give t =
                        ' 0.6*5/0.8 = 3.75 with 25 degrees of freedom.
                        sngValue = CDbl(objMath.tCDF((sngValue * Math.Sqrt(intID - 2)) / Math.Sqrt(1 - sngValue * sngValue), intID - 2, sngProp))
                        colMathFormula.Add(sngValue)
                    End If
                    If Me.chkCovariance.Checked Then
                        objCell.Formula = "COVAR(" & strCV & "," & strCVP & ")"
                        sngValue = Val(objCell.Value)
                        ' The covariance is stored already formatted, then converted back with
                        ' CDbl and formatted again when its row is written.
                        colCovariance.Add(FormatNumber(sngValue, intDigits, tsLeadingDigit, tsNegativeNumbers, tsGroupDigits))
                    End If
                Next vcItem
                strValue &= ControlChars.NewLine
                ' Each extra row starts with a tab so its values sit under the correlations rather
                ' than under the row label. The row order here matches the legend written
                ' afterwards.
                If chkPValue.Checked Then
                    strValue &= ControlChars.Tab
                    For vcItem = 0 To vintItem - 1
                        sngValue = CDbl(colMathFormula.Item(vcItem))
                        strValue &= FormatNumber(sngValue, intDigits, tsLeadingDigit, tsNegativeNumbers, tsGroupDigits) & ControlChars.Tab
                    Next vcItem
                    strValue &= ControlChars.NewLine
                End If
                If Me.chkCovariance.Checked Then
                    strValue &= ControlChars.Tab
                    For vcItem = 0 To vintItem - 1
                        sngValue = CDbl(colCovariance.Item(vcItem))
                        strValue &= FormatNumber(sngValue, intDigits, tsLeadingDigit, tsNegativeNumbers, tsGroupDigits) & ControlChars.Tab
                    Next vcItem
                    strValue &= ControlChars.NewLine
                End If
                If Me.chkNB.Checked Then
                    strValue &= ControlChars.Tab
                    For vcItem = 0 To vintItem - 1
                        strValue &= colEvents.Item(vcItem).ToString() & ControlChars.Tab
                    Next vcItem
                    strValue &= ControlChars.NewLine
                End If
                ' A blank line separates row blocks only when extra rows were printed.
                If chkPValue.Checked Or chkCovariance.Checked Or chkNB.Checked Then
                    strValue &= ControlChars.NewLine
                End If
            Next vintItem
            'for vintItem = 1; to "intStartItem"
            rtfRichText.SelectedText = strValue & ControlChars.NewLine
            strValue = ""
            ' The legend lists the line meanings within each block, in the same order as they are
            ' written above.
            strValue = strValue & VST.mainres.GetString("reg.coor.contents") & ControlChars.NewLine
            strValue = strValue & ControlChars.Tab & VST.mainres.GetString("reg.coor.pearson") & ControlChars.NewLine
            If chkPValue.Checked Then strValue &= ControlChars.Tab & VST.mainres.GetString("reg.coor.p-value") & ControlChars.NewLine
            If chkCovariance.Checked Then strValue &= ControlChars.Tab & VST.mainres.GetString("reg.coor.covariance") & ControlChars.NewLine
            If chkNB.Checked Then strValue &= ControlChars.Tab & VST.mainres.GetString("reg.coor.nb") & ControlChars.NewLine
            rtfRichText.SelectedText = strValue
            strValue = ""
            objSheetView = Nothing
            rtfRichText.SelectedText = ControlChars.NewLine

            'Get current Report form and set its properties
            Me.Report = CType(CType(Me.cboWindow.SelectedItem, XData).Data, frmReport)

            ' When the window list holds no report, a new report window is created.
            If Report Is Nothing Then Me.Report = VST.fMainForm.NewReport(False)
            With Report
                ' In RTF mode all of the text is indented on both sides using the report's
                ' LeftMargin, for example a LeftMargin of 20 gives 1134. Otherwise only the plain
                ' text is appended and formatting is lost.
                If VST.optReportRTF Then
                    rtfRichText.SelectionStart = 0
                    rtfRichText.SelectionLength = Len(rtfRichText.Rtf)
                    rtfRichText.SelectionIndent = CShort(567 * .LeftMargin / 10)
                    rtfRichText.SelectionRightIndent = CShort(567 * .LeftMargin / 10)
                    ' The caret is moved to the end so the new output is appended after the
                    ' existing report content.
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedRtf = rtfRichText.Rtf
                Else
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedText = rtfRichText.Text
                End If
                ' Marks the report as changed.
                .ChangeMade = True
            End With
            If VST.optNotificationNewReport Then
                Call VST.PlaySound(VST.gsNotificationNewReport, 1, 3)
            End If
            Me.DialogResult = DialogResult.OK
        Catch exErr As Exception
            ' Any failure after validation is reported through SetMessage and the dialog result
            ' becomes Cancel.
            Call VST.SetMessage(exErr)
            Me.DialogResult = DialogResult.Cancel
        Finally
            ' Layout is resumed only if the book was obtained before any failure. The form closes
            ' in every case that reaches this block, success or error.
            If objBook IsNot Nothing Then objBook.vspBook.ResumeLayout()
            Me.Close()
        End Try
    End Sub

#Region " Mouse & Drag and Drop Method"

    ''' <summary>
    ''' Entering the source list points the insert button toward lstData.
    ''' </summary>
    Private Sub lstVariable_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles lstVariable.Enter
        Me.cmdInsertData.Text = "["
        m_InsertData = True
    End Sub

    Private Sub lstVariable_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles lstVariable.MouseDown, lstData.MouseDown

        ' A double-click in either list acts like the insert button, using whichever direction
        ' m_InsertData currently holds.
        If e.Clicks = 2 Then Call cmdInsertData_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Entering the selected list reverses the insert button's direction.
    ''' </summary>
    Private Sub lstData_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstData.Enter
        Me.cmdInsertData.Text = "\"
        m_InsertData = False
    End Sub

    Private Sub cmdInsertData_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles cmdInsertData.Click
        If m_InsertData Then
            STAT.ColumnMove(lstVariable, lstData, STAT.ColumnType.All, "", False)
        Else
            STAT.ColumnMove(lstData, lstVariable, STAT.ColumnType.All, "", False)
        End If
        ' Cleared so a stale drag source cannot steer a later drop.
        m_Source = Nothing
    End Sub

    Private Sub lstVariable_DragEnter(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragEnter, lstData.DragEnter
        ' Only dragged Variable items are accepted; anything else shows the no-drop cursor.
        If e.Data.GetDataPresent(GetType(Variable)) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub lstVariable_DragDrop(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragDrop, lstData.DragDrop
        ' m_Source was set when the drag began. A drop onto the list the item came from moves
        ' nothing.
        If m_Source Is lstData Then
            If sender Is lstVariable Then
                STAT.ColumnMove(lstData, lstVariable, STAT.ColumnType.All, "", False)
            End If
        ElseIf m_Source Is lstVariable Then
            If sender Is lstData Then
                STAT.ColumnMove(lstVariable, lstData, STAT.ColumnType.All, "", False)
            End If
        End If
        m_Source = Nothing
    End Sub

    Private Sub lstVariable_MouseMove(ByVal sender As Object, _
            ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable.MouseMove, lstData.MouseMove
        ' A drag starts only while the left button is held and an item is selected.
        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            Dim lstCurrent As System.Windows.Forms.ListBox
            lstCurrent = CType(sender, System.Windows.Forms.ListBox)
            If lstCurrent.SelectedIndex = -1 Then Exit Sub
            'NOTE: The DoDragDrop method does not return until the drop operation is complete
            m_Source = sender
            ' m_Source must be set before this blocking call, because the DragDrop handler reads
            ' it while the call is still in progress.
            Call lstCurrent.DoDragDrop(lstCurrent.SelectedItem, DragDropEffects.Move)
            lstCurrent = Nothing
        End If
    End Sub

#End Region

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Marking the event handled stops default help processing. It also keeps the list's own
        ' help event from reaching the form's handler.
        hlpevent.Handled = True
        Call STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub

    Private Sub lstVariable_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles lstVariable.HelpRequested
        hlpevent.Handled = True
        ' Help pressed over the variable list opens the variable-selection topic instead of the
        ' dialog's general topic.
        Call STAT.ShowHelpTopic(Me, m_HelpTopicSelectVariable)
    End Sub

End Class
