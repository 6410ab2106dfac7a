' Runs a two-sample Kolmogorov–Smirnov test from the dialog's OK button and appends the results to
' a report. After the license check, the handler validates the chosen lists. For each pair of
' samples it reads numeric values from the active workbook sheet and pools and sorts them. It then
' builds both empirical distribution functions and compares their largest gap with the value from
' STAT.CriticalValueKSTwo. Samples come from two sources: every pairing of a column in
' lstVariable1 with a column in lstVariable2, and each column in lstData split by two chosen
' levels of the first lstFactor item. The header, optional descriptive statistics computed through
' formulas on a scratch SheetView, and the test lines collect in an off-screen RichTextBox. That
' text reaches the chosen report, or a new one, only after every series succeeds; the book's
' layout is suspended meanwhile and resumed in Finally.
Option Strict Off
Option Explicit On

Imports System
Imports GaldaNex.Library
Imports GaldaNex.Library.RichText
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports FarPoint.Win.Spread
Imports EntisoftTools2_0
Imports GaldaNex.Registration
Imports System.Runtime.InteropServices


Partial Public Class frmNonParamKSInd
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validation failures exit before the Try block, so the dialog stays open for correction; only
    ''' a run that enters the Try reaches the Finally that closes the form. The checks run in this
    ''' order: half-filled list pairs, empty variables, then the factor and its two sample levels.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' --------------------------------------
        ' The OK button, click event home...
        ' --------------------------------------

        If VST.CurrentLicense.Expired Then Return

        ' Check if a variable is selected...
        '-------------------------------------------------
        If lstVariable1.Items.Count = 0 And lstVariable2.Items.Count > 0 Then
            ' Each failing check does the same steps: switch to the data tab, open the group
            ' holding the offending list, focus it, show the message, then start the editing timer
            ' on that control. A pair is rejected only when one list has items and the other has
            ' none; when both lists of a pair are empty this check passes on.
            tabOptions.SelectedTab = tbpData
            exbData.Groups("egpColumn").Selected = True
            lstVariable1.Focus()
            MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)

            ' Activate the edit variable timer that forces the variable editing...
            '--------------------------------------------------------------------
            STAT.ActivateTimer(lstVariable1)

            Exit Sub

        ElseIf lstVariable2.Items.Count = 0 And lstVariable1.Items.Count > 0 Then
            ' Mirror case: columns sit in lstVariable1 but none in lstVariable2, so no column pair
            ' can be formed.
            tabOptions.SelectedTab = tbpData
            exbData.Groups("egpColumn").Selected = True
            lstVariable2.Focus()
            MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)

            ' Activate the edit variable timer that forces the variables editing...
            '---------------------------------------------------------------------
            STAT.ActivateTimer(lstVariable2)

            Exit Sub

        ElseIf lstData.Items.Count = 0 And lstFactor.Items.Count > 0 Then
            ' Factor mode needs both data columns and a factor; here the factor is set but no data
            ' column is.
            tabOptions.SelectedTab = tbpData
            exbData.Groups("egpFactor").Selected = True
            lstData.Focus()
            MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)

            ' Activate the edit variable timer that forces the variables editing...
            '---------------------------------------------------------------------
            STAT.ActivateTimer(lstData)

            Exit Sub

        ElseIf lstData.Items.Count > 0 And lstFactor.Items.Count = 0 Then
            ' Data columns without a factor leave no way to split the rows into two samples.
            tabOptions.SelectedTab = tbpData
            exbData.Groups("egpFactor").Selected = True
            lstFactor.Focus()
            MsgBox(VST.mainres.GetString("select.one.atleast"), MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)

            ' Activate the edit variable timer that forces the variables editing...
            '---------------------------------------------------------------------
            STAT.ActivateTimer(lstFactor)

            Exit Sub

        End If

        ' oVar is declared once and reused by the validation loops, the selection summary and the
        ' result section further down.
        Dim oVar As Variable

        ' Check if one of the selected variable is empty...
        '--------------------------------------------------
        For Each oVar In lstVariable1.Items
            ' The first empty variable found stops the run and is selected in its list, so the
            ' user sees which one needs data.
            If oVar.IsEmpty = True Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpColumn").Selected = True
                MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)
                lstVariable1.SelectedItem = oVar

                ' Activate the edit variable timer that forces the variable editing...
                '-------------------------------------------------------------------
                STAT.ActivateTimer(lstVariable1)

                Exit Sub
            End If
        Next oVar

        ' Same empty-variable check for the second column list.
        For Each oVar In lstVariable2.Items
            If oVar.IsEmpty = True Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpColumn").Selected = True
                MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)
                lstVariable2.SelectedItem = oVar

                ' Activate the edit variable timer that forces the variables editing...
                '---------------------------------------------------------------------
                STAT.ActivateTimer(lstVariable2)

                Exit Sub
            End If
        Next oVar

        ' Same empty-variable check for the factor-mode data columns.
        For Each oVar In lstData.Items
            If oVar.IsEmpty = True Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpFactor").Selected = True
                MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)
                lstData.SelectedItem = oVar

                ' Activate the edit variable timer that forces the variable editing...
                '-------------------------------------------------------------------
                STAT.ActivateTimer(lstData)

                Exit Sub
            End If
        Next oVar

        ' Check if the factors levels variables are selected...
        '--------------------------------------------------
        If lstFactor.Items.Count > 0 Then
            ' Only the first factor item is checked here, and only it is used when the rows are
            ' split into samples.
            oVar = lstFactor.Items(0)
            If oVar.IsEmpty Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpFactor").Selected = True
                MsgBox(VST.mainres.GetString("variable.is.empty"), MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)
                lstFactor.SelectedItem = oVar

                ' Activate the edit variable timer that forces the variable editing...
                '-------------------------------------------------------------------
                STAT.ActivateTimer(lstFactor)

                Exit Sub
            ElseIf cboSample1.Items.Count = 0 Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpFactor").Selected = True
                MsgBox(VST.mainres.GetString("variable.sample1.empty"), MsgBoxStyle.Information)
                cboSample1.Focus()

                ' Activate the combo box editing...
                '----------------------------------
                STAT.ActivateTimer(cboSample1, Nothing)

                Exit Sub
            ElseIf cboSample2.Items.Count = 0 Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpFactor").Selected = True
                MsgBox(VST.mainres.GetString("variable.sample2.empty"), MsgBoxStyle.Information)
                cboSample2.Focus()

                ' Activate the combo box editing...
                '----------------------------------
                STAT.ActivateTimer(cboSample2, Nothing)

                Exit Sub
            ElseIf cboSample1.SelectedIndex = cboSample2.SelectedIndex Then
                tabOptions.SelectedTab = tbpData
                exbData.Groups("egpFactor").Selected = True
                MsgBox(VST.mainres.GetString("variable.sample2=sample1"), MsgBoxStyle.Information)
                cboSample2.Focus()

                ' Activate the combo box editing...
                '----------------------------------
                STAT.ActivateTimer(cboSample2, Nothing)

                Exit Sub
            End If
        End If

        ' Declared outside the Try so Finally can see it. It stays Nothing if the cast or lookup
        ' below fails, and Finally then skips ResumeLayout.
        Dim SuspendedBook As frmBook = Nothing
        Try
            Cursor.Current = Cursors.WaitCursor

            '---------------------------------------------------------------------------------
            ' We create the RTF that we'll add at the end of the selected report...
            ' We use this approach in order to avoid to deal with the rich edit underlying
            ' object direclty since the code is more portable...
            '---------------------------------------------------------------------------------

            Dim rtfOutput As New RichTextBox, sSample As String
            ' The status bar shows the upper-cased form caption while the series are processed.
            VST.fMainForm.stbMain.Panels("cbtStatusMsg").Text = Me.Text.Trim.ToUpper + " running..."

            ' Format the working sheet...
            '---------------------------------------------------------------------
            SuspendedBook = CType(VST.fMainForm.ActiveMdiChild, frmBook)
            ' The active MDI child must be a frmBook. Any other child makes the cast or this call
            ' fail, and the Catch cancels the run. The book's spreadsheet layout stays suspended
            ' until Finally.
            SuspendedBook.vspBook.SuspendLayout()

            ' Set the number format to use...
            '-----------------------------------------------------------------
            Dim iDigitsAfterDecimal As Integer = cboDigitsAfterDecimal.SelectedIndex - 1
            ' The digits combo's first entry maps to -1, which FormatNumber treats as the regional
            ' default; index 3, for example, gives 2 decimals. The three TriState settings come
            ' from the FormatSetting items in their combos and are passed to every FormatNumber
            ' call below.
            Dim eLeadingDigit As Microsoft.VisualBasic.TriState = CType(cboLeadingDigit.SelectedItem, FormatSetting).Constant
            Dim eGroupDigits As Microsoft.VisualBasic.TriState = CType(cboGroupDigits.SelectedItem, FormatSetting).Constant
            Dim eNegativeNumbers As Microsoft.VisualBasic.TriState = CType(cboNegativeNumbers.SelectedItem, FormatSetting).Constant

            'Create a new Math Class Instance...
            Dim sName As String
            Dim MathClass As New MathProbabilityClass

            ' Create the serie...
            '------------------------
            Dim j As Integer, cXTitle As String
            Dim sYLabel() As String
            ' alSerie holds one STAT.SERIE per column pair for the column mode, in the order the
            ' series loop consumes them.
            Dim alSerie As New ArrayList()
            Dim Serie As STAT.SERIE

            ' When tab stops are listed, the buffer first gets what LoadFile reads from the path
            ' TabStopConvert returns, and all later text is inserted after it.
            If cboTabStop.Items.Count > 0 Then rtfOutput.LoadFile(GaldaNex.Library.RichText.VST.TabStopConvert(cboTabStop))

            rtfOutput.SelectedText = "¤" & vbCrLf
            If VST.optLogVSTHeader = True Then rtfOutput.SelectedText = STAT.SetLogHeader() & vbCrLf

            ' Add the title if the user specifies one using the options dialog box...
            '--------------------------------------------------------------------------
            rtfOutput.SelectionFont = New Font(rtfOutput.SelectionFont, FontStyle.Bold)
            ' SelectedText inserts at the caret using the current SelectionFont. Each bold label
            ' is therefore followed by a switch back to Regular before its value is written.
            rtfOutput.SelectedText = ">>>>>>>>>>>>>>>>  " + Me.Text.ToUpper + "  <<<<<<<<<<<<<<<<"
            rtfOutput.SelectionFont = New Font(rtfOutput.SelectionFont, FontStyle.Regular)

            rtfOutput.SelectedText = vbCrLf + vbCrLf
            rtfOutput.SelectionFont = New Font(rtfOutput.SelectionFont, FontStyle.Bold)
            ' The title line appears only when the title box is not blank.
            If Not txtTitle.Text = "" Then
                rtfOutput.SelectedText = VST.mainres.GetString("dialog.title")
                rtfOutput.SelectionFont = New Font(rtfOutput.SelectionFont, FontStyle.Regular)
                rtfOutput.SelectedText = txtTitle.Text & vbCrLf
            End If
            rtfOutput.SelectionFont = New Font(rtfOutput.SelectionFont, FontStyle.Bold)

            ' Add the Databook and active sheet to the output...
            '----------------------------------------------------------------
            rtfOutput.SelectedText = VST.mainres.GetString("dialog.databook")
            rtfOutput.SelectionFont = New Font(rtfOutput.SelectionFont, FontStyle.Regular)
            ' The databook file name and active sheet name are read again from the same active
            ' book that was suspended above.
            rtfOutput.SelectedText = CType(VST.fMainForm.ActiveMdiChild, frmBook).FileName & vbCrLf

            rtfOutput.SelectionFont = New Font(rtfOutput.SelectionFont, FontStyle.Bold)
            rtfOutput.SelectedText = VST.mainres.GetString("dialog.activesheet")
            rtfOutput.SelectionFont = New Font(rtfOutput.SelectionFont, FontStyle.Regular)
            rtfOutput.SelectedText = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet().SheetName & vbCrLf

            ' Add the selected variable to the output...
            '------------------------------------------------------
            rtfOutput.SelectionFont = New Font(rtfOutput.SelectionFont, FontStyle.Bold)
            rtfOutput.SelectedText = VST.mainres.GetString("dialog.variable.selected") & vbCrLf
            rtfOutput.SelectionFont = New Font(rtfOutput.SelectionFont, FontStyle.Regular)

            ' Display the factor information if the group by factor checbox is checked...
            '--------------------------------------------------------------------------------
            Dim sOutput As String = ""
            ' Column mode lists lstVariable1 columns with one tab and lstVariable2 columns with
            ' two. Factor mode lists the data columns, then the factor label once for each chosen
            ' level. Column mode wins when both modes have items.
            If lstVariable1.Items.Count > 0 Then
                sOutput += VST.mainres.GetString("dialog.groups-by-column") & vbCrLf
                For Each oVar In lstVariable1.Items
                    sOutput += vbTab & oVar.ColumnLabel & vbCrLf
                Next oVar

                For Each oVar In lstVariable2.Items
                    sOutput += vbTab & vbTab & oVar.ColumnLabel & vbCrLf
                Next oVar
            ElseIf lstData.Items.Count > 0 Then
                sOutput += VST.mainres.GetString("dialog.groups-by-factor") & vbCrLf
                For Each oVar In lstData.Items
                    sOutput += vbTab & oVar.ColumnLabel & vbCrLf
                Next oVar

                oVar = lstFactor.Items(0)
                sOutput += vbTab & vbTab & oVar.ColumnLabel & _
                                ": " & cboSample1.SelectedItem.ToString & vbCrLf
                sOutput += vbTab & vbTab & oVar.ColumnLabel & _
                                ": " & cboSample2.SelectedItem.ToString & vbCrLf
            End If

            ' Now add the informations to the output RTF...
            '------------------------------------------------------------
            rtfOutput.SelectedText = sOutput

            ' Clear the output string...
            '------------------------------------------
            sOutput = ""

            ' Set the number of serie combinaison...
            '-------------------------------------------------
            Dim iCount As Integer, iNbVariableSerie As Integer
            ' Worked example: 2 columns in lstVariable1 and 3 in lstVariable2 give 6 pairs. With 4
            ' data columns, iNbSerie is 10: pairs are series 0 to 5, and data columns are series 6
            ' to 9, read as i - 6.
            iNbVariableSerie = lstVariable1.Items.Count * lstVariable2.Items.Count
            Dim iNbSerie As Integer = iNbVariableSerie + lstData.Items.Count

            ' Pairs are added row-major: for each first-list column, every second-list column in
            ' turn, matching the order the series loop reads them.
            For i As Integer = 0 To lstVariable1.Items.Count - 1
                For j = 0 To lstVariable2.Items.Count - 1
                    Serie.i = CType(lstVariable1.Items(i), Variable)
                    Serie.j = CType(lstVariable2.Items(j), Variable)

                    ' Add the serie to the arraylist...
                    '-----------------------------------------
                    alSerie.Add(Serie)
                Next j
            Next i

            ' Initialize the global center value...
            '-----------------------------------------------------
            Dim dCenter, xtmp As Double, dDiff As Double
            ' dCenter is the level used for the whole run. A value of 0.05 prints as 5% for alpha
            ' and feeds the critical value, and FormatPercent(1 - dCenter) gives 95% for the
            ' interval text. A non-numeric item makes CDbl fail into the Catch.
            dCenter = CDbl(cboLevel.SelectedItem)

            ' Create a new spreadsheet view and initialize it...
            '------------------------------------------------------------------------------
            Dim sv As SheetView
            ' sv is the source sheet. Every series scans its rows from 0 through the last
            ' non-empty data row.
            sv = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet()

            ' One pass per series: gather the two samples, compute D, print optional statistics,
            ' then the test lines. Nothing is sent to the report until after this loop, so a
            ' failure in any series abandons the output of all of them.
            For i As Integer = 0 To iNbSerie - 1
                ' Initialize variables...
                '---------------------------
                Dim nb(1) As Integer
                ' Arrays declared with bounds inside the loop are allocated afresh on each pass,
                ' so both entries of nb start at 0 for every series.
                Dim dtlabels(1) As String
                Dim dy(2)() As Double
                Dim x() As Double
                Dim iGroup() As Integer
                Dim iRowIndexX As Integer
                Dim iRowIndexY As Integer
                Dim iRowIndex As Integer
                Dim lastcellregion As Cell

                ' dDiff is declared outside the loop, so the largest gap must be reset for each
                ' series.
                dDiff = 0

                ' Create a new viewer...
                '----------------------------------
                Dim FarSheet As New SheetView()
                ' The scratch sheet has as many rows as the source, so each value keeps its source
                ' row. Column 0 holds the first sample, column 1 the second, and row 0 of column 9
                ' is the formula cell. A last non-empty row of 9 gives 10 rows.
                FarSheet.RowCount = sv.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                FarSheet.ColumnCount = 10

                For h As Integer = 0 To 2
                    ' A series holds at most two values per sheet row, hence 2 × RowCount slots
                    ' after slot 0. Index 0 of dy is not a group; the groups are 1 and 2.
                    ReDim dy(h)(2 * FarSheet.RowCount)
                Next h

                ' Create array to hold data in fistr column of slot FA datset
                'Used in sorting
                ReDim x(2 * FarSheet.RowCount)

                ' Create array to hold data in fistr column of slot FA datset
                'Used to hold sorting index in sorting
                ReDim iGroup(2 * FarSheet.RowCount)

                ' Cell used to compute the statistics
                lastcellregion = FarSheet.Cells(0, 9)

                ' iCount is the pooled index. Each accepted value goes to x(iCount) and
                ' iGroup(iCount) after the increment, so the values fill slots from 1 and slot 0
                ' stays free for the sentinel.
                iCount = 0
                iRowIndex = 0

                ' Loop into the spreadsheet and grap the data...
                '--------------------------------------------------
                If i < iNbVariableSerie Then
                    ' Column mode reads both sample columns from each source row independently. A
                    ' row may feed one sample, both, or neither.
                    Serie = CType(alSerie.Item(i), STAT.SERIE)
                    iRowIndexX = Serie.i.ColumnIndex
                    iRowIndexY = Serie.j.ColumnIndex
                    dtlabels(0) = Serie.i.ColumnLabel
                    dtlabels(1) = Serie.j.ColumnLabel

                    ' Loop into the spreadsheet and grap the data...
                    '--------------------------------------------------
                    For ix As Integer = 0 To sv.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                        Dim oCell As Object = sv.GetValue(ix, iRowIndexX)

                        ' Check if the data in this cell is valid...
                        '------------------------------------------------------
                        If IsNumeric(oCell) Then
                            ' Blank or non-numeric cells are skipped. Accepted values are also
                            ' written to the scratch sheet at the same row, so the formula
                            ' statistics see each sample with gaps left blank.
                            xtmp = CDbl(oCell)
                            nb(0) += 1
                            iCount += 1
                            FarSheet.SetValue(ix, 0, xtmp)
                            ' Load the table used in the sort...
                            '------------------------------------------------------
                            x(iCount) = xtmp
                            ' The tags 1 and 2 mark which sample each pooled value came from, and
                            ' they index dy directly later.
                            iGroup(iCount) = 1

                        End If

                        oCell = sv.GetValue(ix, iRowIndexY)

                        ' Check if the data in this cell is valid...
                        '------------------------------------------------------
                        If IsNumeric(oCell) Then
                            xtmp = CDbl(oCell)
                            nb(1) += 1
                            iCount += 1
                            FarSheet.SetValue(ix, 1, xtmp)
                            ' Load the table used in the sort...
                            '------------------------------------------------------
                            x(iCount) = xtmp
                            iGroup(iCount) = 2
                        End If
                    Next ix

                    ReDim sYLabel(0)
                    sYLabel(0) = "Response"

                    ' Set the XTitle...
                    '------------------
                    cXTitle = "Response"

                Else
                    ' Set the Dependent variable
                    '---------------------------
                    Dim var As Variable = CType(lstData.Items.Item(i - iNbVariableSerie), Variable)

                    ' Set the XTitle...
                    '------------------
                    cXTitle = var.ColumnLabel
                    sYLabel = var.ColumnLabels

                    ' Set the independent variable...
                    '--------------------------------------
                    var = Nothing
                    ' Factor mode takes the value from the data column and its sample from the
                    ' factor column of the same row.
                    iRowIndexX = CType(lstData.Items.Item(i - iNbVariableSerie), Variable).ColumnIndex
                    iRowIndexY = CType(lstFactor.Items(0), Variable).ColumnIndex

                    ' The two combo texts serve both as series labels and as the values a factor
                    ' cell must equal to join a sample.
                    dtlabels(0) = cboSample1.SelectedItem.ToString
                    dtlabels(1) = cboSample2.SelectedItem.ToString

                    ' Loop into the spreadsheet and grap the data...
                    '--------------------------------------------------
                    For ix As Integer = 0 To sv.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                        Dim oCell As Object = sv.GetValue(ix, iRowIndexX)

                        ' Check if the data in this cell is valid...
                        '------------------------------------------------------
                        If IsNumeric(oCell) Then
                            ' The factor cell is turned into text with Convert.ToString and
                            ' compared with each level. Rows whose factor text matches neither
                            ' level are dropped even when their value is numeric.
                            xtmp = CDbl(oCell)

                            ' So this cell contains a number, so continue and now check
                            ' the identifier...
                            '---------------------------------------------------------
                            sName = Convert.ToString(sv.GetValue(ix, iRowIndexY))

                            ' Check if the label correspond to the selected group...
                            '---------------------------------------------------------
                            If sName = dtlabels(0) Then

                                nb(0) += 1
                                iCount += 1
                                FarSheet.SetValue(ix, 0, xtmp)
                                ' Load the table used in the sort...
                                '------------------------------------------------------
                                x(iCount) = xtmp
                                iGroup(iCount) = 1

                            ElseIf sName = dtlabels(1) Then
                                nb(1) += 1
                                iCount += 1
                                FarSheet.SetValue(ix, 1, xtmp)
                                ' Load the table used in the sort...
                                '------------------------------------------------------
                                x(iCount) = xtmp
                                iGroup(iCount) = 2

                            End If

                        End If
                    Next ix
                End If

                ' Print the informations to the RTF output...
                '-----------------------------------------------------------------
                Dim sNull As String = VST.mainres.GetString("test.hypothesis.null.text")

                With rtfOutput
                    ' Each series starts with the caption, the two sample labels, an 80-dash rule
                    ' and the null hypothesis text.
                    .SelectedText = vbCrLf + vbCrLf + _
                            Me.Text.Trim + VST.mainres.GetString("out.for")
                    .SelectedText = dtlabels(0) + " vs " + dtlabels(1) + " "
                    .SelectedText = New String("-"c, 80) & vbCrLf

                    ' Add the Ho hypothesis to the output...
                    '----------------------------------------------------------------
                    .SelectedText = VST.mainres.GetString("test.hypothesis.null") & sNull
                End With

                ' if the confidence interval has been specified, add the interval at
                ' the end of the null hypothesis...
                '-------------------------------------------------------------------
                Dim sCItext As String = FormatPercent(1 - dCenter, 0) & _
                    VST.mainres.GetString("test.ci")


                ' We have enough group to test for the hypothesis...
                '--------------------------------------------------
                If nb(0) = 0 Then
                    ' An empty sample shows a message, then Err.Raise sends control to the outer
                    ' Catch. That cancels the dialog and discards the output built for earlier
                    ' series.
                    MsgBox(VST.mainres.GetString("error.group.empty") _
                           + dtlabels(0), MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)
                    Err.Raise(&H80040001, , VST.mainres.GetString("error.group.empty") _
                              & dtlabels(0))
                ElseIf nb(1) = 0 Then
                    MsgBox(VST.mainres.GetString("error.group.empty") _
                           + dtlabels(1), MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical)
                    Err.Raise(&H80040001, , VST.mainres.GetString("error.group.empty") _
                    & dtlabels(1))
                End If

                ' The arrays are trimmed to the pooled values: 3 and 4 values give iCount 7 and
                ' arrays indexed 0 to 7.
                iCount = nb(0) + nb(1)
                ReDim Preserve x(iCount), iGroup(iCount)
                ' The loop below relies on x coming back in ascending order with iGroup reordered
                ' alongside, since it reads iGroup(k) as the sample of x(k). A False result is
                ' raised into the Catch with m_ex's message.
                If Not VSTSortCl(x, iGroup) Then
                    Err.Raise(&H80040001, , m_ex.Message) ' Sort...
                End If

                ' Compute the empiric distribution function
                '-----------------------------------------------
                x(0) = x(1) - 1.0#
                iGroup(0) = 0                  'initialization

                ' Worked example: sample 1 is {1, 3} and sample 2 is {2, 3}. Sorted, this gives
                ' 1(g1), 2(g2), 3, 3, so iRowIndex ends at 3, with dy(1) = 0,1,0,1 and dy(2) =
                ' 0,0,1,1.
                For k As Integer = 1 To iCount     ' Compute empiric d.f.
                    ' Counts number of equal values...
                    '-----------------------------------------------
                    If x(k) = x(k - 1) Then
                        ' An equal value stays on the current index and adds to its own sample's
                        ' count. Each index ends holding how many values of each sample equal that
                        ' distinct value, and the other sample's count there stays 0.
                        dy(iGroup(k))(iRowIndex) = dy(iGroup(k))(iRowIndex) + 1
                    Else
                        iRowIndex = iRowIndex + 1
                        dy(iGroup(k))(iRowIndex) = 1
                    End If
                Next k

                ' Slot 0 of each dy row is 0, so the running sums start from zero, and slot k
                ' becomes each sample's ECDF at the k-th distinct value. Ties are fully counted
                ' before the gap is taken. In the example, dy(1) becomes 0.5, 0.5, 1 and dy(2)
                ' becomes 0, 0.5, 1, so D is 0.5.
                For k As Integer = 1 To iRowIndex     ' Compute empiric d.f.
                    ' set empiric d.f.
                    '-----------------------------------------------
                    dy(1)(k) = dy(1)(k) / nb(0)
                    dy(1)(k) = dy(1)(k - 1) + dy(1)(k)
                    dy(2)(k) = dy(2)(k) / nb(1)
                    dy(2)(k) = dy(2)(k - 1) + dy(2)(k)
                    ' set max difference
                    '-----------------------------------------------
                    If dDiff < Math.Abs(dy(1)(k) - dy(2)(k)) Then
                        dDiff = Math.Abs(dy(1)(k) - dy(2)(k))
                    End If
                Next k

                ' Add the statistic to the output...
                '------------------------------------------------------
                If lstStatistic.CheckedItems.Count > 0 Then

                    ' The statistics table appears only when at least one statistic is checked. It
                    ' opens with a header row that holds the two sample labels as tab-separated
                    ' columns.
                    sOutput = ""
                    With rtfOutput
                        .SelectedText = vbCrLf
                        .SelectedText = vbCrLf
                        .SelectionFont = New Font(rtfOutput.SelectionFont, FontStyle.Bold)
                        .SelectedText = VST.mainres.GetString("test.stat") & vbCrLf
                        .SelectionFont = New Font(rtfOutput.SelectionFont, FontStyle.Regular)
                        rtfOutput.SelectedText = vbTab & dtlabels(0) & vbTab & _
                            dtlabels(1) & vbCrLf

                    End With

                    Dim oStat As Statistic
                    ' One output row per checked statistic: its text, then the values for sample 1
                    ' and sample 2, each ended by a tab.
                    For Each oStat In lstStatistic.CheckedItems
                        ' Set the test...
                        '-------------------------------------------------
                        sOutput += oStat.Text & vbTab

                        ' j selects scratch column 0 or 1. The range joins that column's automatic
                        ' header text with rows 1 through RowCount, so it covers the whole scratch
                        ' column, including blank skipped cells.
                        For j = 0 To 1
                            ' Create the serie parameter...
                            '-------------------------------------------------
                            sSample = FarSheet.GetColumnAutoText(j) & "1:" & _
                                FarSheet.GetColumnAutoText(j) & _
                                FarSheet.RowCount.ToString

                            Try

                                ' Most statistics place one formula in the scratch cell and read
                                ' its Value below. The composite ones chain several formulas, then
                                ' clear Formula and store the number, so the same read and format
                                ' code works for all.
                                Select Case oStat.Name
                                    Case STAT.CommonStatistic.CSS
                                        lastcellregion.Formula = "DEVSQ(" + sSample + ")"
                                    Case STAT.CommonStatistic.CV
                                        lastcellregion.Formula = "STDEV(" + sSample + ")"
                                        ' The coefficient of variation is STDEV over AVERAGE times
                                        ' 100: STDEV 2 and AVERAGE 4 give 50.
                                        xtmp = Val(lastcellregion.Value)
                                        lastcellregion.Formula = "AVERAGE(" + sSample + ")"
                                        xtmp /= Val(lastcellregion.Value)
                                        xtmp *= 100
                                        lastcellregion.Formula = ""
                                        lastcellregion.Value = xtmp
                                    Case STAT.CommonStatistic.GMEAN
                                        lastcellregion.Formula = "GEOMEAN(" + sSample + ")"
                                    Case STAT.CommonStatistic.HMEAN
                                        lastcellregion.Formula = "HARMEAN(" + sSample + ")"
                                    Case STAT.CommonStatistic.KURT
                                        lastcellregion.Formula = "KURT(" + sSample + ")"
                                    Case STAT.CommonStatistic.MAX
                                        lastcellregion.Formula = "MAX(" + sSample + ")"
                                    Case STAT.CommonStatistic.MEAN
                                        lastcellregion.Formula = "AVERAGE(" + sSample + ")"
                                    Case STAT.CommonStatistic.MEDIAN
                                        lastcellregion.Formula = "MEDIAN(" + sSample + ")"
                                    Case STAT.CommonStatistic.MIN
                                        lastcellregion.Formula = "MIN(" + sSample + ")"
                                    Case STAT.CommonStatistic.MODE
                                        lastcellregion.Formula = "MODE(" + sSample + ")"
                                    Case STAT.CommonStatistic.N
                                        lastcellregion.Formula = "COUNTBLANK(" + sSample + ")"
                                        ' N is the rows minus the blanks: 10 scratch rows with 3
                                        ' blanks give 7. NMISS below returns the blank count
                                        ' itself.
                                        xtmp = FarSheet.RowCount - CInt(Val(lastcellregion.Value))
                                        lastcellregion.Formula = ""
                                        lastcellregion.Value = xtmp
                                    Case STAT.CommonStatistic.NMISS
                                        lastcellregion.Formula = "COUNTBLANK(" + sSample + ")"
                                    Case STAT.CommonStatistic.NOBS
                                        lastcellregion.Formula = ""
                                        ' NOBS is the scratch sheet's row count, so it is the same
                                        ' for both samples.
                                        lastcellregion.Value = Val(FarSheet.RowCount)
                                    Case STAT.CommonStatistic.P1
                                        lastcellregion.Formula = "PERCENTILE(" + sSample + ",0.01)"
                                    Case STAT.CommonStatistic.P10
                                        lastcellregion.Formula = "PERCENTILE(" + sSample + ",0.1)"
                                    Case STAT.CommonStatistic.P5
                                        lastcellregion.Formula = "PERCENTILE(" + sSample + ",0.05)"
                                    Case STAT.CommonStatistic.P90
                                        lastcellregion.Formula = "PERCENTILE(" + sSample + ",0.90)"
                                    Case STAT.CommonStatistic.P95
                                        lastcellregion.Formula = "PERCENTILE(" + sSample + ",0.95)"
                                    Case STAT.CommonStatistic.P99
                                        lastcellregion.Formula = "PERCENTILE(" + sSample + ",0.99)"
                                    Case STAT.CommonStatistic.Q1
                                        lastcellregion.Formula = "QUARTILE(" + sSample + ",1)"
                                    Case STAT.CommonStatistic.Q3
                                        lastcellregion.Formula = "QUARTILE(" + sSample + ",3)"
                                    Case STAT.CommonStatistic.RANGE
                                        ' The range is MAX minus MIN, computed with two formulas
                                        ' in the same cell.
                                        lastcellregion.Formula = "MAX(" + sSample + ")"
                                        xtmp = Val(lastcellregion.Value)
                                        lastcellregion.Formula = "MIN(" + sSample + ")"
                                        xtmp -= Val(lastcellregion.Value)
                                        lastcellregion.Formula = ""
                                        lastcellregion.Value = xtmp
                                    Case STAT.CommonStatistic.SKEW
                                        lastcellregion.Formula = "SKEW(" + sSample + ")"
                                    Case STAT.CommonStatistic.STDDEV
                                        lastcellregion.Formula = "STDEV(" + sSample + ")"
                                    Case STAT.CommonStatistic.STDDEVP
                                        lastcellregion.Formula = "STDEVP(" + sSample + ")"
                                    Case STAT.CommonStatistic.STDERR
                                        ' SUM divided by AVERAGE gives the count, then STDEV over
                                        ' its square root gives the standard error. For 2, 4, 6:
                                        ' 12 / 4 = 3, and 2 / √3 ≈ 1.155.
                                        lastcellregion.Formula = "SUM(" + sSample + ")"
                                        xtmp = Val(lastcellregion.Value)
                                        lastcellregion.Formula = "AVERAGE(" + sSample + ")"
                                        xtmp /= Val(lastcellregion.Value)
                                        lastcellregion.Formula = "STDEV(" + sSample + ")"
                                        xtmp = Val(lastcellregion.Value) / Math.Sqrt(xtmp)
                                        lastcellregion.Formula = ""
                                        lastcellregion.Value = xtmp
                                    Case STAT.CommonStatistic.SUM
                                        lastcellregion.Formula = "SUM(" + sSample + ")"
                                    Case STAT.CommonStatistic.USS
                                        lastcellregion.Formula = "SUMSQ(" + sSample + ")"
                                    Case STAT.CommonStatistic.VAR
                                        lastcellregion.Formula = "VAR(" + sSample + ")"
                                    Case STAT.CommonStatistic.VARP
                                        lastcellregion.Formula = "VARP(" + sSample + ")"
                                End Select

                                ' Now add the coefficient to the output RTF...
                                '-----------------------------------------------
                                If oStat.IsInteger Then
                                    ' Integer-valued statistics print with no decimals; the rest
                                    ' use the dialog's number format.
                                    sOutput += FormatNumber(Val(lastcellregion.Value), 0) & vbTab
                                Else
                                    sOutput += FormatNumber(Val(lastcellregion.Value), iDigitsAfterDecimal, _
                                        eLeadingDigit, eNegativeNumbers, eGroupDigits) & vbTab
                                End If

                            Catch ex As Exception
                                ' On an exception, a CalcError left in the cell is printed as its
                                ' text, otherwise a fixed marker. Either way the row keeps its tab
                                ' layout.
                                If TypeOf lastcellregion.Value Is FarPoint.CalcEngine.CalcError Then
                                    sOutput += lastcellregion.Value.ToString + vbTab
                                Else
                                    sOutput += "**ERROR**" + vbTab
                                End If
                            End Try
                        Next j
                        ' Ends the row for this statistic after both sample values.
                        sOutput += vbCrLf
                    Next oStat

                    ' Add the statistics to the RTF...
                    '-------------------------------------------------------
                    rtfOutput.SelectedText = sOutput

                    ' Clear the output string...
                    '-----------------------------------------------------
                    sOutput = ""
                End If

                ' Print the table of frequency for the serie...
                '-----------------------------------------------------
                With rtfOutput
                    .SelectedText = vbCrLf
                    .SelectionFont = New Font(rtfOutput.SelectionFont, FontStyle.Bold)
                    ' The KS heading is indented by seven spaces and followed by the label of the
                    ' variable held in oVar.
                    .SelectedText = New String(" "c, 7) & _
                        localres.GetString("out.ksind") & vbCrLf
                    .SelectionFont = New Font(rtfOutput.SelectionFont, FontStyle.Regular)
                    .SelectedText = vbTab & oVar.ColumnLabel & vbCrLf
                End With

                ' Output the count of observation, dcrit, d, alpha, and N...
                '---------------------------------------------------------------
                sOutput = ""

                ' The count printed is the pooled total nb(0) + nb(1) set before the sort.
                sOutput += VST.mainres.GetString("test.nb") & vbTab & _
                        iCount & vbCrLf

                ' Add a line for Alpha...
                '--------------------------------------
                sOutput += VST.mainres.GetString("test.alpha") & vbTab & _
                    FormatPercent(dCenter, 0) & vbCrLf

                ' Alpha is printed from dCenter, and D is the largest ECDF gap found for this
                ' series.
                xtmp = dDiff

                ' Add a line for dcrit, d ...
                '-----------------------------------------------
                sOutput += VST.mainres.GetString("test.d-stat") & vbTab & _
                    FormatNumber(xtmp, iDigitsAfterDecimal, eLeadingDigit, _
                        eNegativeNumbers, eGroupDigits) & vbCrLf

                ' Compute and display critical value...
                '--------------------------------------
                Dim dcrit As Double, ksStat As Boolean
                ' The critical value depends on both sample sizes and on dCenter, so it is
                ' computed per series.
                dcrit = STAT.CriticalValueKSTwo(nb(0), nb(1), dCenter)

                ' H0 is rejected only when D strictly exceeds the critical value; equality keeps
                ' it.
                ksStat = dDiff > dcrit

                ' On affiche les informations..
                sOutput += VST.mainres.GetString("test.critical") & vbTab & _
                    FormatNumber(dcrit, iDigitsAfterDecimal, eLeadingDigit, eNegativeNumbers, eGroupDigits) & vbCrLf

                ' The "Distribution" and "Conclusion" row labels are literal text; only their
                ' values come from resources.
                sOutput += "Distribution" & vbTab & _
                    localres.GetString("out.asymptotic") & vbCrLf

                ' Tell the result of the test...
                sOutput += "Conclusion" & vbTab & _
                   VST.mainres.GetString(IIf(ksStat, "test.hypothesis.reject", "test.hypothesis.accept").ToString) & vbCrLf

                ' The extra conclusion line, with the level as a percent, appears only when H0 is
                ' rejected.
                If ksStat Then
                    ' Add the conclusion...
                    '-------------------------------------------------
                    sOutput += vbTab & localres.GetString("out.conclusion") & _
                        FormatPercent(dCenter, 0) & VST.mainres.GetString("test.level") & vbCrLf
                End If

                ' Add the statistic to the output...
                '------------------------------------------------------
                rtfOutput.SelectedText = sOutput
                ' Cleared so the next series starts a fresh block.
                sOutput = ""
            Next i

            ' Search for the selected active report...
            '----------------------------------------------------------
            sv = Nothing
            rtfOutput.SelectedText = vbCrLf
            ' Report is a member of the form. The window combo holds XData items whose Data is the
            ' target report; if that is Nothing, a new report is created. A missing selection
            ' makes CType fail into the Catch.
            Report = CType(cboWindow.SelectedItem, XData).Data

            ' Check if we have selected a report...
            '---------------------------------------------
            If Report Is Nothing Then Report = VST.fMainForm.NewReport(False)

            ' Set the working report...
            '-----------------------------------------
            With Report
                ' If the score is set to rtf, set the rich text with the rtf property...
                '----------------------------------------------------------------------
                If VST.optReportRTF Then
                    ' In RTF mode the whole buffer is selected first, so the indents set next
                    ' apply to all of it before it is copied.
                    rtfOutput.SelectionStart = 0
                    rtfOutput.SelectionLength = Len(rtfOutput.Rtf)

                    ' Set the indention for the text...
                    '-------------------------------------------------------------
                    rtfOutput.SelectionIndent = CShort(567 * Report.LeftMargin / 10)
                    ' Both indents are computed from LeftMargin: a LeftMargin of 20 gives 567 × 20
                    ' / 10 = 1134.
                    rtfOutput.SelectionRightIndent = CShort(567 * Report.LeftMargin / 10)

                    ' Putting the caret at the end makes the insertion append after the existing
                    ' report text instead of replacing a selection.
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedRtf = rtfOutput.Rtf()
                Else
                    ' Plain-text mode appends only the text, with no fonts or indents.
                    .rtfReport.SelectionStart = .rtfReport.TextLength
                    .rtfReport.SelectedText = rtfOutput.Text()
                End If

                ' Set the change flag to true...
                '------------------------------------------------
                .ChangeMade = True

            End With

            ' Notify the end of the process...
            '-------------------------------------------
            If VST.optNotificationNewReport Then _
                VST.PlaySound(VST.gsNotificationNewReport, 1, SND_TYPE.SND_WAVE)

            ' OK is set only after the report has received the output.
            DialogResult = System.Windows.Forms.DialogResult.OK

        Catch ex As Exception
            ' Every failure lands here, including the raised empty-sample and sort errors. It is
            ' reported through VST.SetMessage and the dialog result becomes Cancel; Exit Sub still
            ' runs Finally.
            VST.SetMessage(ex)
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Exit Sub
        Finally
            ' Layout is resumed only when the book was actually taken and suspended.
            If SuspendedBook IsNot Nothing Then SuspendedBook.vspBook.ResumeLayout()
            ' The form closes on every path through the Try, successful or not.
            Me.Close()
        End Try
    End Sub
End Class
