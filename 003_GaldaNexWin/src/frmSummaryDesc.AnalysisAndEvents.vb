' Runs a summary-statistics dialog. cmdOK_Click checks the chosen variables and options, then
' computes each checked statistic for each variable by writing spreadsheet formulas into a scratch
' sheet. It appends the results as text to a report window and can add an error-bar chart and a
' box-plot chart per variable. The other handlers keep form state that the OK path reads: m_Tails
' from the hypothesis radio buttons, the multiplier box's enabled state, the tab-stop list that
' seeds the report text, and m_InsertData and m_Source, which decide the direction when variables
' move between lstVariable and lstData.
Option Explicit On 
Option Strict On

Imports GaldaNex.STAT

Partial Public Class frmSummaryDesc
  Inherits System.Windows.Forms.Form

#Region "Menu Command, Keydown, GotFocus, LostFocus"

#Region "cmdOK_Click"

  Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

    ' The checks run in this order and each failure returns at once. An expired license exits
    ' silently. Every other failure switches to the tab holding the bad control, focuses it, shows
    ' a message and calls ActivateTimer on it.
    If VST.CurrentLicense.Expired Then
      Exit Sub
    ElseIf lstData.Items.Count = 0 Then
      tabOptions.SelectedTab = tbpData
      lstVariable.Focus()
      MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
      ActivateTimer(lstData)
      Exit Sub
    ElseIf CVal(txtMultiplier.Text) < 0 Or CVal(txtMultiplier.Text) > 999 Then
      tabOptions.SelectedIndex = tabOptions.TabPages.IndexOf(tbpPlot)
      txtMultiplier.Focus()
      MsgBox(VST.mainres.GetString("value.nonvalid"), MsgBoxStyle.Information)
      ActivateTimer(txtMultiplier)
      Exit Sub
    ElseIf CVal(txtLevel.Text) < 0 Or CVal(txtLevel.Text) > 1 Then
      tabOptions.SelectedTab = tbpHypothesis
      txtLevel.Focus()
      txtLevel.SelectAll()
      MsgBox(VST.mainres.GetString("value.nonvalid"), MsgBoxStyle.Information)
      ActivateTimer(txtLevel)
      Exit Sub
    End If

    Dim Var As Variable
    ' Every selected variable must be numeric and non-empty before any output is built. The first
    ' one that fails is selected in lstVariable so the user can see which it is.
    For Each Var In lstData.Items
      If Not Var.IsNumeric Then
        tabOptions.SelectedTab = tabOptions.TabPages(0)
        lstVariable.SelectedItem = Var
        lstVariable.Focus()
        ActivateTimer(lstVariable)
        MsgBox(VST.mainres.GetString("select.numeric"), MsgBoxStyle.Critical)
        Exit Sub
      ElseIf Var.IsEmpty Then
        tabOptions.SelectedTab = tabOptions.TabPages(0)
        lstVariable.Focus()
        lstVariable.SelectedItem = Var
        MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
        ActivateTimer(lstVariable)
        Exit Sub
      End If
    Next

    ' At least one statistic must be checked. This check is in the If and not in the Else, so no
    ' report or chart is made without one.
    If lstStatistic.CheckedItems.Count = 0 Then
      tabOptions.SelectedTab = tabOptions.TabPages(0)
      lstStatistic.Focus()
      ActivateTimer(lstStatistic)
      MsgBox(VST.mainres.GetString("select.statistic"), MsgBoxStyle.Critical)
    Else

      ' The active MDI child is assumed to be a frmBook. Its spreadsheet layout is suspended while
      ' the report is built, and the Finally block resumes it only if the cast and assignment
      ' succeeded.
      Dim SuspendedBook As frmBook = Nothing
      Try
        VST.fMainForm.stbMain.Panels("cbtStatusMsg").Text = Me.Text.Trim.ToUpper & " running..."
        Cursor.Current = Cursors.WaitCursor
        SuspendedBook = CType(VST.fMainForm.ActiveMdiChild, frmBook)
        SuspendedBook.vspBook.SuspendLayout()

        ' The combo's first entry maps to -1, which FormatNumber treats as the regional default
        ' number of digits. Index 3 gives 2 decimals.
        Dim DigitsAfterDecimal As Integer = cboDigitsAfterDecimal.SelectedIndex - 1
        Dim UseDefLeadingDigit As TriState = CType(cboLeadingDigit.SelectedItem, FormatSetting).Constant
        Dim UseDefGroupDigits As TriState = CType(cboGroupDigits.SelectedItem, FormatSetting).Constant
        Dim UseDefNegativeNumbers As TriState = CType(cboNegativeNumbers.SelectedItem, FormatSetting).Constant

        Dim rtf As New RichTextBox
        ' The level text, in 0..1, is what gets passed to tInverse below as its first argument.
        Dim mean As Double = CDbl(txtLevel.Text)
        Dim Math As New EntisoftTools2_0.MathProbabilityClass
        ' Two-sided alternatives use 2 tails; left-sided and right-sided both use 1.
        Dim Tails As Integer = CInt(IIf(m_Tails = AlternativeHypothesis.TwoSided, 2, 1))
        Dim t As Double, Critical As Double
        Dim i As Integer, n As Integer, p As Integer, q As Integer
        Dim Variance As Double, Average As Double
        Dim Sum As Double
        Dim se As Double
        Dim q1 As Double, q3 As Double
        Dim Min As Double, Max As Double, Median As Double
        Dim Sheet As FarPoint.Win.Spread.SheetView
        Dim TableRTF As String, TableString As String

        With rtf
          ' When tab stops are defined, the buffer starts from what TabStopConvert builds from
          ' them, so the tab characters in the table lines below line up.
          If cboTabStop.Items.Count > 0 Then
            .LoadFile(GaldaNex.Library.RichText.VST.TabStopConvert(cboTabStop))
          End If

          .SelectedText = "¤" & vbCrLf
          If VST.optLogVSTHeader Then .SelectedText = SetLogHeader() & vbCrLf
          ' A font set on the selection applies only to text inserted after it, hence the
          ' Bold/Regular pairs around each label. Mono applies such a font only on an empty line
          ' (in mid-line the text goes on in the font before it), so the heading takes its line
          ' break in bold and each value after a label is made regular once written.
          .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
          .SelectedText = ">>>>>>>>>>>>>>>>  " & Me.Text.ToUpper & "  <<<<<<<<<<<<<<<<" & vbCrLf
          .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
          .SelectedText = vbCrLf

          .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
          If txtTitle.Text <> "" Then
            .SelectedText = VST.mainres.GetString("dialog.title")
            .SelectionFont = New Font(.SelectionFont, FontStyle.Regular) : p = .SelectionStart
            .SelectedText = txtTitle.Text & vbCrLf
            ' Selecting p..q reapplies Regular to the value just written, and collapsing the caret
            ' to q puts the next label at the end of the text.
            q = .SelectionStart : .Select(p, q - p) : .SelectionFont = New Font(.SelectionFont, FontStyle.Regular) : .Select(q, 0)
          End If

          .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
          .SelectedText = VST.mainres.GetString("dialog.databook")
          .SelectionFont = New Font(.SelectionFont, FontStyle.Regular) : p = .SelectionStart
          .SelectedText = CType(VST.fMainForm.ActiveMdiChild, frmBook).FileName & vbCrLf
          q = .SelectionStart : .Select(p, q - p) : .SelectionFont = New Font(.SelectionFont, FontStyle.Regular) : .Select(q, 0)

          .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
          .SelectedText = VST.mainres.GetString("dialog.activesheet")
          .SelectionFont = New Font(.SelectionFont, FontStyle.Regular) : p = .SelectionStart
          .SelectedText = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.SheetName & vbCrLf
          q = .SelectionStart : .Select(p, q - p) : .SelectionFont = New Font(.SelectionFont, FontStyle.Regular) : .Select(q, 0)

          .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
          .SelectedText = VST.mainres.GetString("dialog.variable.selected") & vbCrLf
          .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)

          ' Lists every selected variable on its own tab-indented line before the per-variable
          ' sections.
          TableRTF = ""
          With lstData
            For Each Var In .Items
              TableRTF = TableRTF & vbTab & Var.ColumnLabel & vbCrLf
            Next
          End With
          .SelectedText = TableRTF
          TableRTF = ""

          Sheet = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
          For Each Var In lstData.Items

            ' A fresh scratch sheet per variable keeps formulas away from the user's workbook. Ten
            ' columns are needed only so that column index 9 exists for the result cell, while the
            ' data sits in column 0.
            Dim vsSheet As New FarPoint.Win.Spread.SheetView
            vsSheet.RowCount = Sheet.RowCount : vsSheet.ColumnCount = 10
            Dim Cell As FarPoint.Win.Spread.Cell = vsSheet.Cells(0, 9)

            TableRTF = Nothing
            .SelectedText = vbCrLf & vbCrLf
            .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
            .SelectedText = vbTab & Var.ColumnLabel.ToUpper & vbCrLf
            .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)

            ' Copies the variable's column from the active sheet (row -1 with row count -1) into
            ' column 0 of the scratch sheet.
            vsSheet.SetClip(-1, 0, -1, 1, Sheet.GetClipValue(-1, Var.ColumnIndex, -1, 1))
            ' Trims the scratch sheet to end at its last row holding data. Blank cells above that
            ' row stay in the range and count as missing.
            vsSheet.RowCount = vsSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
            ' Builds an A1-style range over column 0 from row 1 to RowCount. For example, RowCount
            ' 25 gives the header text of column 0 followed by 1:…25.
            Dim DataRange As String = vsSheet.GetColumnAutoText(0) & "1:" & _
                                      vsSheet.GetColumnAutoText(0) & vsSheet.RowCount.ToString

            ' Cases that only set a formula leave the value to be read when TableString is built
            ' below. Cases that combine several formulas clear the formula and store a plain
            ' number, so that same read returns the combined result.
            For Each Stat As Statistic In lstStatistic.CheckedItems
              Try
                Select Case Stat.Name

                  ' The corrected sum of squares is SUMSQ minus SUM times AVERAGE. For 1, 2, 3: 14
                  ' - 6*2 = 2.
                  Case CommonStatistic.CSS
                    Cell.Formula = "SUM(" & DataRange & ")"
                    Sum = CDbl(Val(Cell.Value))
                    Cell.Formula = "AVERAGE(" & DataRange & ")"
                    Sum = Sum * CDbl(Val(Cell.Value))
                    Cell.Formula = "SUMSQ(" & DataRange & ")"
                    Sum = CDbl(Val(Cell.Value)) - Sum
                    Cell.Formula = "" : Cell.Value = Sum

                  ' The coefficient of variation is STDEV over AVERAGE, as a percentage. For 1, 2,
                  ' 3: 1/2*100 = 50.
                  Case CommonStatistic.CV
                    Cell.Formula = "STDEV(" & DataRange & ")"
                    Sum = CDbl(Val(Cell.Value))
                    Cell.Formula = "AVERAGE(" & DataRange & ")"
                    Sum = (Sum / CDbl(Val(Cell.Value))) * 100.0R
                    Cell.Formula = "" : Cell.Value = Sum

                  Case CommonStatistic.GMEAN
                    Cell.Formula = "GEOMEAN(" & DataRange & ")"

                  Case CommonStatistic.HMEAN
                    Cell.Formula = "HARMEAN(" & DataRange & ")"

                  Case CommonStatistic.KURT
                    Cell.Formula = "KURT(" & DataRange & ")"

                  Case CommonStatistic.MAX
                    Cell.Formula = "MAX(" & DataRange & ")"

                  Case CommonStatistic.MEAN
                    Cell.Formula = "AVERAGE(" & DataRange & ")"

                  Case CommonStatistic.MEDIAN
                    Cell.Formula = "MEDIAN(" & DataRange & ")"

                  Case CommonStatistic.MIN
                    Cell.Formula = "MIN(" & DataRange & ")"

                  Case CommonStatistic.MODE
                    Cell.Formula = "MODE(" & DataRange & ")"

                  ' N is the trimmed row count less the blank cells. For example, 5 rows with one
                  ' blank give 5 - 1 = 4.
                  Case CommonStatistic.N
                    Cell.Formula = "COUNTBLANK(" & DataRange & ")"
                    Sum = vsSheet.RowCount - CInt(Val(Cell.Value))
                    Cell.Formula = "" : Cell.Value = Sum

                  Case CommonStatistic.NMISS
                    Cell.Formula = "COUNTBLANK(" & DataRange & ")"

                  ' NOBS counts every row up to the last non-empty one, blanks included.
                  Case CommonStatistic.NOBS
                    Cell.Formula = "" : Cell.Value = Val(vsSheet.RowCount)

                  Case CommonStatistic.P1
                    Cell.Formula = "PERCENTILE(" & DataRange & ",0.01)"

                  Case CommonStatistic.P10
                    Cell.Formula = "PERCENTILE(" & DataRange & ",0.1)"

                  Case CommonStatistic.P5
                    Cell.Formula = "PERCENTILE(" & DataRange & ",0.05)"

                  Case CommonStatistic.P90
                    Cell.Formula = "PERCENTILE(" & DataRange & ",0.90)"

                  Case CommonStatistic.P95
                    Cell.Formula = "PERCENTILE(" & DataRange & ",0.95)"

                  Case CommonStatistic.P99
                    Cell.Formula = "PERCENTILE(" & DataRange & ",0.99)"

                  Case CommonStatistic.Q1
                    Cell.Formula = "QUARTILE(" & DataRange & ",1)"

                  Case CommonStatistic.Q3
                    Cell.Formula = "QUARTILE(" & DataRange & ",3)"

                  ' The range is MAX minus MIN. For 1, 2, 3 that is 3 - 1 = 2.
                  Case CommonStatistic.RANGE
                    Cell.Formula = "MAX(" & DataRange & ")"
                    Sum = CDbl(Val(Cell.Value))
                    Cell.Formula = "MIN(" & DataRange & ")"
                    Sum = Sum - CDbl(Val(Cell.Value))
                    Cell.Formula = "" : Cell.Value = Sum

                  Case CommonStatistic.SKEW
                    Cell.Formula = "SKEW(" & DataRange & ")"

                  Case CommonStatistic.STDDEV
                    Cell.Formula = "STDEV(" & DataRange & ")"

                  Case CommonStatistic.STDDEVP
                    Cell.Formula = "STDEVP(" & DataRange & ")"

                  ' SUM divided by AVERAGE gives the count of non-blank values, and STDEV is then
                  ' divided by its square root. For 1, 2, 3: 6/2 = 3, so 1/√3 ≈ 0.577.
                  Case CommonStatistic.STDERR
                    Cell.Formula = "SUM(" & DataRange & ")"
                    se = CDbl(Val(Cell.Value))
                    Cell.Formula = "AVERAGE(" & DataRange & ")"
                    se = se / CDbl(Val(Cell.Value))
                    Cell.Formula = "STDEV(" & DataRange & ")"
                    se = CDbl(Val(Cell.Value)) / System.Math.Sqrt(se)
                    Cell.Formula = "" : Cell.Value = se

                  Case CommonStatistic.SUM
                    Cell.Formula = "SUM(" & DataRange & ")"

                  Case CommonStatistic.USS
                    Cell.Formula = "SUMSQ(" & DataRange & ")"

                  Case CommonStatistic.VAR
                    Cell.Formula = "VAR(" & DataRange & ")"

                  Case CommonStatistic.VARP
                    Cell.Formula = "VARP(" & DataRange & ")"

                End Select

                ' Integer statistics are formatted with 0 decimals. All others use the chosen
                ' digits and the three TriState format settings.
                TableString = TableString & Stat.Text & vbTab & _
                                CStr(IIf(Stat.IsInteger, FormatNumber(CDbl(Val(Cell.Value)), 0) & vbCrLf, _
                                         FormatNumber(CDbl(Val(Cell.Value)), DigitsAfterDecimal, UseDefLeadingDigit, _
                                                      UseDefNegativeNumbers, UseDefGroupDigits) & vbCrLf))
              Catch Ex As Exception
                ' A failure on one statistic does not stop the rest. A calculation-engine error
                ' value is printed as its own text, and anything else is printed as **ERROR**.
                If TypeOf Cell.Value Is FarPoint.CalcEngine.CalcError Then
                  TableString = TableString & Stat.Text & vbTab & Cell.Value.ToString & vbCrLf
                Else
                  TableString = TableString & Stat.Text & vbTab & "**ERROR**" & vbCrLf
                End If
              End Try
            Next Stat
            .SelectedText = TableString
            TableString = Nothing

            ' Error Bar and Boxplot graph
            If chkErrorBar.Checked Then
              ' Variance, the non-blank count n and the mean are read fresh here, so the error
              ' bars do not depend on which statistics were checked.
              Cell.Formula = "VAR(" & DataRange & ")"
              Variance = CDbl(Cell.Value)
              Cell.Formula = "COUNTBLANK(" & DataRange & ")"
              n = vsSheet.RowCount - CInt(Val(Cell.Value))
              Cell.Formula = "AVERAGE(" & DataRange & ")"
              Average = CDbl(Cell.Value)

              Dim fmtChartStyle As frmChart = VST.fMainForm.NewChart("", False)
              ' The error-bar settings come from cboMeanOption's AutoError choice. PointCount 1
              ' and SerieCount 3 match the three one-element series filled below.
              Dim ci As New ErrorBar(CType(CType(cboMeanOption.SelectedItem, XData).Data, AutoError))

              With ci
                .Level = CVal(txtLevel.Text)
                .Multiple = CVal(txtMultiplier.Text)
                .PointLabels = Var.ColumnLabels
                .XAxisTitle = ""
                .YAxisTitle = Var.ColumnLabel
                .PointCount = 1 : .SerieCount = 3
                .ShowLines = chkShowLines.Checked
                .Inverted = CInt(CType(cboOrientation.SelectedItem, XData).Data) = 0
              End With
              With fmtChartStyle
                InitializeErrorBar(.chtChart, ci)
              End With

              ' ChartValues is a jagged array with one single-point series each for the lower
              ' bound, the mean and the upper bound.
              ReDim ChartValues(2)
              For i = 0 To 2
                ReDim ChartValues(i)(0)
              Next i
              ChartValues(1)(0) = Average

              Select Case CType(CType(cboMeanOption.SelectedItem, XData).Data, AutoError)
                Case AutoError.ci
                  ' The confidence half-width is the t value from tInverse (level, n-1 degrees of
                  ' freedom, Tails) times the standard deviation over √n.
                  t = CDbl(Math.tInverse(mean, n - 1, Tails))
                  Critical = t * System.Math.Sqrt(Variance) / System.Math.Sqrt(n)
                  ChartValues(0)(0) = Average - Critical
                  ChartValues(2)(0) = Average + Critical
                Case AutoError.stdev
                  ' The standard-deviation half-width is SD times the multiplier. For example,
                  ' variance 4 and multiplier 2 give ±4.
                  Critical = System.Math.Sqrt(Variance) * CVal(txtMultiplier.Text)
                  ChartValues(0)(0) = Average - Critical
                  ChartValues(2)(0) = Average + Critical
                Case AutoError.stderr
                  ' The standard-error half-width is √(variance/n) times the multiplier. For
                  ' example, variance 4, n 16 and multiplier 2 give ±1.
                  Critical = System.Math.Sqrt(Variance / n) * CVal(txtMultiplier.Text)
                  ChartValues(0)(0) = Average - Critical
                  ChartValues(2)(0) = Average + Critical
              End Select

              With fmtChartStyle
                LoadErrorBar(.chtChart, ChartValues, ci)
                .SetChange(True)
              End With
              ' Each chart is added to ChartList as it is made, one per variable per chart type.
              ChartList.Items.Add(fmtChartStyle)
            End If

            If chkBoxplot.Checked Then
              Cell.Formula = "AVERAGE(" & DataRange & ")"
              Average = CDbl(Cell.Value)
              Cell.Formula = "MAX(" & DataRange & ")"
              Max = CDbl(Cell.Value)
              Cell.Formula = "MIN(" & DataRange & ")"
              Min = CDbl(Cell.Value)
              Cell.Formula = "QUARTILE(" & DataRange & ",1)"
              q1 = CDbl(Cell.Value)
              Cell.Formula = "QUARTILE(" & DataRange & ",3)"
              q3 = CDbl(Cell.Value)
              Cell.Formula = "MEDIAN(" & DataRange & ")"
              Median = CDbl(Cell.Value)

              ' The whiskers are clamped to 1.5 × IQR beyond the quartiles but never past the data
              ' extremes. For q1 2, q3 6, min 0 and max 10: upper min(10, 12) = 10, lower max(0,
              ' -4) = 0.
              Dim UpperCut As Double = System.Math.Min(Max, q3 + 1.5 * (q3 - q1))
              Dim LowerCut As Double = System.Math.Max(Min, q1 - 1.5 * (q3 - q1))

              Dim fmtChartStyle As frmChart = VST.fMainForm.NewChart("", False)
              Dim ci As New BoxPlot
              With ci
                .PointLabels = Var.ColumnLabels
                .ChartTitle = VST.mainres.GetString("chart.title.boxplot") & Var.ColumnLabel
                .PointCount = 1 : .SerieCount = 6
                .Inverted = CInt(CType(cboOrientation.SelectedItem, XData).Data) = 0
              End With
              With fmtChartStyle
                InitializeBoxPlot(.chtChart, ci)
              End With

              ' The six series are, in order, lower whisker, upper whisker, median, q1, q3 and
              ' mean, matching SerieCount 6.
              ReDim ChartValues(5)
              For i = 0 To 5
                ReDim ChartValues(i)(0)
              Next i
              ChartValues(0)(0) = LowerCut
              ChartValues(1)(0) = UpperCut
              ChartValues(2)(0) = Median
              ChartValues(3)(0) = q1
              ChartValues(4)(0) = q3
              ChartValues(5)(0) = Average

              With fmtChartStyle
                LoadBoxPlot(.chtChart, ChartValues, ci)
                .SetChange(True)
              End With
              ChartList.Items.Add(fmtChartStyle)
            End If

          Next Var

          Sheet = Nothing
          .SelectedText = vbCrLf
        End With

        ' Output goes to the report window chosen in cboWindow. If that entry carries no report, a
        ' new one is created.
        Report = CType(CType(cboWindow.SelectedItem, XData).Data, frmReport)
        If Report Is Nothing Then Report = VST.fMainForm.NewReport(False)
        With Report
          If VST.optReportRTF Then
            ' In RTF mode the whole buffer is indented on both sides by 567 × LeftMargin / 10
            ' (LeftMargin 20 gives 1134) and appended at the report's end. Otherwise only plain
            ' text is appended.
            rtf.SelectionStart = 0 : rtf.SelectionLength = Len(rtf.Rtf)
            rtf.SelectionIndent = CType(567 * .LeftMargin / 10, Short)
            rtf.SelectionRightIndent = CType(567 * .LeftMargin / 10, Short)
            .rtfReport.SelectionStart = .rtfReport.TextLength
            .rtfReport.SelectedRtf = rtf.Rtf
          Else
            .rtfReport.SelectionStart = .rtfReport.TextLength
            .rtfReport.SelectedText = rtf.Text
          End If
          ' Marks the report as changed.
          .ChangeMade = True
        End With
        If VST.optNotificationNewReport Then VST.PlaySound(VST.gsNotificationNewReport, 1, 3)

        Me.DialogResult = Windows.Forms.DialogResult.OK

      Catch ex As Exception
        VST.SetMessage(ex)
        ' Any failure is reported through SetMessage and the dialog returns Cancel. The Finally
        ' block still resumes the book layout and closes the form in both outcomes.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
      Finally
        If SuspendedBook IsNot Nothing Then SuspendedBook.vspBook.ResumeLayout()
        Me.Close()
      End Try

    End If
  End Sub

