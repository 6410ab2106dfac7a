' Runs a one-sample Kolmogorov–Smirnov goodness-of-fit test on each column chosen in lstData,
' comparing its values with the distribution and parameters held in m_Distribution. The OK handler
' first validates the dialog inputs. It then builds the whole report in an off-screen RichTextBox:
' a header, optional descriptive statistics computed through spreadsheet formulas on a scratch
' SheetView, and one KS result block per variable. The test sorts the non-blank values, compares
' the empirical step function with the hypothesised CDF at every point, and tests the largest gap
' against CriticalValueKSOne. The finished block is appended to the chosen report or to a new one.
' The active book's layout is then resumed, and the dialog closes with OK on success or Cancel
' after an error.
Imports GaldaNex.Library
Imports GaldaNex.Resources
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.Win32
Imports System.IO
Imports GaldaNex.Library.RichText
Imports FarPoint.Win.Spread
Imports GaldaNex.Library.RichText.RichTextBoxStreamType
Imports GaldaNex.Library.STAT
Imports STAT = GaldaNex.Library.STAT

Partial Public Class frmNonParamKSOne
    Inherits System.Windows.Forms.Form
#Region "Run Analysis"
    ''' <summary>
    ''' Validation runs in a fixed order: data list, level, empty variables, distribution, then
    ''' parameters. Only the first problem is reported; the user is moved to its tab and control and
    ''' nothing is built. After validation, all work sits inside one Try, so any failure ends in
    ''' VST.SetMessage, a Cancel result and the Finally cleanup.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim vVariable As Variable
        ' An expired licence ends the click silently, with no message and the dialog left open.
        If VST.CurrentLicense.Expired Then
            Return
        End If
        With lstData
            ' At least one variable must have been moved into lstData; otherwise the first tab is
            ' shown so the user can pick one from lstVariable.
            If .Items.Count = 0 Then
                tabOptions.SelectedTab = tabOptions.TabPages.Item(0)
                lstVariable.Focus()
                MsgBox(mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
                ActivateTimer(lstData)
                Return
            End If

            ' Validate Level
            If CVal(txtLevel.Text) < 0 Or CVal(txtLevel.Text) > 1 Then
                ' The level must lie in the closed range 0 to 1 as read by CVal, so 0 and 1
                ' themselves pass.
                tabOptions.SelectedTab = tbpHypothesis
                .SelectedItem = vVariable
                txtLevel.Focus()
                MsgBox(mainres.GetString("value.nonvalid"), MsgBoxStyle.Information)
                ActivateTimer(txtLevel, Nothing)
                Return
            End If

            ' Validate variables
            For Each vVariable In .Items
                ' Each selected variable is checked; the first one whose IsEmpty is True is
                ' selected in the list and stops the run.
                If vVariable.IsEmpty Then
                    tabOptions.SelectedTab = tabOptions.TabPages.Item(0)
                    .SelectedItem = vVariable
                    .Focus()
                    ActivateTimer(lstVariable)
                    MsgBox(mainres.GetString("variable.is.empty"), MsgBoxStyle.Critical)
                    Return
                End If
            Next vVariable
        End With ' lstData

        ' Validate distribution
        If m_Distribution Is Nothing Then
            ' m_Distribution stays Nothing until a distribution has been chosen on the hypothesis
            ' tab.
            tabOptions.SelectedTab = tbpHypothesis
            MsgBox(localres.GetString("variable.distribution.empty"), MsgBoxStyle.Critical)
            cboDistribution.Focus()
            ActivateTimer(cboDistribution, Nothing)
            Return
        End If
        ' Validate distribution parameter

        If (m_Distribution.ParamValue(0) Is "" And m_Distribution.ParamCount > 0) Then
            ' Parameter slots are checked only up to ParamCount, so a one-parameter distribution
            ' is never blocked by blank second or third boxes; each blank parameter sends focus to
            ' its own text box.
            tabOptions.SelectedTab = tbpHypothesis
            MsgBox(localres.GetString("variable.distribution.parameter"), MsgBoxStyle.Critical)
            txtParam0.Focus()
            ActivateTimer(txtParam0, Nothing)
            Return
        End If
        If (m_Distribution.ParamValue(1) Is "" And m_Distribution.ParamCount > 1) Then
            tabOptions.SelectedTab = tbpHypothesis
            MsgBox(localres.GetString("variable.distribution.parameter"), MsgBoxStyle.Critical)
            txtParam1.Focus()
            ActivateTimer(txtParam1, Nothing)
            Return
        End If
        If (m_Distribution.ParamValue(2) Is "" And m_Distribution.ParamCount > 2) Then
            tabOptions.SelectedTab = tbpHypothesis
            MsgBox(localres.GetString("variable.distribution.parameter"), MsgBoxStyle.Critical)
            txtParam2.Focus()
            ActivateTimer(txtParam2, Nothing)
            Return
        End If

        ' Declared outside the Try so the Finally block can resume the layout of the book that was
        ' suspended, and only if the run got that far.
        Dim SuspendedBook As frmBook = Nothing
        Try
            Cursor.Current = Cursors.WaitCursor


            Dim oRichTextBox As New RichTextBox
            Dim dStat As Statistic
            Dim dData() As Double
            Dim sValues() As String
            Dim iCommand As Boolean
            Dim iRowLast As Integer
            Dim sPreliminary As String
            Dim sObsData As String, sObsRef As String

            Dim iCol As Integer
            Dim Alpha As Double, dStatKS As Double, dKSalpha As Double
            Dim oMath As EntisoftTools2_0.MathProbabilityClass

            Dim sFit As String, sData As String

            Dim dStatMax As Double
            Dim dDMin As Double, dDMax As Double

            Dim d As Double
            Dim p As Double
            Dim iStart As Integer
            Dim iDigit As Integer
            Dim oGroup As TriState, oNegative As TriState, oLeading As TriState
            Dim iRow As Integer

            ' The active MDI child must be a frmBook; DirectCast throws otherwise, and the run is
            ' cancelled through the Catch block.
            VST.fMainForm.stbMain.Panels.Item("cbtStatusMsg").Text = Me.Text.Trim.ToUpper & " running..."
            SuspendedBook = DirectCast(VST.fMainForm.ActiveMdiChild, frmBook)
            ' The book's spread layout stays suspended for the whole run and is resumed only in
            ' Finally, which also covers failures.
            SuspendedBook.vspBook.SuspendLayout()

            ' The first entry of the digits list (index 0) yields -1, which FormatNumber treats as
            ' the regional default number of decimals; index 3 gives 2 decimals.
            iDigit = cboDigitsAfterDecimal.SelectedIndex - 1


            ' Output
            oLeading = DirectCast(cboLeadingDigit.SelectedItem, FormatSetting).Constant
            ' The leading-digit, grouping and negative-number choices are TriState values passed
            ' unchanged to every non-integer FormatNumber call below.
            oGroup = DirectCast(cboGroupDigits.SelectedItem, FormatSetting).Constant
            oNegative = DirectCast(cboNegativeNumbers.SelectedItem, FormatSetting).Constant

            ' This instance supplies the CDF for every distribution case below except Beta, which
            ' uses MathNet.
            oMath = New EntisoftTools2_0.MathProbabilityClass
            ' Tab
            With oRichTextBox
                ' When tab stops are configured, the buffer starts from the RTF built by
                ' TabStopConvert, so the vbTab-separated label and value columns written later
                ' line up.
                If cboTabStop.Items.Count > 0 Then
                    .LoadFile(GaldaNex.Library.RichText.VST.TabStopConvert(cboTabStop))
                End If

                ' The block opens with a ¤ marker line. The optional log header, a bold banner
                ' with the dialog caption, and the title, book file, sheet and variable list
                ' follow.
                .SelectedText = "¤" & vbCrLf
                If VST.optLogVSTHeader Then
                    .SelectedText = SetLogHeader() & vbCrLf
                End If

                ' Resetting SelectionFont before each SelectedText insert switches bold and
                ' regular, so labels come out bold and their values regular.
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = ">>>>>>>>>>>>>>>>  " & Me.Text.ToUpper & "  <<<<<<<<<<<<<<<<"
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = vbCrLf & vbCrLf ' Empty line
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                ' The title line is written only when the user typed a title.
                If txtTitle.Text <> "" Then
                    .SelectedText = mainres.GetString("dialog.title")
                    .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                    .SelectedText = txtTitle.Text & vbCrLf
                End If
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = mainres.GetString("dialog.databook")
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = DirectCast(VST.fMainForm.ActiveMdiChild, frmBook).FileName & vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = mainres.GetString("dialog.activesheet")
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = DirectCast(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.SheetName & vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = mainres.GetString("dialog.variable.selected") & vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                sData = ""

                ' Every selected column label is listed on its own tab-indented line.
                For Each vVariable In lstData.Items
                    sData = sData & vbTab & vVariable.ColumnLabel & vbCrLf
                Next

                .SelectedText = sData
            End With


            ' Alpha is read once; it drives the critical value, the confidence percentage and the
            ' level shown in the conclusion.
            Alpha = CVal(txtLevel.Text)

            ' All data comes from the active sheet of the active book, one variable at a time.
            ' Each iteration writes its own heading, optional statistics and KS block.
            With DirectCast(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
                For Each vVariable In lstData.Items
                    ' A fresh scratch sheet per variable holds a copy of the column in column A.
                    ' Cell J1 (row 0, column 9) is the single cell whose formula evaluates each
                    ' statistic, so the statistics are computed without writing into the user's
                    ' sheet.
                    Dim MySpreadSheet As SheetView = New SheetView
                    ' The row count is the active sheet's last non-empty data row plus one; with
                    ' data down to row index 49, the scratch sheet gets 50 rows.
                    MySpreadSheet.RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                    MySpreadSheet.ColumnCount = 10
                    MySpreadSheet.ClearRange(-1, -1, -1, -1, False)
                    Dim MyCell As Cell = MySpreadSheet.Cells(0, 9)

                    iCol = vVariable.ColumnIndex

                    ' sFit first holds the null-hypothesis phrase for the heading; it is rebuilt
                    ' later as the result block.
                    sFit = localres.GetString("out.fit") & m_Distribution.Text

                    With oRichTextBox
                        ' Each variable gets a heading with its label, an 80-dash rule and the
                        ' null hypothesis naming the chosen distribution.
                        .SelectedText = vbCrLf + vbCrLf + Me.Text.Trim & mainres.GetString("out.for")
                        .SelectedText = vVariable.ColumnLabel & " "
                        .SelectedText = StrDup(80, "-") + vbCrLf
                        .SelectedText = mainres.GetString("test.hypothesis.null") & sFit & vbCrLf
                    End With
                    '----------------

                    sPreliminary = FormatPercent(1 - Alpha, 0) & mainres.GetString("test.ci")
                    ' The column is read as clip text with one value per CRLF-separated line. The
                    ' same text is pasted into column 0 of the scratch sheet and is also split
                    ' below for the KS computation.
                    sObsData = .GetClipValue(-1, vVariable.ColumnIndex, -1, 1)
                    MySpreadSheet.SetClip(-1, 0, -1, 1, sObsData)
                    ' sObsRef is an A1-style reference to the whole pasted column; with 50 rows it
                    ' reads A1:A50, and every statistic formula below uses it.
                    sObsRef = MySpreadSheet.GetColumnAutoText(0) + "1:" + MySpreadSheet.GetColumnAutoText(0) + MySpreadSheet.RowCount.ToString


                    ' The descriptive statistics section is written only when at least one
                    ' statistic is checked.
                    If lstStatistic.CheckedItems.Count > 0 Then
                        sData = ""
                        With oRichTextBox
                            .SelectedText = vbCrLf

                            .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)

                            .SelectedText = mainres.GetString("test.stat") & vbCrLf

                            .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                            .SelectedText = vbTab & vVariable.ColumnLabel.ToUpper & vbCrLf

                        End With
                        ' Each checked statistic sets a formula in MyCell and reads its value
                        ' back. Derived statistics evaluate several formulas in turn, then clear
                        ' the formula and store the number, so the shared output line reads every
                        ' result the same way.
                        For Each dStat In lstStatistic.CheckedItems
                            Try
                                Select Case dStat.Name
                                    Case CommonStatistic.CSS
                                        MyCell.Formula = "DEVSQ(" & sObsRef & ")"
                                    ' The coefficient of variation in percent is STDEV divided by
                                    ' AVERAGE, times 100; values 2, 4 and 6 give 2 / 4 * 100 = 50.
                                    Case CommonStatistic.CV
                                        MyCell.Formula = "STDEV(" & sObsRef & ")"
                                        d = Val(MyCell.Value)
                                        MyCell.Formula = "AVERAGE(" & sObsRef & ")"
                                        d = d / Val(MyCell.Value) * 100
                                        MyCell.Formula = ""
                                        MyCell.Value = d
                                    Case CommonStatistic.GMEAN
                                        MyCell.Formula = "GEOMEAN(" & sObsRef & ")"
                                    Case CommonStatistic.HMEAN
                                        MyCell.Formula = "HARMEAN(" & sObsRef & ")"
                                    Case CommonStatistic.KURT
                                        MyCell.Formula = "KURT(" & sObsRef & ")"
                                    Case CommonStatistic.MAX
                                        MyCell.Formula = "MAX(" & sObsRef & ")"
                                    Case CommonStatistic.MEAN
                                        MyCell.Formula = "AVERAGE(" & sObsRef & ")"
                                    Case CommonStatistic.MEDIAN
                                        MyCell.Formula = "MEDIAN(" & sObsRef & ")"
                                    Case CommonStatistic.MIN
                                        MyCell.Formula = "MIN(" & sObsRef & ")"
                                    Case CommonStatistic.MODE
                                        MyCell.Formula = "MODE(" & sObsRef & ")"
                                    Case CommonStatistic.N
                                        ' N is the scratch row count less the blank cells; 50 rows
                                        ' with 3 blanks give 47.
                                        MyCell.Formula = "COUNTBLANK(" & sObsRef & ")"
                                        d = MySpreadSheet.RowCount - CInt(Val(MyCell.Value))
                                        MyCell.Formula = ""
                                        MyCell.Value = d
                                    Case CommonStatistic.NMISS
                                        MyCell.Formula = "COUNTBLANK(" & sObsRef & ")"
                                    Case CommonStatistic.NOBS
                                        ' NOBS is the scratch row count, blanks included.
                                        MyCell.Formula = ""
                                        MyCell.Value = Val(MySpreadSheet.RowCount)
                                    Case CommonStatistic.P1
                                        MyCell.Formula = "PERCENTILE(" & sObsRef & ",0.01)"
                                    Case CommonStatistic.P10
                                        MyCell.Formula = "PERCENTILE(" & sObsRef & ",0.1)"
                                    Case CommonStatistic.P5
                                        MyCell.Formula = "PERCENTILE(" & sObsRef & ",0.05)"
                                    Case CommonStatistic.P90
                                        MyCell.Formula = "PERCENTILE(" & sObsRef & ",0.90)"
                                    Case CommonStatistic.P95
                                        MyCell.Formula = "PERCENTILE(" & sObsRef & ",0.95)"
                                    Case CommonStatistic.P99
                                        MyCell.Formula = "PERCENTILE(" & sObsRef & ",0.99)"
                                    Case CommonStatistic.Q1
                                        MyCell.Formula = "QUARTILE(" & sObsRef & ",1)"
                                    Case CommonStatistic.Q3
                                        MyCell.Formula = "QUARTILE(" & sObsRef & ",3)"
                                    Case CommonStatistic.RANGE
                                        ' The range is MAX minus MIN, each read from its own
                                        ' formula before the cell is overwritten.
                                        MyCell.Formula = "MAX(" & sObsRef & ")"
                                        d = Val(MyCell.Value)
                                        MyCell.Formula = "MIN(" & sObsRef & ")"
                                        d = d - Val(MyCell.Value)
                                        MyCell.Formula = ""
                                        MyCell.Value = d
                                    Case CommonStatistic.SKEW
                                        MyCell.Formula = "SKEW(" & sObsRef & ")"
                                    Case CommonStatistic.STDDEV
                                        MyCell.Formula = "STDEV(" & sObsRef & ")"
                                    Case CommonStatistic.STDDEVP
                                        MyCell.Formula = "STDEVP(" & sObsRef & ")"
                                    Case CommonStatistic.STDERR
                                        ' The standard error takes the count as SUM divided by
                                        ' AVERAGE, then divides STDEV by its square root. For 2, 4
                                        ' and 6 that is 12 / 4 = 3, and 2 / sqrt(3) ≈ 1.155.
                                        MyCell.Formula = "SUM(" & sObsRef & ")"
                                        d = Val(MyCell.Value)
                                        MyCell.Formula = "AVERAGE(" & sObsRef & ")"
                                        d = d / Val(MyCell.Value)
                                        MyCell.Formula = "STDEV(" & sObsRef & ")"
                                        d = (Val(MyCell.Value)) / Math.Sqrt(d)
                                        MyCell.Formula = ""
                                        MyCell.Value = d
                                    Case CommonStatistic.SUM
                                        MyCell.Formula = "SUM(" & sObsRef & ")"
                                    Case CommonStatistic.USS
                                        MyCell.Formula = "SUMSQ(" & sObsRef & ")"
                                    Case CommonStatistic.VAR
                                        MyCell.Formula = "VAR(" & sObsRef & ")"
                                    Case CommonStatistic.VARP
                                        MyCell.Formula = "VARP(" & sObsRef & ")"
                                End Select

                                ' Integer statistics, such as counts, print without decimals; the
                                ' rest use the chosen digits and format settings.
                                sData = sData & dStat.Text & vbTab & _
                                (IIf(dStat.IsInteger, FormatNumber(Val(MyCell.Value), 0) & vbCrLf, _
                                     FormatNumber(Val(MyCell.Value), iDigit, oLeading, oNegative, oGroup) & vbCrLf)).ToString
                            Catch errX As Exception
                                ' A formula error leaves a CalcError object in the cell, and its
                                ' text is printed instead of a value. Any other failure prints
                                ' **ERROR**, and the loop goes on with the next statistic.
                                If TypeOf (MyCell.Value) Is FarPoint.CalcEngine.CalcError Then
                                    sData = sData & CType(MyCell.Value, FarPoint.CalcEngine.CalcError).ToString & vbCrLf
                                Else
                                    sData = sData & "**ERROR**" & vbCrLf
                                End If

                            End Try
                        Next dStat
                        ' The collected statistic lines go into the buffer in one insert, followed
                        ' by a blank line.
                        sData = sData & vbCrLf

                        oRichTextBox.SelectedText = sData
                        sData = ""

                    End If

                    ' Sort the data ascendingly
                    sValues = Split(sObsData, vbCrLf)

                    ' Two spare slots beyond the number of lines guarantee that every non-blank
                    ' line fits before the array is trimmed.
                    ReDim dData(sValues.Length + 1)

                    ' Copy the data not empty only
                    iStart = 0
                    ' Blank lines (empty cells) are skipped. CDbl on text that is not a number
                    ' throws, and the outer Catch cancels the run.
                    For iRow = 0 To sValues.Length - 1
                        If sValues(iRow) <> "" Then
                            dData(iStart) = CDbl(sValues(iRow))
                            iStart = iStart + 1
                        End If

                    Next


                    ' Resize data
                    ReDim Preserve dData(iStart - 1)

                    ' dData now holds exactly the iStart non-blank values, so unused zero slots
                    ' never enter the sort. iRowLast keeps that count as the sample size n.
                    iRowLast = iStart


                    ' KS statistic
                    dDMin = -1.0E+300
                    ' Starting the running maxima at -1E300 means the first point always replaces
                    ' them.
                    dDMax = -1.0E+300
                    dStatKS = -1.0E+300

                    ' Sort data in dData
                    Array.Sort(dData)

                    ' Every case runs the same scan over the sorted sample; only the CDF changes.
                    ' For the i-th smallest value x with p = F(x), p - (i - 1) / n is a candidate
                    ' for D-, i / n - p a candidate for D+, and |i / n - p| for the absolute gap.
                    ' With n = 4, i = 2 and p = 0.3, these are 0.05, 0.2 and 0.2.
                    Select Case m_Distribution.Name
                        Case DistributionFunction.Beta
                            For iStart = 1 To iRowLast
                                d = Val(dData(iStart - 1))
                                ' MathNet's Beta.CDF takes the two shape parameters first and the
                                ' point x last.
                                p = MathNet.Numerics.Distributions.Beta.CDF(m_Distribution.ParamValue(0), m_Distribution.ParamValue(1), d)
                                d = p - iStart / iRowLast + 1 / iRowLast
                                If d > dDMin Then
                                    dDMin = d
                                End If
                                d = iStart / iRowLast - p
                                If d > dDMax Then
                                    dDMax = d
                                End If

                                d = Math.Abs(iStart / iRowLast - p)
                                If d > dStatKS Then
                                    dStatKS = d
                                End If
                            Next
                            ' dStatMax is the two-sided D, the larger of D+ and D-; every case
                            ' ends with this same step.
                            dStatMax = IIf((dDMax > dDMin), dDMax, dDMin)
                        Case DistributionFunction.Gumbel
                            For iStart = 1 To iRowLast
                                d = dData(iStart - 1)
                                ' The EntisoftTools CDFs take the point first and the distribution
                                ' parameters after it.
                                p = oMath.gumbelcdf(d, m_Distribution.ParamValue(0), m_Distribution.ParamValue(1))
                                d = p - iStart / iRowLast + 1 / iRowLast
                                If d > dDMin Then
                                    dDMin = d
                                End If
                                d = iStart / iRowLast - p

                                If d > dDMax Then
                                    dDMax = d
                                End If

                                d = Math.Abs(iStart / iRowLast - p)

                                If d > dStatKS Then
                                    dStatKS = d
                                End If
                            Next
                            dStatMax = IIf((dDMax > dDMin), dDMax, dDMin)
                        Case DistributionFunction.ChiSquare
                            For iStart = 1 To iRowLast
                                d = dData(iStart - 1)
                                ' Only the first parameter is passed for the chi-square CDF.
                                p = oMath.chisquarecdf(d, m_Distribution.ParamValue(0))
                                d = p - iStart / iRowLast + 1 / iRowLast
                                If d > dDMin Then
                                    dDMin = d
                                End If
                                d = iStart / iRowLast - p
                                If d > dDMax Then

                                    dDMax = d
                                End If
                                d = Math.Abs(iStart / iRowLast - p)
                                If d > dStatKS Then
                                    dStatKS = d
                                End If
                            Next
                            dStatMax = IIf((dDMax > dDMin), dDMax, dDMin)
                        Case DistributionFunction.Exponential
                            For iStart = 1 To iRowLast
                                d = dData(iStart - 1)
                                ' Only the first parameter is passed for the exponential CDF.
                                p = oMath.exponentialcdf(d, m_Distribution.ParamValue(0))
                                d = p - iStart / iRowLast + 1 / iRowLast
                                If d > dDMin Then
                                    dDMin = d
                                End If
                                d = iStart / iRowLast - p
                                If d > dDMax Then

                                    dDMax = d
                                End If
                                d = Math.Abs(iStart / iRowLast - p)
                                If d > dStatKS Then
                                    dStatKS = d
                                End If
                            Next
                            dStatMax = IIf((dDMax > dDMin), dDMax, dDMin)
                        Case DistributionFunction.Gamma
                            For iStart = 1 To iRowLast
                                d = Val(dData(iStart - 1))
                                p = oMath.gammacdf(d, m_Distribution.ParamValue(0), m_Distribution.ParamValue(1))
                                d = p - iStart / iRowLast + 1 / iRowLast
                                If d > dDMin Then
                                    dDMin = d
                                End If
                                d = iStart / iRowLast - p
                                If d > dDMax Then

                                    dDMax = d
                                End If
                                d = Math.Abs(iStart / iRowLast - p)
                                If d > dStatKS Then
                                    dStatKS = d
                                End If
                            Next
                            dStatMax = IIf((dDMax > dDMin), dDMax, dDMin)
                        Case DistributionFunction.Normal
                            For iStart = 1 To iRowLast
                                d = Val(dData(iStart - 1))
                                p = oMath.normalcdf(d, m_Distribution.ParamValue(0), m_Distribution.ParamValue(1))
                                d = p - iStart / iRowLast + 1 / iRowLast
                                If d > dDMin Then
                                    dDMin = d
                                End If
                                d = iStart / iRowLast - p
                                If d > dDMax Then

                                    dDMax = d
                                End If
                                d = Math.Abs(iStart / iRowLast - p)
                                If d > dStatKS Then
                                    dStatKS = d
                                End If
                            Next
                            dStatMax = IIf((dDMax > dDMin), dDMax, dDMin)
                        Case DistributionFunction.F
                            For iStart = 1 To iRowLast
                                d = Val(dData(iStart - 1))
                                p = oMath.fcdf(d, m_Distribution.ParamValue(0), m_Distribution.ParamValue(1))
                                d = p - iStart / iRowLast + 1 / iRowLast
                                If d > dDMin Then
                                    dDMin = d
                                End If
                                d = iStart / iRowLast - p
                                If d > dDMax Then

                                    dDMax = d
                                End If
                                d = Math.Abs(iStart / iRowLast - p)
                                If d > dStatKS Then
                                    dStatKS = d
                                End If
                            Next
                            dStatMax = IIf((dDMax > dDMin), dDMax, dDMin)
                        Case DistributionFunction.t
                            For iStart = 1 To iRowLast
                                d = Val(dData(iStart - 1))
                                ' Only the first parameter is passed for the t CDF, with the
                                ' constant 2 as its third argument.
                                p = oMath.tCDF(d, m_Distribution.ParamValue(0), 2)
                                d = p - iStart / iRowLast + 1 / iRowLast
                                If d > dDMin Then
                                    dDMin = d
                                End If
                                d = iStart / iRowLast - p
                                If d > dDMax Then

                                    dDMax = d
                                End If
                                d = Math.Abs(iStart / iRowLast - p)
                                If d > dStatKS Then
                                    dStatKS = d
                                End If
                            Next
                            dStatMax = IIf((dDMax > dDMin), dDMax, dDMin)
                        Case DistributionFunction.LogNormal
                            For iStart = 1 To iRowLast
                                d = Val(dData(iStart - 1))
                                p = oMath.lognormalcdf(d, m_Distribution.ParamValue(0), m_Distribution.ParamValue(1))
                                d = p - iStart / iRowLast + 1 / iRowLast

                                If d > dDMin Then
                                    dDMin = d
                                End If
                                d = iStart / iRowLast - p
                                If d > dDMax Then

                                    dDMax = d
                                End If
                                d = Math.Abs(iStart / iRowLast - p)
                                If d > dStatKS Then
                                    dStatKS = d
                                End If
                            Next
                            dStatMax = IIf((dDMax > dDMin), dDMax, dDMin)
                        Case DistributionFunction.Weibull
                            For iStart = 1 To iRowLast
                                d = Val(dData(iStart - 1))
                                p = oMath.weibullcdf(d, m_Distribution.ParamValue(0), m_Distribution.ParamValue(1))
                                d = p - iStart / iRowLast + 1 / iRowLast
                                If d > dDMin Then
                                    dDMin = d
                                End If
                                d = iStart / iRowLast - p
                                If d > dDMax Then

                                    dDMax = d
                                End If
                                d = Math.Abs(iStart / iRowLast - p)
                                If d > dStatKS Then
                                    dStatKS = d
                                End If
                            Next
                            dStatMax = IIf((dDMax > dDMin), dDMax, dDMin)
                    End Select

                    With oRichTextBox
                        .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                        ' The KS result heading is indented by seven spaces and followed by the
                        ' variable label in upper case.
                        .SelectedText = New String(" "c, 7) & localres.GetString("out.ks.gof") & vbCrLf
                        .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                        .SelectedText = vbTab + vVariable.ColumnLabel.ToUpper & vbCrLf
                    End With

                    sFit = ""
                    sData = ""

                    ' sFit is rebuilt as the result table, one tab-separated label and value per
                    ' line.
                    sFit = sFit & localres.GetString("out.dist")
                    sFit = sFit & vbTab & m_Distribution.Text & vbCrLf
                    sFit = sFit & localres.GetString("out.param") & vbTab

                    ' Parameters are listed up to ParamCount. For two parameters, the line reads
                    ' name0 = value0, a tab, then ; name1 = value1.
                    If m_Distribution.ParamCount > 0 Then

                        sFit = sFit & m_Distribution.ParamText(0) & " = " & m_Distribution.ParamValue(0).ToString & vbTab
                    End If
                    If m_Distribution.ParamCount > 1 Then
                        sFit = sFit & "; " & m_Distribution.ParamText(1) & " = " & m_Distribution.ParamValue(1).ToString & vbTab
                    End If
                    If m_Distribution.ParamCount > 2 Then
                        sFit = sFit & "; " & m_Distribution.ParamText(2) & " = " & m_Distribution.ParamValue(2).ToString & vbTab
                    End If
                    sFit = sFit & vbCrLf


                    ' The sample size shown is n, the number of non-blank values, not the scratch
                    ' row count.
                    sFit = sFit & mainres.GetString("test.nb") & vbTab & CStr(iRowLast) & vbCrLf

                    ' The scaled statistic is D times the square root of n; D = 0.2 with n = 25
                    ' gives 1.0.
                    d = dStatMax * Math.Sqrt(iRowLast)

                    sFit = sFit & localres.GetString("test.z-stat") & vbTab & FormatNumber(d, iDigit, oLeading, oNegative, oGroup) & vbCrLf
                    d = dDMax
                    ' D+ and D- are printed separately, followed by the largest absolute gap and
                    ' then D itself.
                    sFit = sFit & localres.GetString("test.max-diff") & "+" & vbTab & FormatNumber(d, iDigit, oLeading, oNegative, oGroup) & vbCrLf
                    d = dDMin
                    sFit = sFit & localres.GetString("test.max-diff") & "-" & vbTab & FormatNumber(d, iDigit, oLeading, oNegative, oGroup) & vbCrLf

                    d = dStatKS
                    sFit = sFit & "Max diff " & localres.GetString("test.abs") & vbTab & FormatNumber(d, iDigit, oLeading, oNegative, oGroup) & vbCrLf

                    d = dStatMax

                    sFit = sFit & mainres.GetString("test.d-stat") & vbTab & FormatNumber(d, iDigit, oLeading, oNegative, oGroup) & vbCrLf

                    ' Determine KS alpha
                    dKSalpha = CriticalValueKSOne(Alpha, iRowLast)

                    ' Determine result
                    iCommand = CBool(dStatMax > dKSalpha)

                    ' The hypothesis is rejected only when D strictly exceeds the critical value
                    ' from CriticalValueKSOne for this level and n; equality keeps it.
                    sFit = sFit & mainres.GetString("test.critical") & vbTab & FormatNumber(dKSalpha, iDigit, oLeading, oNegative, oGroup) & vbCrLf

                    sFit = sFit & mainres.GetString("test.alpha") & vbTab & FormatPercent(Alpha, 0) & vbCrLf

                    ' The conclusion text is taken from the main resources, chosen by whether the
                    ' hypothesis was rejected.
                    sFit = sFit & "Conclusion" & vbTab & mainres.GetString(IIf(CBool(iCommand), "test.hypothesis.reject", "test.hypothesis.accept").ToString) & vbCrLf

                    ' On rejection, an extra sentence cites the level; literal \n sequences in its
                    ' resource text are replaced by spaces.
                    If CBool(iCommand) Then
                        sFit = sFit & vbTab & localres.GetString("out.conclusion").Replace("\n", " ") _
                        & FormatPercent(Alpha, 0) & mainres.GetString("test.level") & vbCrLf

                    End If

                    ' Each variable's block is flushed to the buffer before the next variable
                    ' starts.
                    oRichTextBox.SelectedText = sFit
                    sFit = ""


                Next vVariable
            End With


            oRichTextBox.SelectedText = vbCrLf
            ' The target report is the window chosen in cboWindow. An item whose Data is Nothing
            ' leads to a new report from NewReport(False).
            Report = DirectCast(cboWindow.SelectedItem, XData).Data
            If Report Is Nothing Then Report = VST.fMainForm.NewReport(False)

            With Report
                ' RTF mode keeps the bold labels and tab stops; plain mode appends only the text.
                If VST.optReportRTF Then
                    ' Check adjustment with the margins of the documents
                    With oRichTextBox
                        ' Selecting the whole buffer makes the indents apply to every paragraph.
                        ' Both indents come from Report.LeftMargin, so a value of 25 gives 567 *
                        ' 2.5 = 1417.5, which CShort rounds to 1418.
                        .SelectionStart = 0
                        .SelectionLength = Len(.Rtf)
                        ' indent value is based on measure system which is compiling the rtf file
                        ' in rich text box control the indent (left and rigth) is expressed in twips
                        ' 1 twips = 1/20 of point (which are less that 1/72 of inch)
                        ' so twips = 567 per cm (with the normal system with printer define with cm). Conversion from cm to point is 28.35 point per cm
                        .SelectionIndent = CShort(567 * Report.LeftMargin / 10)
                        .SelectionRightIndent = CShort(567 * Report.LeftMargin / 10)
                    End With

                    ' Placing the caret at the end appends the new block after the report's
                    ' existing content instead of replacing a selection.
                    Report.rtfReport.SelectionStart = Report.rtfReport.TextLength

                    Report.rtfReport.SelectedRtf = oRichTextBox.Rtf
                Else
                    Report.rtfReport.SelectionStart = Report.rtfReport.TextLength

                    Report.rtfReport.SelectedText = oRichTextBox.Text
                End If

                ' Flags the report as changed.
                .ChangeMade = True

            End With ' Report

            ' The notification sound plays only when that option is enabled.
            If VST.optNotificationNewReport Then
                VST.PlaySound(VST.gsNotificationNewReport, 1, 3)
            End If

            Me.DialogResult = DialogResult.OK

        Catch ex As Exception
            ' Any exception from the run, such as a failed cast or number conversion, is reported
            ' through VST.SetMessage, and the dialog returns Cancel.
            VST.SetMessage(ex)
            Me.DialogResult = DialogResult.Cancel
        Finally
            ' The book's layout is resumed and the dialog is closed on every path that reaches the
            ' Try, whether the run succeeded or failed.
            If SuspendedBook IsNot Nothing Then SuspendedBook.vspBook.ResumeLayout()

            Me.Close()
        End Try

    End Sub

#End Region ' Run Analysis


End Class
