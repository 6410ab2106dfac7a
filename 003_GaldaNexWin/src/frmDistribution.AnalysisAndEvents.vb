' Computes a probability distribution's density, distribution function or inverse and appends a
' formatted summary to a report window. The input is either a typed constant or every numeric cell
' of a chosen column on the active book's sheet. Load fills the combo boxes from shared lists and
' the sheet's columns; choosing a distribution enables as many parameter boxes as it takes. OK
' checks the input and composes the summary in an off-screen rich text box, calling
' DistributionValue once per value. For a column, it first writes the results into a new sheet
' column, then appends the summary to the chosen or a new report and closes the form. The tab stop
' handlers keep the list in cboTabStop, which seeds the summary's tab settings.
Imports MD = MathNet.Numerics.Distributions

Partial Public Class frmDistribution
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears m_Loading once the form is shown and restores the default cursor.
    ''' </summary>
    Private Sub frmDistribution_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Cursor.Current = Cursors.Default
        m_Loading = False
    End Sub

    Private Sub frmDistribution_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' cmdOK_Click repeats this licence check, so the button state is not the only guard.
        cmdOK.Enabled = Not CurrentLicense.Expired
        ' Wraps the active book and its active sheet; each Variable added to cboVariable below is
        ' built with it.
        Dim Sheet As New Sheet(DirectCast(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, DirectCast(fMainForm.ActiveMdiChild, frmBook))

        Try
            ' The digit list is built once and shared; later loads reuse it.
            If Not DigitsAfterDecimalActivated Then InitializeDigitsAfterDecimal()
            For Each sec As String In DigitsAfterDecimals
                cboDigitsAfterDecimal.Items.Add(sec)
            Next
            ' cmdOK_Click passes SelectedIndex - 1 to FormatNumber, so entry 0 gives -1 (the
            ' regional default) and entry 3 gives 2 digits.
            If cboDigitsAfterDecimal.Items.Count > 0 Then cboDigitsAfterDecimal.SelectedIndex = 0
            ' Each combo shows its items' Text property, so the FormatSetting, Variable,
            ' Distribution and report items need no string conversion.
            cboLeadingDigit.DisplayMember = "Text"
            cboGroupDigits.DisplayMember = "Text"
            cboNegativeNumbers.DisplayMember = "Text"
            cboVariable.DisplayMember = "Text"
            cboDistribution.DisplayMember = "Text"
            cboWindow.DisplayMember = "Text"

            With cboLeadingDigit
                .Items.Add(New FormatSetting(mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                ' Index 2 is UseDefault, so the number format follows regional settings unless
                ' changed.
                .SelectedIndex = 2
            End With

            With cboGroupDigits
                .Items.Add(New FormatSetting(mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                .SelectedIndex = 2
            End With

            With cboNegativeNumbers
                .Items.Add(New FormatSetting(mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                .SelectedIndex = 2
            End With

            With DirectCast(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
                Dim col As FarPoint.Win.Spread.Column
                For Each col In .Columns
                    ' Only columns before NonEmptyColumnCount are offered; with 4 used columns,
                    ' indices 0 to 3 are listed and the loop stops at index 4.
                    If col.Index >= .NonEmptyColumnCount Then Exit For
                    cboVariable.Items.Add(New Variable(col, Sheet))
                Next
            End With

            ' The distribution list is shared and built on first use.
            If Not DistributionActivated Then InitializeDistribution()
            With cboDistribution
                Dim cbo As Distribution
                Dim i As Integer
                For Each cbo In Distributions
                    i = .Items.Add(cbo)
                    ' Selecting the remembered distribution raises
                    ' cboDistribution_SelectedIndexChanged, which sets the parameter labels and
                    ' enables the boxes.
                    If cbo.Name = SelectedDistribution Then .SelectedIndex = i
                Next
            End With

            ' The default title joins this form's caption and the book's caption with any
            ' asterisks removed.
            txtTitle.Text = Me.Text & " - " & fMainForm.ActiveMdiChild.Text.Replace("*", "")
            ' With no usable column, only constant input can be chosen.
            If cboVariable.Items.Count = 0 Then
                rdbInputVariable.Enabled = False
                rdbInputConstant.Checked = True
            End If
            ' Fills cboWindow, whose selected XData item decides in cmdOK_Click which report
            ' receives the output.
            GetListReport(cboWindow)
        Catch ex As Exception
            ' A failure here is reported, but the form stays open with whatever was filled so far.
            SetMessage(ex)
        End Try

    End Sub

    Private Sub cmdTabClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabClear.Click
        With cboTabStop
            ' With no selected tab stop there is nothing to remove.
            If .SelectedIndex = -1 Then Return
            .Items.Remove(.SelectedItem)
            .Text = ""
            .Focus()
        End With
        cmdTabSet.Enabled = False
        ' Called directly so the Clear button is disabled now that nothing is selected.
        cboTabStop_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTabStop.TextChanged
        ' Set is available only while the tab stop box holds text.
        cmdTabSet.Enabled = (cboTabStop.Text <> "")
    End Sub

    Private Sub cmdTabSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabSet.Click
        ' The Clear button state is refreshed only when SetTabStop reports success.
        If SetTabStop(cboTabStop) = True Then cboTabStop_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTabStop.KeyUp
        ' Enter in the tab stop box acts like the Set button.
        If e.KeyCode = Keys.Enter Then cmdTabSet_Click(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTabStop.SelectedIndexChanged
        cmdTabClear.Enabled = (cboTabStop.SelectedIndex <> -1)
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If CurrentLicense.Expired Then Return

        ' Column input needs a selected numeric column; otherwise the first tab is shown and the
        ' form stays open.
        If rdbInputVariable.Checked Then
            If cboVariable.SelectedItem Is Nothing Then
                MsgBox(localres.GetString("variable.requires"), MsgBoxStyle.Critical)
                tabOptions.SelectedTab = tabOptions.TabPages(0)
                cboVariable.Focus()
                Return
            End If

            If CType(cboVariable.SelectedItem, Variable).IsNumeric = False Then
                MsgBox(mainres.GetString("select.numeric"), MsgBoxStyle.Critical)
                tabOptions.SelectedTab = tabOptions.TabPages(0)
                cboVariable.Focus()
                Return
            End If
        End If

        Try
            Cursor.Current = Cursors.WaitCursor
            Dim Book As frmBook = DirectCast(fMainForm.ActiveMdiChild, frmBook)
            Dim Dist As Distribution = CType(cboDistribution.SelectedItem, Distribution)
            ' All three parameter boxes are read, even disabled ones; DistributionValue reads
            ' parameters by position, and the report lists only the first ParamCount.
            Dim Param() As Double = {CVal(txtParam0.Text), CVal(txtParam1.Text), CVal(txtParam2.Text)}
            Dim i As Integer
            Dim nDigitsAfterDecimal As Integer = cboDigitsAfterDecimal.SelectedIndex - 1
            Dim tLeadingDigit As TriState = CType(cboLeadingDigit.SelectedItem, FormatSetting).Constant
            Dim tGroupDigits As TriState = CType(cboGroupDigits.SelectedItem, FormatSetting).Constant
            Dim tNegativeNumbers As TriState = CType(cboNegativeNumbers.SelectedItem, FormatSetting).Constant

            ' The summary is built off screen so each label can be inserted bold and each value
            ' regular, by setting SelectionFont before every SelectedText insert.
            Dim rtbTemp As New RichTextBox
            With rtbTemp
                ' When tab stops exist, the box first loads the document TabStopConvert builds
                ' from them, so the text that follows uses those tab settings.
                If cboTabStop.Items.Count > 0 Then .LoadFile(GaldaNex.Library.RichText.VST.TabStopConvert(cboTabStop))
                .SelectedText = "¤" & vbCrLf
                If optLogVSTHeader Then .SelectedText = SetLogHeader() & vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = ">>>>>>>>>>>>>>>>  " & Me.Text.ToUpper & "  <<<<<<<<<<<<<<<<"
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = vbCrLf & vbCrLf
                If txtTitle.Text <> "" Then
                    .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                    .SelectedText = mainres.GetString("dialog.title")
                    .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                    .SelectedText = txtTitle.Text & vbCrLf
                End If
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = mainres.GetString("dialog.databook")
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = Book.FileName & vbCrLf
                .SelectionFont = New Font(.SelectionFont, FontStyle.Bold)
                .SelectedText = mainres.GetString("dialog.activesheet")
                .SelectionFont = New Font(.SelectionFont, FontStyle.Regular)
                .SelectedText = Book.vspBook.ActiveSheet.SheetName & vbCrLf & vbCrLf

                ' Lists the distribution, then one tabbed "name = value" line per parameter; a
                ' two-parameter distribution adds two lines.
                Dim strOut As String = Dist.Text & vbCrLf
                For i = 0 To Dist.ParamCount - 1
                    strOut &= vbTab & Dist.ParamText(i) & " = " & Param(i) & vbCrLf
                Next
                ' The CDF label is the default, replaced when the PDF or inverse option is
                ' checked.
                Dim sType As String = rdbTypeCDF.Text
                If rdbTypePDF.Checked Then sType = rdbTypePDF.Text
                If rdbTypeInvCDF.Checked Then sType = rdbTypeInvCDF.Text

                If rdbInputConstant.Checked Then
                    ' A constant gives one value, written to the report.
                    strOut &= vbTab & sType & " (" & txtValue.Text.Trim & ") = " & _
                        FormatNumber(DistributionValue(Dist.Name, CDbl(txtValue.Text), Param), nDigitsAfterDecimal, tLeadingDigit, tNegativeNumbers, tGroupDigits) & vbCrLf
                Else
                    ' A variable gives one value per numeric cell, in a new column after the last
                    ' one in use; empty and non-numeric cells and undefined results stay empty.
                    ' Every value is computed before the column is added, so an error adds none.
                    Dim Var As Variable = CType(cboVariable.SelectedItem, Variable)
                    Dim vsp As FarPoint.Win.Spread.SheetView = Book.vspBook.ActiveSheet
                    ' One slot per used row; rows 0 to NonEmptyRowCount - 1 of the chosen column
                    ' are read, and zero used rows gives an empty array.
                    Dim Values(vsp.NonEmptyRowCount - 1) As Object
                    Dim Value As Object
                    For i = 0 To Values.Length - 1
                        Value = vsp.GetValue(i, Var.ColumnIndex)
                        If Value IsNot Nothing AndAlso IsNumeric(Value) Then
                            Value = DistributionValue(Dist.Name, CDbl(Value), Param)
                            ' Not-a-number results leave the slot Nothing, so that cell stays
                            ' empty.
                            If Not Double.IsNaN(Value) Then Values(i) = Value
                        End If
                    Next
                    With vsp
                        ' When every column is in use, one column is appended so that the index
                        ' NewCol exists.
                        If .ColumnCount = .NonEmptyColumnCount Then .ColumnCount += 1
                        ' The first unused column; with 5 used columns it is index 5, the sixth.
                        Dim NewCol As Integer = .NonEmptyColumnCount
                        Dim sLabel As String = txtOutputColumn.Text.Trim
                        If sLabel = "" Then sLabel = Dist.Text
                        ' Sets the new column's header; the label it returns is the one written to
                        ' the report.
                        sLabel = ColumnSetLabel(sLabel, NewCol, vsp)
                        For i = 0 To Values.Length - 1
                            If Values(i) IsNot Nothing Then .SetValue(i, NewCol, Values(i))
                        Next
                        ' Fits the new column's width to its contents.
                        .Columns(NewCol).Width = .GetPreferredColumnWidth(NewCol)
                        strOut &= vbTab & sType & " (" & Var.ColumnLabel & ") -> " & sLabel & vbCrLf
                    End With
                    ' Marks the book as changed.
                    Book.SetChange(True, vsp)
                End If
                .SelectedText = strOut & vbCrLf
            End With

            Report = CType(cboWindow.SelectedItem, XData).Data
            ' If the chosen window item holds no report, a new one is created.
            If Report Is Nothing Then Report = fMainForm.NewReport(False)
            With Report
                ' In RTF mode the whole off-screen content is selected, and both its indents are
                ' set to 567 * LeftMargin / 10; LeftMargin 20 gives 1134.
                If optReportRTF Then
                    rtbTemp.SelectionStart = 0
                    rtbTemp.SelectionLength = Len(rtbTemp.Rtf)
                    rtbTemp.SelectionIndent = CShort(567 * .LeftMargin / 10)
                    rtbTemp.SelectionRightIndent = CShort(567 * .LeftMargin / 10)
                    ' Inserting at TextLength appends after the report's existing content.
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedRtf = rtbTemp.Rtf
                Else
                    ' In plain mode only the text is appended and fonts are dropped.
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedText = rtbTemp.Text
                End If
                ' Marks the report as modified.
                .ChangeMade = True
            End With

            If optNotificationNewReport Then
                PlaySound(gsNotificationNewReport, 1, 3)
            End If

            DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            SetMessage(ex)
            ' Any failure closes the dialog with Cancel, never OK.
            DialogResult = Windows.Forms.DialogResult.Cancel
        Finally
            ' Runs after success and after failure, so OK never leaves the dialog open.
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The density (the probability P(X = x) for a discrete distribution), the distribution
    ''' function P(X &lt;= x) or its inverse (the x for the probability given), as the type option
    ''' says, with the parameters in the order Distribution.vb labels them. Entisoft's functions
    ''' serve where it has them, MathNet.Numerics where not. t keeps Entisoft's meaning, its second
    ''' parameter being the number of tails: the CDF is the tail area beyond |x| and the inverse the
    ''' positive t of tail area x. Gumbel, which has no parameter, is the standard one (location 0,
    ''' scale 1). Gamma and Weibull take the shape then the scale; Geometric counts the trials up to
    ''' the first success; Negative binomial counts the failures before the given number of
    ''' successes. A discrete inverse is the smallest k whose P(X &lt;= k) reaches x.
    ''' </summary>
    Private Function DistributionValue(ByVal Name As STAT.DistributionFunction, ByVal x As Double, ByVal P() As Double) As Double
        ' A new Entisoft object is made on every call, once per cell for column input.
        Dim mp As New EntisoftTools2_0.MathProbabilityClass
        Dim bPDF As Boolean = rdbTypePDF.Checked
        Dim bInv As Boolean = rdbTypeInvCDF.Checked
        ' Continuous cases return inside the Select; only the discrete cases set Cdf and reach the
        ' code after it.
        Dim Cdf As Func(Of Double, Double) = Nothing
        ' A discrete distribution has no mass at a non-integer, so Poisson density at 2.5 returns
        ' 0; without this, CInt would round 2.5 to 2 and return P(X = 2).
        If bPDF AndAlso x <> Math.Floor(x) AndAlso Array.IndexOf(New STAT.DistributionFunction() {STAT.DistributionFunction.Binomial, STAT.DistributionFunction.Geometric, _
                STAT.DistributionFunction.HyperGeometric, STAT.DistributionFunction.NegativeBinomial, STAT.DistributionFunction.Poisson}, Name) >= 0 Then Return 0
        Select Case Name
            Case STAT.DistributionFunction.Beta
                If bPDF Then Return MD.Beta.PDF(P(0), P(1), x)
                If bInv Then Return mp.BetaInverse(x, P(0), P(1))
                Return MD.Beta.CDF(P(0), P(1), x)
            Case STAT.DistributionFunction.Binomial
                ' MathNet takes the success probability before the number of trials, hence P(1)
                ' then P(0).
                If bPDF Then Return MD.Binomial.PMF(P(1), CInt(P(0)), CInt(x))
                Cdf = Function(k) mp.BinomialCDF(k, CInt(P(0)), P(1))
            Case STAT.DistributionFunction.ChiSquare
                If bPDF Then Return MD.ChiSquared.PDF(P(0), x)
                If bInv Then Return mp.ChiSquareInverse(x, P(0))
                Return mp.ChiSquareCDF(x, P(0))
            Case STAT.DistributionFunction.Exponential
                If bPDF Then Return MD.Exponential.PDF(P(0), x)
                If bInv Then Return MD.Exponential.InvCDF(P(0), x)
                Return mp.ExponentialCDF(x, P(0))
            Case STAT.DistributionFunction.F
                If bPDF Then Return MD.FisherSnedecor.PDF(P(0), P(1), x)
                If bInv Then Return mp.FInverse(x, P(0), P(1))
                Return mp.FCDF(x, P(0), P(1))
            Case STAT.DistributionFunction.Gamma
                ' MathNet's Gamma takes shape and rate, so the scale is inverted: scale 2 becomes
                ' rate 0.5.
                If bPDF Then Return MD.Gamma.PDF(P(0), 1 / P(1), x)
                If bInv Then Return MD.Gamma.InvCDF(P(0), 1 / P(1), x)
                Return mp.GammaCDF(x, P(0), P(1))
            Case STAT.DistributionFunction.Geometric
                If bPDF Then Return MD.Geometric.PMF(P(0), CInt(x))
                Cdf = Function(k) MD.Geometric.CDF(P(0), k)
            Case STAT.DistributionFunction.Gumbel
                ' Standard Gumbel density exp(-x - exp(-x)); at x = 0 it is e^-1, about 0.368. The
                ' inverse solves exp(-exp(-x)) = p for x.
                If bPDF Then Return Math.Exp(-x - Math.Exp(-x))
                If bInv Then Return -Math.Log(-Math.Log(x))
                Return mp.GumbelCDF(x, 0, 1)
            Case STAT.DistributionFunction.HyperGeometric
                ' Sample size, successes in the population, population size.
                If bPDF Then Return MD.Hypergeometric.PMF(CInt(P(2)), CInt(P(1)), CInt(P(0)), CInt(x))
                Cdf = Function(k) MD.Hypergeometric.CDF(CInt(P(2)), CInt(P(1)), CInt(P(0)), k)
            Case STAT.DistributionFunction.LogNormal
                If bPDF Then Return MD.LogNormal.PDF(P(0), P(1), x)
                If bInv Then Return MD.LogNormal.InvCDF(P(0), P(1), x)
                Return mp.LogNormalCDF(x, P(0), P(1))
            Case STAT.DistributionFunction.NegativeBinomial
                If bPDF Then Return MD.NegativeBinomial.PMF(P(0), P(1), CInt(x))
                Cdf = Function(k) MD.NegativeBinomial.CDF(P(0), P(1), k)
            Case STAT.DistributionFunction.Normal
                If bPDF Then Return MD.Normal.PDF(P(0), P(1), x)
                If bInv Then Return mp.NormalInverse(x, P(0), P(1))
                Return mp.NormalCDF(x, P(0), P(1))
            Case STAT.DistributionFunction.Poisson
                If bPDF Then Return MD.Poisson.PMF(P(0), CInt(x))
                Cdf = Function(k) MD.Poisson.CDF(P(0), k)
            Case STAT.DistributionFunction.t
                ' Density of the standard t with P(0) degrees of freedom; the tails parameter P(1)
                ' plays no part here.
                If bPDF Then Return MD.StudentT.PDF(0, 1, P(0), x)
                If bInv Then Return mp.tInverse(x, P(0), CInt(P(1)))
                Return mp.tCDF(x, P(0), CInt(P(1)))
            Case STAT.DistributionFunction.Weibull
                If bPDF Then Return MD.Weibull.PDF(P(0), P(1), x)
                ' Closed-form inverse: with shape 1, scale 2 and p = 0.5 it gives 2 * ln 2, about
                ' 1.386.
                If bInv Then Return P(1) * (-Math.Log(1 - x)) ^ (1 / P(0))
                Return mp.WeibullCDF(x, P(0), P(1))
        End Select
        ' Only discrete distributions get here; without the inverse option the result is Cdf(x).
        If Not bInv Then Return Cdf(x)
        ' A probability outside 0 to 1 throws; cmdOK_Click catches it, so one bad cell cancels the
        ' whole column.
        If x < 0 OrElse x > 1 Then Throw New ArgumentOutOfRangeException("x", x, rdbTypeInvCDF.Text)
        Dim n As Double = 0
        ' The tolerance lets x = 1 end where the distribution function reaches 1 to rounding.
        Do While Cdf(n) < x - 0.000000000001
            n += 1
        Loop
        Return n
    End Function

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' With no selection, every parameter box is cleared of its label and disabled.
    ''' </summary>
    Private Sub cboDistribution_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDistribution.SelectedIndexChanged
        If cboDistribution.SelectedIndex = -1 Then
            lblParam0.Text = ""
            lblParam1.Text = ""
            lblParam2.Text = ""
            txtParam0.Enabled = False
            txtParam1.Enabled = False
            txtParam2.Enabled = False
        Else
            ' Boxes are enabled up to ParamCount, and all three labels are set from ParamText
            ' regardless of the count.
            With cboDistribution.SelectedItem
                txtParam0.Enabled = (.ParamCount > 0)
                txtParam1.Enabled = (.ParamCount > 1)
                txtParam2.Enabled = (.ParamCount > 2)
                lblParam0.Text = .ParamText(0)
                lblParam1.Text = .ParamText(1)
                lblParam2.Text = .ParamText(2)
            End With
        End If
    End Sub

    Private Sub rdbInputConstant_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbInputConstant.CheckedChanged
        ' An output column name applies only to column input.
        txtOutputColumn.Enabled = Not rdbInputConstant.Checked
    End Sub

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Marking the event handled keeps it from going further, and the form's own topic is
        ' shown.
        hlpevent.Handled = True
        ShowHelpTopic(Me, m_HelpTopic)
    End Sub
End Class