#End Region

#Region "Group Box 'Test statistic'"

  ''' <summary>
  ''' One handler serves all three radio buttons. CheckedChanged fires for both the button losing
  ''' its check and the one gaining it, so the chain reads the current checked state rather than the
  ''' sender.
  ''' </summary>
  Private Sub rdbHypTwoSided_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbHypTwoSided.CheckedChanged, rdbHypLeftSided.CheckedChanged, rdbHypRightSided.CheckedChanged

    If rdbHypTwoSided.Checked Then
      m_Tails = AlternativeHypothesis.TwoSided
    ElseIf rdbHypRightSided.Checked Then
      m_Tails = AlternativeHypothesis.RightSided
    ElseIf rdbHypLeftSided.Checked Then
      m_Tails = AlternativeHypothesis.LeftSided
    End If
  End Sub

#End Region

#End Region

#Region "Plot options"

#Region "cboMeanOption_SelectedIndexChanged, cboOrientation_SelectedIndexChanged"

  Private Sub cboMeanOption_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMeanOption.SelectedIndexChanged

    ' m_Loading skips the update while the form is filling its controls.
    If m_Loading Then Exit Sub
    ' Only the std err and std dev bars use the multiplier. The confidence interval uses the t value.
    txtMultiplier.Enabled = (CInt(CType(cboMeanOption.SelectedItem, XData).Data) <> AutoError.ci)
  End Sub

  Private Sub cboOrientation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOrientation.SelectedIndexChanged

    If m_Loading Then Exit Sub
    ' Applies the same multiplier enabling as cboMeanOption, based on the current mean option.
    txtMultiplier.Enabled = (CInt(CType(cboMeanOption.SelectedItem, XData).Data) <> AutoError.ci)
  End Sub

#End Region

#End Region

#Region "Hypothesis"

#Region "Control events"

#Region "txtLevel_KeyDown, txtLevel_KeyPress"

  Private Sub txtLevel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMultiplier.KeyDown, txtLevel.KeyDown
    ' KeyDown flags the keypad decimal key so that the KeyPress event which follows can replace
    ' its character.
    m_CancelDecimalKey = (e.KeyCode = Keys.Decimal)
  End Sub

  Private Sub txtLevel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMultiplier.KeyPress, txtLevel.KeyPress
    e.Handled = m_CancelDecimalKey
    ' The flagged character is swallowed and the current culture's decimal separator is inserted
    ' instead, which keeps CVal and CDbl parsing consistent with that culture.
    If e.Handled Then CType(sender, TextBox).SelectedText = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
  End Sub

#End Region

#End Region

#End Region

#Region "cmdTabClear_Click, cboTabStop_TextChanged, cmdTabSet_Click, cboTabStop_KeyUp, cboTabStop_SelectedIndexChanged"

  Private Sub cmdTabClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabClear.Click

    With cboTabStop
      If .SelectedIndex = -1 Then Exit Sub
      ' Removing the item leaves nothing selected. Set is disabled and the Clear button's state is
      ' refreshed by calling the index handler directly, since removal may not raise it.
      .Items.Remove(.SelectedItem) : .Text = "" : .Focus()
    End With
    cmdTabSet.Enabled = False
    cboTabStop_SelectedIndexChanged(Nothing, Nothing)
  End Sub

  Private Sub cboTabStop_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTabStop.TextChanged
    ' Set is enabled only while the tab-stop text is non-empty.
    cmdTabSet.Enabled = (cboTabStop.Text <> "")
  End Sub

  Private Sub cmdTabSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabSet.Click

    ' The Clear button's state is refreshed only when SetTabStop reports success.
    If SetTabStop(cboTabStop) Then cboTabStop_SelectedIndexChanged(Nothing, Nothing)
  End Sub

  Private Sub cboTabStop_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTabStop.KeyUp
    ' Enter in the tab-stop box acts as the Set button.
    If e.KeyCode = Keys.Enter Then cmdTabSet_Click(Nothing, Nothing)
  End Sub

  Private Sub cboTabStop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTabStop.SelectedIndexChanged
    ' Clear is enabled only while an existing tab stop is selected.
    cmdTabClear.Enabled = (cboTabStop.SelectedIndex <> -1)
  End Sub

#End Region

#Region "DRAG-DROP"

#Region "lstVariable_Enter"

  Private Sub lstVariable_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVariable.Enter
    ' Entering lstVariable sets the move direction to lstVariable → lstData. The button caption
    ' shows the direction.
    cmdInsertData.Text = "["
    m_InsertData = True
  End Sub

#End Region

#Region "lstVariable_MouseDown"

  Private Sub lstVariable_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstData.MouseDown, lstVariable.MouseDown
    ' A double-click in either list moves the selection in the current direction, but only while
    ' the data tab is shown.
    If e.Clicks = 2 AndAlso tabOptions.SelectedTab Is tbpData Then
      cmdInsertData_Click(Nothing, Nothing)
    End If
  End Sub

#End Region

#Region "lstData_Enter"

  Private Sub lstData_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstData.Enter
    cmdInsertData.Text = "\"
    ' Entering lstData reverses the direction to lstData → lstVariable.
    m_InsertData = False
  End Sub

#End Region

#Region "cmdInsertData_Click"

  Private Sub cmdInsertData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdInsertData.Click

    If m_InsertData Then
      ' Moves into lstData are filtered by m_DataType and use the numeric-selection message. Moves
      ' back to lstVariable accept every column type.
      ColumnMove(lstVariable, lstData, m_DataType, VST.mainres.GetString("select.numeric"))
    Else
      ColumnMove(lstData, lstVariable, ColumnType.All)
    End If
    ' Clears the drag source so a later drop does not reuse it.
    m_Source = Nothing
  End Sub

#End Region

#Region "lstVariable_DragEnter"

  Private Sub lstVariable_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstData.DragEnter, lstVariable.DragEnter

    ' Only Variable payloads can be dropped; anything else shows the no-drop cursor.
    If e.Data.GetDataPresent(GetType(Variable)) Then
      e.Effect = DragDropEffects.Move
    Else
      e.Effect = DragDropEffects.None
    End If
  End Sub

#End Region

#Region "lstVariable_DragDrop"

  Private Sub lstVariable_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstData.DragDrop, lstVariable.DragDrop

    ' A drop moves columns only when it lands on the list opposite the drag source. Dropping onto
    ' the source list itself does nothing.
    If m_Source Is lstData Then
      If sender Is lstVariable Then ColumnMove(lstData, lstVariable, ColumnType.All)
    ElseIf m_Source Is lstVariable Then
      If sender Is lstData Then ColumnMove(lstVariable, lstData, m_DataType, VST.mainres.GetString("select.numeric"))
    End If
    m_Source = Nothing
  End Sub

#End Region

#End Region

End Class
