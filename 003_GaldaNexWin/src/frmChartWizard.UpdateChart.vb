' Rebuilds the wizard's preview chart from the active workbook sheet, returning True once a chart
' is loaded and False when settings are incomplete or something fails. It reads the chosen
' variables and options from the form's controls and sorts each data row into category slots. For
' bar and high-low charts it then copies the output values into a scratch SheetView, one column
' per slot, so that spreadsheet formulas (AVERAGE, MEDIAN, VAR, QUARTILE and others) compute each
' statistic. Every category list gets three trailing slots for missing, error and total, which the
' include and exclude check boxes then drop or compact. The resulting jagged arrays and a
' ChartTools plot description go to the ChartTools Initialize and Load methods of the selected
' chart group.
Imports FarPoint.Win.Spread
Imports C1.Win.C1Chart
Imports GaldaNex.Xml

Partial Public Class frmChartWizard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when a chart was loaded; every early Return, and any exception caught at
    ''' the end, leaves the function's default False.
    ''' </summary>
    Private Function UpdateChart() As Boolean
        ' Nothing is drawn while m_Loading or m_Exit is set, and a bar chart also needs an x-axis
        ' variable.
        If m_Loading OrElse m_Exit Then Return False
        If cboXAxis.SelectedIndex = -1 AndAlso m_ChartGroup = ChartGroup.chtBar Then Return False

        Dim vY As Variable, vX As Variable, vG As Variable, vValue As Variable
        Dim iX As Integer, iG As Integer, iY1 As Integer
        Dim iX1 As Integer, iG1 As Integer
        Dim i As Integer, j As Integer, k As Integer, kG As Integer
        Dim icT As Integer, icG As Integer, iPt As Integer, nLev As Integer
        Dim iTotal As Integer, iTAxisCnt As Integer
        Dim cTmp As Integer, rTmp As Integer
        Dim cv As Double
        Dim objX As Object
        Dim sValue As String
        Dim ss As SheetView
        Dim newSheet As SheetView
        Dim cellX As Cell
        ' opt stays count for a bar chart with no function chosen and the percent option
        ' unchecked; the XY and high-low branches never read it.
        Dim opt As FunctionOfY = FunctionOfY.count
        ' The y-axis combo's index is used below as the sheet column of the output value; -1 means
        ' there is no output variable, so only counts are gathered.
        Dim iOutVar As Integer = cboYAxis.SelectedIndex

        Select Case m_ChartGroup
            Case ChartGroup.chtBar
                ' A summary function needs an output variable: the data group is opened, the
                ' y-axis combo is focused, the function is cleared and STAT.ActivateTimer runs on
                ' the combo before returning False.
                If iOutVar = -1 AndAlso cboFunction.SelectedIndex <> -1 Then
                    exbChart.Groups("egpData").Selected = True
                    cboYAxis.Focus()
                    MsgBox(localres.GetString("yaxis.need"), MsgBoxStyle.Exclamation)
                    cboFunction.SelectedIndex = -1
                    STAT.ActivateTimer(cboYAxis, Nothing)
                    Return False
                End If
                If cboFunction.SelectedIndex = -1 Then
                    If rdbYAxisPercent.Checked Then opt = FunctionOfY.percent
                Else
                    ' The chosen function is the Data of the selected XData item, cast to
                    ' FunctionOfY.
                    opt = CType(CType(cboFunction.SelectedItem, XData).Data, FunctionOfY)
                End If
            Case ChartGroup.chtXY
                If cboXAxisXY.SelectedIndex = -1 OrElse cboYAxisXY.SelectedIndex = -1 Then Return False
                ' A bubble chart also needs a size variable in cboY1Axis.
                If chtChart.ChartGroups.Group0.ChartType = Chart2DTypeEnum.Bubble AndAlso cboY1Axis.SelectedIndex = -1 Then Return False
            Case ChartGroup.chtHILO
                If cboXAxisHILO.SelectedIndex = -1 OrElse cboYAxisHILO.SelectedIndex = -1 Then Return False
                ' High-low statistics need a numeric value variable; otherwise the user is sent
                ' back to the data group with a message.
                If Not CType(cboYAxisHILO.SelectedItem, Variable).IsNumeric Then
                    exbChart.Groups("egpDataHILO").Selected = True
                    cboYAxisHILO.Focus()
                    MsgBox(VST.mainres.GetString("variable.need.numeric"), MsgBoxStyle.Critical)
                    STAT.ActivateTimer(cboYAxisHILO, Nothing)
                    Return False
                End If
        End Select

        ' bMiss and bErr decide whether rows with an empty or unmatched category take part in the
        ' totals and appear as bars.
        Dim bMiss As Boolean = chkIncludeMissingValue.Checked
        Dim bErr As Boolean = chkIncludeErrorValue.Checked
        Dim GroupStr As String() = {""}, SerieStr As String() = {""}
        Dim dX()() As Double = Nothing
        Dim aData()() As Double = Nothing
        Dim iPercent()() As Integer = Nothing
        Dim iCountCat()() As Integer = Nothing
        Dim iCount()() As Integer = Nothing
        Dim dMean()() As Double = Nothing
        Dim pbm As New EntisoftTools2_0.MathProbabilityClass

        Try

            ' The data is the active sheet of the active MDI child, which must be a frmBook; for
            ' any other child the cast throws and the outer Catch reports it.
            ss = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet

            newSheet = New SheetView
            ' One scratch row per data row up to the last non-empty one, so a formula range such
            ' as "C1:C120" covers exactly the data rows when the last data row index is 119.
            newSheet.RowCount = ss.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            ReDim iCount(2), iPercent(2)

            Select Case m_ChartGroup
                Case ChartGroup.chtBar
                    If Not cboYAxis.SelectedIndex = -1 Then
                        vY = cboYAxis.SelectedItem
                    End If
                    vX = cboXAxis.SelectedItem
                    iX = vX.ColumnIndex
                    ' Levels come from the variable's defined categories, or else from the
                    ' distinct values found by STAT.GetColumnLevels.
                    If vX.IsCategory Then
                        GroupStr = vX.Levels
                    Else
                        GroupStr = STAT.GetColumnLevels(CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, iX)
                    End If
                    iX1 = GroupStr.Length
                    ' Three slots follow the iX1 levels: iX1 for missing, iX1+1 for error and
                    ' iX1+2 for total. For levels {"a","b"}, GroupStr becomes
                    ' {"a","b",missing,error,"Total"}.
                    ReDim Preserve GroupStr(iX1 + 2)
                    GroupStr(iX1) = VST.mainres.GetString("out.variable.missing")
                    GroupStr(iX1 + 1) = VST.mainres.GetString("out.variable.error")
                    GroupStr(iX1 + 2) = "Total"

                    If cboGroup.SelectedIndex = -1 Then

                        ' Scratch columns 0 to iX1-1 hold one level each, then iX1 missing, iX1+1
                        ' error, iX1+2 total, and iX1+3 is the formula cell; two levels give six
                        ' columns, A to F.
                        newSheet.ColumnCount = iX1 + 4
                        newSheet.ClearRange(-1, -1, -1, -1, False)

                        ReDim iCount(0)(iX1 + 2)
                        ' A Nothing or empty value counts as missing and a value matching no label
                        ' counts as error. Every row adds to the grand count iCount(0)(iX1+2),
                        ' whatever the check boxes say.
                        For j = 0 To ss.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                            objX = ss.GetValue(j, iX)
                            If objX Is Nothing OrElse objX.ToString() = "" Then
                                k = iX1
                            Else
                                k = Array.IndexOf(GroupStr, objX.ToString())
                                If k = -1 Then k = iX1 + 1
                            End If
                            iCount(0)(k) += 1 : iCount(0)(iX1 + 2) += 1

                            If iOutVar = -1 Then Continue For

                            ' The output value goes to its slot's column on the same row index,
                            ' but reaches the total column only for a regular level, or for a
                            ' missing or error row whose check box is set.
                            newSheet.SetValue(j, k, ss.GetValue(j, iOutVar))
                            If k >= iX1 Then
                                If bMiss AndAlso k = iX1 Then
                                ElseIf bErr AndAlso k = iX1 + 1 Then
                                Else
                                    Continue For
                                End If
                                newSheet.SetValue(j, iX1 + 2, ss.GetValue(j, iOutVar))
                            Else
                                newSheet.SetValue(j, iX1 + 2, ss.GetValue(j, iOutVar))
                            End If
                        Next

                        ' One cell, row 0 of the last column, evaluates each statistic in turn.
                        ' Its Formula is cleared first so that a count or percent Value is not
                        ' replaced by the previous formula, and then its Value is read back.
                        cellX = newSheet.Cells(0, iX1 + 3)

                        cTmp = iX1
                        rTmp = 1

                        ReDim dMean(0)
                        ReDim dMean(0)(iX1 + 1)

                        For j = 0 To iX1 + 1
                            sValue = newSheet.GetColumnAutoText(j) & "1:" & newSheet.GetColumnAutoText(j) & newSheet.RowCount.ToString()

                            cellX.Formula = ""
                            Select Case opt
                                Case FunctionOfY.count
                                    cellX.Value = iCount(0)(j)
                                Case FunctionOfY.percent
                                    ' Percent is the slot's share of all rows: 3 of 12 rows gives
                                    ' 25.
                                    cellX.Value = iCount(0)(j) / iCount(0)(iX1 + 2) * 100
                                Case FunctionOfY.maximum
                                    cellX.Formula = "MAX(" & sValue & ")"
                                Case FunctionOfY.mean
                                    cellX.Formula = "AVERAGE(" & sValue & ")"
                                Case FunctionOfY.median
                                    cellX.Formula = "MEDIAN(" & sValue & ")"
                                Case FunctionOfY.minimum
                                    cellX.Formula = "MIN(" & sValue & ")"
                                Case FunctionOfY.ssq
                                    cellX.Formula = "SUMSQ(" & sValue & ")"
                                Case FunctionOfY.stdev
                                    cellX.Formula = "STDEV(" & sValue & ")"
                                Case FunctionOfY.sum
                                    cellX.Formula = "SUM(" & sValue & ")"
                            End Select

                            ' A result that can't be converted to Double, such as a formula error,
                            ' charts as 0.
                            Try
                                dMean(0)(j) = CDbl(cellX.Value)
                            Catch ex As InvalidCastException
                                dMean(0)(j) = 0D
                            End Try
                        Next

                        ' The missing slot already sits at iX1, so including it only widens the
                        ' range, while the error slot is moved down to cTmp. With iX1 = 3, missing
                        ' off and error on, the error label and value go to index 3 and cTmp
                        ' becomes 4.
                        If chkIncludeMissingValue.Checked Then cTmp += 1
                        If chkIncludeErrorValue.Checked Then
                            GroupStr(cTmp) = GroupStr(iX1 + 1)
                            dMean(0)(cTmp) = dMean(0)(iX1 + 1)
                            iCount(0)(cTmp) = iCount(0)(iX1 + 1)
                            cTmp += 1
                        End If

                        ' Drops the slots that have no rows and shifts labels and values left.
                        ' iCount is read at j, which never falls behind i, so iCount itself needs
                        ' no shifting.
                        If chkExcludeEmptyGroup.Checked Then
                            i = 0
                            For j = 0 To cTmp - 1
                                If iCount(0)(j) > 0 Then
                                    GroupStr(i) = GroupStr(j)
                                    dMean(0)(i) = dMean(0)(j)
                                    i += 1
                                End If
                            Next
                            cTmp = i
                        End If

                        Dim pl As New ChartTools.Plot

                        ' A pie turns its points into series: each slot becomes a series with a
                        ' single value, GroupStr becomes the series labels, and a single empty
                        ' point label is left.
                        If chtChart.ChartGroups.Group0.ChartType = Chart2DTypeEnum.Pie Then
                            Dim aTemp()() As Double = Nothing
                            rTmp = cTmp : cTmp = 1
                            ReDim aTemp(rTmp - 1)
                            For j = 0 To rTmp - 1
                                ReDim aTemp(j)(0)
                                aTemp(j)(0) = dMean(0)(j)
                            Next
                            dMean = aTemp
                            SerieStr = GroupStr
                            pl.SerieLabels = SerieStr
                            GroupStr = New String(0) {}
                        End If

                        With pl
                            .PointLabels = GroupStr
                            .XAxisTitle = vX.ColumnLabel
                            ' The y-axis title is the localized "title.<function>" text, followed
                            ' by the output variable's label when there is one.
                            .YAxisTitle = localres.GetString("title." & opt.ToString())
                            If iOutVar <> -1 Then .YAxisTitle &= vY.ColumnLabel
                            .PointCount = cTmp
                            .SerieCount = rTmp
                            .Inverted = chtChart.ChartArea.Inverted
                            .ShowChartTitle = False
                        End With

                        ChartTools.InitializeBarChart(chtChart, pl, chtChart.ChartGroups.Group0.ChartType)
                        ChartTools.LoadBarChart(chtChart, dMean, pl)

                    Else    'with group variable
                        vG = cboGroup.SelectedItem
                        iG = vG.ColumnIndex

                        If vG.IsCategory Then
                            SerieStr = vG.Levels
                        Else
                            SerieStr = STAT.GetColumnLevels(CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, iG)
                        End If

                        ' The grouping variable gets the same three trailing slots: iG1 missing,
                        ' iG1+1 error and iG1+2 total.
                        iG1 = SerieStr.Length
                        ReDim Preserve SerieStr(iG1 + 2)
                        SerieStr(iG1) = VST.mainres.GetString("out.variable.missing")
                        SerieStr(iG1 + 1) = VST.mainres.GetString("out.variable.error")
                        SerieStr(iG1 + 2) = "Total"

                        ReDim iCountCat(iX1 + 2)
                        For j = 0 To iX1 + 2
                            ReDim iCountCat(j)(iG1 + 2)
                        Next

                        ' Columns form one block of iG1+3 per x slot. Column (iG1+3)*k+kG holds
                        ' cell (k,kG) and the block's last column holds its x-slot total. Block
                        ' iX1+2 holds the group totals, column (iG1+3)*(iX1+3)-1 holds the grand
                        ' total, and the extra last column is the formula cell. With iX1 = 2 and
                        ' iG1 = 3, a row in x slot 1 and group slot 2 goes to column 8, its x
                        ' total to 11, its group total to 26 and the grand total to 29, and the
                        ' formula cell is column 30.
                        newSheet.ColumnCount = (iX1 + 3) * (iG1 + 3) + 1
                        newSheet.ClearRange(-1, -1, -1, -1, False)

                        For j = 0 To ss.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                            objX = ss.GetValue(j, iX)
                            If objX Is Nothing OrElse objX.ToString() = "" Then
                                k = iX1
                            Else
                                k = Array.IndexOf(GroupStr, objX.ToString())
                                If k = -1 Then k = iX1 + 1
                            End If

                            objX = ss.GetValue(j, iG)
                            If objX Is Nothing OrElse objX.ToString() = "" Then
                                kG = iG1
                            Else
                                kG = Array.IndexOf(SerieStr, objX.ToString())
                                If kG = -1 Then kG = iG1 + 1
                            End If

                            ' iCountCat counts every row, including missing and error cells; its
                            ' margins are filled separately below.
                            iCountCat(k)(kG) += 1

                            If iOutVar = -1 Then Continue For

                            newSheet.SetValue(j, (iG1 + 3) * k + kG, ss.GetValue(j, iOutVar))
                            If kG >= iG1 Then
                                If (bMiss AndAlso kG = iG1) OrElse (bErr AndAlso kG = iG1 + 1) Then
                                    newSheet.SetValue(j, (iG1 + 3) * (k + 1) - 1, ss.GetValue(j, iOutVar))
                                End If
                            Else
                                newSheet.SetValue(j, (iG1 + 3) * (k + 1) - 1, ss.GetValue(j, iOutVar))
                            End If

                            If k >= iX1 Then
                                If (bMiss AndAlso k = iX1) OrElse (bErr AndAlso k = iX1 + 1) Then
                                    newSheet.SetValue(j, (iG1 + 3) * (iX1 + 2) + kG, ss.GetValue(j, iOutVar))
                                End If
                            Else
                                newSheet.SetValue(j, (iG1 + 3) * (iX1 + 2) + kG, ss.GetValue(j, iOutVar))
                            End If

                            ' The grand-total column takes a row that has a missing or error slot
                            ' in either variable only when the check box for one of those slots is
                            ' set.
                            If (kG >= iG1) Or (k >= iX1) Then
                                If (((bMiss AndAlso k = iX1) OrElse (bErr AndAlso k = iX1 + 1)) Or (bMiss AndAlso kG = iG1)) OrElse (bErr AndAlso kG = iG1 + 1) Then
                                    newSheet.SetValue(j, (iG1 + 3) * (iX1 + 3) - 1, ss.GetValue(j, iOutVar))
                                End If
                            Else
                                newSheet.SetValue(j, (iG1 + 3) * (iX1 + 3) - 1, ss.GetValue(j, iOutVar))
                            End If
                        Next

                        'column margins: total for variable on x axis
                        iTotal = 0
                        ' Only cells whose x slot and group slot are both regular or included add
                        ' to the row totals iCountCat(j)(iG1+2), the column totals
                        ' iCountCat(iX1+2)(i) and iTotal. With bMiss set and bErr clear, the error
                        ' row and error column are skipped.
                        For j = 0 To iX1 + 1
                            If j < iX1 OrElse (j = iX1 And bMiss) Then
                            ElseIf Not (j = iX1 + 1 And bErr) Then
                                Continue For
                            End If

                            For i = 0 To iG1 + 1
                                If i < iG1 OrElse (i = iG1 And bMiss) Then
                                ElseIf Not (i = iG1 + 1 And bErr) Then
                                    Continue For
                                End If
                                iCountCat(j)(iG1 + 2) += iCountCat(j)(i)
                                iCountCat(iX1 + 2)(i) += iCountCat(j)(i)
                                iTotal += iCountCat(j)(i)
                            Next
                        Next

                        iCountCat(iX1 + 2)(iG1 + 2) = iTotal

                        ' dMean is indexed series first, dMean(group slot)(x slot), the order
                        ' LoadBarChart receives; the total row and column are not charted.
                        ReDim dMean(iG1 + 1)
                        For i = 0 To iG1 + 1
                            ReDim dMean(i)(iX1 + 1)
                        Next

                        cellX = newSheet.Cells(0, newSheet.ColumnCount - 1)

                        For j = 0 To iX1 + 1
                            For i = 0 To iG1 + 1

                                iTAxisCnt = (iG1 + 3) * j + i

                                sValue = newSheet.GetColumnAutoText(iTAxisCnt) & "1:" & newSheet.GetColumnAutoText(iTAxisCnt) & newSheet.RowCount.ToString()

                                cellX.Formula = ""
                                Select Case opt
                                    Case FunctionOfY.count
                                        cellX.Value = iCountCat(j)(i)
                                    Case FunctionOfY.percent
                                        ' Percent is taken within the x slot, as the cell's count
                                        ' over that slot's included row total: 2 of 8 gives 25.
                                        cellX.Value = iCountCat(j)(i) / iCountCat(j)(iG1 + 2) * 100
                                    Case FunctionOfY.maximum
                                        cellX.Formula = "MAX(" & sValue & ")"
                                    Case FunctionOfY.mean
                                        cellX.Formula = "AVERAGE(" & sValue & ")"
                                    Case FunctionOfY.median
                                        cellX.Formula = "MEDIAN(" & sValue & ")"
                                    Case FunctionOfY.minimum
                                        cellX.Formula = "MIN(" & sValue & ")"
                                    Case FunctionOfY.ssq
                                        cellX.Formula = "SUMSQ(" & sValue & ")"
                                    Case FunctionOfY.stdev
                                        cellX.Formula = "STDEV(" & sValue & ")"
                                    Case FunctionOfY.sum
                                        cellX.Formula = "SUM(" & sValue & ")"
                                End Select

                                Try
                                    dMean(i)(j) = CDbl(cellX.Value)
                                Catch ex As InvalidCastException
                                    dMean(i)(j) = 0D
                                End Try
                            Next
                        Next

                        ' The same compaction in both directions: the missing slots stay in place,
                        ' and the error row and column move to icT and icG together with the
                        ' margin counts that the exclude step reads.
                        icT = iX1 : icG = iG1
                        If bMiss Then
                            icG += 1
                            icT += 1
                        End If

                        If bErr Then
                            GroupStr(icT) = GroupStr(iX1 + 1)
                            SerieStr(icG) = SerieStr(iG1 + 1)
                            iCountCat(icT)(iG1 + 2) = iCountCat(iX1 + 1)(iG1 + 2)
                            iCountCat(iX1 + 2)(icG) = iCountCat(iX1 + 2)(iG1 + 1)
                            For i = 0 To iG1 + 1
                                dMean(i)(icT) = dMean(i)(iX1 + 1)
                            Next
                            For j = 0 To iX1 + 1
                                dMean(icG)(j) = dMean(iG1 + 1)(j)
                            Next
                            icT += 1
                            icG += 1
                        End If

                        ' Empty x slots are judged by their row totals and empty series by their
                        ' column totals. These are read from iCountCat, which is not shifted; only
                        ' the labels and dMean move.
                        If chkExcludeEmptyGroup.Checked Then
                            iTAxisCnt = 0
                            For j = 0 To icT - 1
                                If iCountCat(j)(iG1 + 2) > 0 Then
                                    GroupStr(iTAxisCnt) = GroupStr(j)
                                    For i = 0 To icG - 1
                                        dMean(i)(iTAxisCnt) = dMean(i)(j)
                                    Next
                                    iTAxisCnt += 1
                                End If
                            Next
                            icT = iTAxisCnt

                            iTAxisCnt = 0
                            For i = 0 To icG - 1
                                If iCountCat(iX1 + 2)(i) > 0 Then
                                    SerieStr(iTAxisCnt) = SerieStr(i)
                                    For j = 0 To icT - 1
                                        dMean(iTAxisCnt)(j) = dMean(i)(j)
                                    Next
                                    iTAxisCnt += 1
                                End If
                            Next
                            icG = iTAxisCnt
                        End If

                        Dim pl As New ChartTools.Plot

                        With pl
                            .PointLabels = GroupStr
                            .SerieLabels = SerieStr
                            .XAxisTitle = vX.ColumnLabel
                            .YAxisTitle = localres.GetString("title." & opt.ToString())
                            If iOutVar <> -1 Then .YAxisTitle &= vY.ColumnLabel
                            .PointCount = icT
                            .SerieCount = icG
                            .Inverted = chtChart.ChartArea.Inverted
                            .ShowChartTitle = False
                            ' The legend is titled with the grouping variable's label.
                            .LegendText = vG.ColumnLabel
                        End With

                        ChartTools.InitializeBarChart(chtChart, pl, chtChart.ChartGroups.Group0.ChartType)
                        ChartTools.LoadBarChart(chtChart, dMean, pl)

                    End If

                Case ChartGroup.chtXY

                    vX = cboXAxisXY.SelectedItem : iX = vX.ColumnIndex
                    vG = cboYAxisXY.SelectedItem : iG = vG.ColumnIndex
                    iY1 = cboY1Axis.SelectedIndex

                    ReDim dMean(2)
                    ' Arrays are sized for the worst case and trimmed to iPt afterwards.
                    ' dMean(0) holds Y, dMean(1) holds X, and dMean(2) holds the bubble size.
                    ReDim dMean(0)(ss.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1)
                    ReDim dMean(1)(ss.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1)
                    ReDim dMean(2)(ss.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1)

                    ' Only rows where both X and Y pass IsNumeric become points; iPt starts at 0
                    ' and counts them.
                    For j = 0 To ss.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                        If IsNumeric(ss.GetValue(j, iX)) AndAlso IsNumeric(ss.GetValue(j, iG)) Then
                            dMean(0)(iPt) = CDbl(ss.GetValue(j, iG))
                            dMean(1)(iPt) = CDbl(ss.GetValue(j, iX))
                            ' The bubble size is read from the sheet column at cboY1Axis's
                            ' selected index.
                            If iY1 <> -1 Then dMean(2)(iPt) = CDbl(ss.GetValue(j, iY1))
                            iPt += 1
                        End If
                    Next
                    ' With no numeric rows iPt is 0, so each array is redimensioned to an upper
                    ' bound of -1, which is an empty array.
                    ReDim Preserve dMean(0)(iPt - 1), dMean(1)(iPt - 1), dMean(2)(iPt - 1)

                    Dim pl As New ChartTools.Plot

                    With pl
                        .ShowChartTitle = False
                        .XAxisTitle = vX.ColumnLabel
                        .YAxisTitle = vG.ColumnLabel
                        .PointCount = iPt
                    End With

                    ChartTools.InitializeScatterPlot(chtChart, pl, chtChart.ChartGroups.Group0.ChartType = Chart2DTypeEnum.Bubble)
                    ChartTools.LoadScatterPlot(chtChart, dMean, pl, True, chtChart.ChartGroups.Group0.ChartType = Chart2DTypeEnum.Bubble)

                Case ChartGroup.chtHILO
                    ' The Candle chart type selects a box plot; any other high-low type gets error
                    ' bars.
                    Dim bIncludeBoxPlot As Boolean = chtChart.ChartGroups.Group0.ChartType = Chart2DTypeEnum.Candle
                    Dim tBar As Double = 0.05, optM As Object = 2
                    vValue = cboYAxisHILO.SelectedItem : iOutVar = vValue.ColumnIndex
                    vX = cboXAxisHILO.SelectedItem : iX = vX.ColumnIndex
                    If vX.IsCategory Then
                        GroupStr = vX.Levels
                    Else
                        GroupStr = STAT.GetColumnLevels(CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, iX)
                    End If
                    iX1 = GroupStr.Length

                    ' Same scratch layout as the single-variable bar chart. A value variable is
                    ' always set here, so every row's value is copied.
                    newSheet.ColumnCount = iX1 + 4
                    newSheet.ClearRange(-1, -1, -1, -1, False)

                    ReDim iCount(0)(iX1 + 2)
                    ReDim iPercent(0)(iX1 + 2)
                    For j = 0 To ss.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                        objX = ss.GetValue(j, iX)
                        If objX Is Nothing OrElse objX.ToString() = "" Then
                            k = iX1
                        Else
                            k = Array.IndexOf(GroupStr, objX.ToString())
                            If k = -1 Then k = iX1 + 1
                        End If
                        iCount(0)(k) += 1 : iCount(0)(iX1 + 2) += 1

                        newSheet.SetValue(j, k, ss.GetValue(j, iOutVar))
                        If k >= iX1 Then
                            If bMiss AndAlso k = iX1 Then
                            ElseIf bErr AndAlso k = iX1 + 1 Then
                            Else
                                Continue For
                            End If
                            newSheet.SetValue(j, iX1 + 2, ss.GetValue(j, iOutVar))
                        Else
                            newSheet.SetValue(j, iX1 + 2, ss.GetValue(j, iOutVar))
                        End If
                    Next

                    ' Here the labels are appended after the rows are sorted, so Array.IndexOf
                    ' above searched only the real levels.
                    ReDim Preserve GroupStr(iX1 + 2)
                    GroupStr(iX1) = VST.mainres.GetString("out.variable.missing")
                    GroupStr(iX1 + 1) = VST.mainres.GetString("out.variable.error")
                    GroupStr(iX1 + 2) = "Total"

                    cellX = newSheet.Cells(0, iX1 + 3)

                    nLev = iX1
                    ' By the formulas below, in the box-plot path aMedian holds the first
                    ' quartile, aMean the third quartile, aVar the median and a_t the mean, while
                    ' aMax and aMin hold the whisker ends.
                    Dim aMax(iX1 + 1), aMin(iX1 + 1), aMedian(iX1 + 1), aMean(iX1 + 1), aVar(iX1 + 1), a_t(iX1 + 1) As Double

                    ' iPercent(0) is a copy of the slot counts. It serves as each slot's n for the
                    ' error bars and is shifted with the labels when empty slots are dropped.
                    Array.Copy(iCount(0), iPercent(0), iCount(0).Length)
                    ReDim dX(0), aData(0)
                    ReDim dX(0)(iX1 + 1), aData(0)(iX1 + 1)

                    ' dX(0)(j) receives the mean of slot j and aData(0)(j) its variance.
                    For j = 0 To iX1 + 1
                        cellX.Formula = ""
                        sValue = newSheet.GetColumnAutoText(j) & "1:" & newSheet.GetColumnAutoText(j) & newSheet.RowCount.ToString()
                        Try
                            cellX.Formula = "AVERAGE(" & sValue & ")"
                            dX(0)(j) = CDbl(cellX.Value)
                            cellX.Formula = "VAR(" & sValue & ")"
                            aData(0)(j) = CDbl(cellX.Value)
                            If bIncludeBoxPlot Then
                                sValue = newSheet.GetColumnAutoText(j) & "1:" & newSheet.GetColumnAutoText(j) & newSheet.RowCount.ToString()
                                cellX.Formula = "QUARTILE(" & sValue & ",1)"
                                aMedian(j) = CDbl(cellX.Value)
                                cellX.Formula = "QUARTILE(" & sValue & ",3)"
                                aMean(j) = CDbl(cellX.Value)
                                cellX.Formula = "MEDIAN(" & sValue & ")"
                                aVar(j) = CDbl(cellX.Value)
                                cellX.Formula = "AVERAGE(" & sValue & ")"
                                a_t(j) = CDbl(cellX.Value)
                                cellX.Formula = "MAX(" & sValue & ")"
                                ' Whiskers stop at 1.5 interquartile ranges: with quartiles 10 and
                                ' 20, the upper end is MAX clipped to 35 and the lower end is MIN
                                ' raised to -5.
                                aMax(j) = Math.Min(CDbl(cellX.Value), aMean(j) + 1.5 * (aMean(j) - aMedian(j)))
                                cellX.Formula = "MIN(" & sValue & ")"
                                aMin(j) = Math.Max(CDbl(cellX.Value), aMedian(j) - 1.5 * (aMean(j) - aMedian(j)))
                            End If
                        Catch ex As InvalidCastException
                            dX(0)(j) = 0D
                            aData(0)(j) = 0D
                            If bIncludeBoxPlot Then
                                aMedian(j) = 0D : aMean(j) = 0D : aVar(j) = 0D : a_t(j) = 0D : aMax(j) = 0D : aMin(j) = 0D
                            End If
                        End Try
                    Next

                    If chkIncludeMissingValue.Checked Then nLev += 1
                    ' The error slot moves down to nLev together with all of its statistics and
                    ' counts, just as in the bar path.
                    If chkIncludeErrorValue.Checked Then
                        GroupStr(nLev) = GroupStr(iX1 + 1)
                        dX(0)(nLev) = dX(0)(iX1 + 1)
                        aData(0)(nLev) = aData(0)(iX1 + 1)
                        iPercent(0)(nLev) = iPercent(0)(iX1 + 1)
                        iCount(0)(nLev) = iCount(0)(iX1 + 1)
                        If bIncludeBoxPlot Then
                            aMin(nLev) = aMin(iX1 + 1)
                            aMax(nLev) = aMax(iX1 + 1)
                            aVar(nLev) = aVar(iX1 + 1)
                            aMedian(nLev) = aMedian(iX1 + 1)
                            aMean(nLev) = aMean(iX1 + 1)
                            a_t(nLev) = a_t(iX1 + 1)
                        End If
                        nLev += 1
                    End If

                    ' Empty slots are found from iCount, which is not shifted; iPercent and the
                    ' statistics are shifted with the labels.
                    If chkExcludeEmptyGroup.Checked Then
                        i = 0
                        For j = 0 To nLev - 1
                            If iCount(0)(j) > 0 Then
                                GroupStr(i) = GroupStr(j)
                                dX(0)(i) = dX(0)(j)
                                aData(0)(i) = aData(0)(j)
                                iPercent(0)(i) = iPercent(0)(j)
                                If bIncludeBoxPlot Then
                                    aMin(i) = aMin(j)
                                    aMax(i) = aMax(j)
                                    aVar(i) = aVar(j)
                                    aMedian(i) = aMedian(j)
                                    aMean(i) = aMean(j)
                                    a_t(i) = a_t(j)
                                End If
                                i += 1
                            End If
                        Next
                        nLev = i
                    End If

                    If bIncludeBoxPlot Then
                        ' The box-plot rows are min, max, median, first quartile, third quartile
                        ' and mean, each sized iX1+2, of which only the first nLev entries are
                        ' filled.
                        ReDim dMean(5)
                        For j = 0 To 5
                            ReDim dMean(j)(iX1 + 1)
                        Next
                        For iTAxisCnt = 0 To nLev - 1
                            dMean(0)(iTAxisCnt) = aMin(iTAxisCnt)
                            dMean(1)(iTAxisCnt) = aMax(iTAxisCnt)
                            dMean(2)(iTAxisCnt) = aVar(iTAxisCnt)
                            dMean(3)(iTAxisCnt) = aMedian(iTAxisCnt)
                            dMean(4)(iTAxisCnt) = aMean(iTAxisCnt)
                            dMean(5)(iTAxisCnt) = a_t(iTAxisCnt)
                        Next
                        Dim bp As New ChartTools.BoxPlot

                        With bp
                            .PointLabels = GroupStr
                            .XAxisTitle = vX.ColumnLabel
                            .YAxisTitle = vValue.ColumnLabel
                            .ChartTitle = VST.mainres.GetString("chart.title.boxplot") & vValue.ColumnLabel & VST.mainres.GetString("chart.by") & vX.ColumnLabel
                            .PointCount = nLev
                            .SerieCount = 6
                            ' An orientation item whose Data is 0 makes the chart inverted.
                            .Inverted = CInt(CType(cboOrientation.SelectedItem, XData).Data) = 0
                            .ShowChartTitle = False
                        End With

                        ChartTools.InitializeBoxPlot(chtChart, bp)
                        ChartTools.LoadBoxPlot(chtChart, dMean, bp)
                    Else
                        ' The Data of the mean option chooses the ChartTools.AutoError value and
                        ' which interval formula is used below.
                        Dim einit As New ChartTools.ErrorBar( _
                        CType(CType(cboMeanOption.SelectedItem, XData).Data, ChartTools.AutoError))
                        With einit
                            .Multiple = STAT.CVal(txtMultiplier.Text)
                            .PointLabels = GroupStr
                            .XAxisTitle = vX.ColumnLabel
                            .PointCount = nLev
                            .SerieCount = 3
                            .Inverted = CInt(CType(cboOrientation.SelectedItem, XData).Data) = 0
                            .ShowChartTitle = False
                        End With

                        ChartTools.InitializeErrorBar(chtChart, einit)

                        ' dMean(0) is the lower end, dMean(1) the mean and dMean(2) the upper end,
                        ' one entry per remaining slot.
                        ReDim dMean(2)

                        For j = 0 To 2
                            ReDim dMean(j)(nLev - 1)
                        Next
                        For iTAxisCnt = 0 To nLev - 1
                            dMean(1)(iTAxisCnt) = dX(0)(iTAxisCnt)
                            Select Case CInt(CType(cboMeanOption.SelectedItem, XData).Data)
                                Case 0
                                    ' Option 0 uses the half-width cv = tInverse(0.05, n-1, 2) ×
                                    ' sqrt(variance) / sqrt(n). For options 0 and 1, slots with n
                                    ' of 1 or less keep both ends at 0.
                                    If iPercent(0)(iTAxisCnt) > 1 Then
                                        cv = CDbl(pbm.tInverse(tBar, iPercent(0)(iTAxisCnt) - 1, optM)) * Math.Sqrt(aData(0)(iTAxisCnt)) / Math.Sqrt(iPercent(0)(iTAxisCnt))
                                        dMean(0)(iTAxisCnt) = dX(0)(iTAxisCnt) - cv
                                        dMean(2)(iTAxisCnt) = dX(0)(iTAxisCnt) + cv
                                    End If
                                Case 1
                                    If iPercent(0)(iTAxisCnt) > 1 Then
                                        ' Option 1 is sqrt(variance/n) times the multiplier:
                                        ' variance 16, n 4 and multiplier 2 give cv 4, so the ends
                                        ' are the mean ±4.
                                        cv = Math.Sqrt(aData(0)(iTAxisCnt) / iPercent(0)(iTAxisCnt)) * STAT.CVal(txtMultiplier.Text)
                                        dMean(0)(iTAxisCnt) = dX(0)(iTAxisCnt) - cv
                                        dMean(2)(iTAxisCnt) = dX(0)(iTAxisCnt) + cv
                                    End If
                                ' Option 2 is the standard deviation times the multiplier:
                                ' variance 9 and multiplier 2 put the ends at the mean ±6.
                                Case 2
                                    If iPercent(0)(iTAxisCnt) > 1 Then
                                        cv = Math.Sqrt(aData(0)(iTAxisCnt)) * STAT.CVal(txtMultiplier.Text)
                                        dMean(0)(iTAxisCnt) = dX(0)(iTAxisCnt) - cv
                                        dMean(2)(iTAxisCnt) = dX(0)(iTAxisCnt) + cv
                                    End If
                                    cv = Math.Sqrt(aData(0)(iTAxisCnt)) * STAT.CVal(txtMultiplier.Text)
                                    dMean(0)(iTAxisCnt) = dX(0)(iTAxisCnt) - cv
                                    dMean(2)(iTAxisCnt) = dX(0)(iTAxisCnt) + cv
                            End Select
                        Next

                        ChartTools.LoadErrorBar(chtChart, dMean, einit)
                    End If

            End Select

            ss = Nothing
            ' Assigning UpdateChart marks success; an exception goes to VST.SetMessage instead,
            ' and the function returns False.
            UpdateChart = True

        Catch ex As Exception
            VST.SetMessage(ex)
        End Try

    End Function

End Class
