' Drives a recoding dialog that writes new derived columns into a sheet. It offers three kinds of
' recoding: categorical to numeric (0/1 columns, fuzzy numbers or index numbers), numeric to
' categorical (cut points, bins or a unique-value list), and an old-to-new value table. Load wraps
' each non-empty column of the active book sheet in a Variable whose CodeData holds the chosen
' method and its settings, and selecting a variable, a tab or an explorer-bar group reads or
' rewrites that CodeData. On OK each checked variable in turn is dispatched on its RecodeType to
' one recode function, which appends its output after the last non-empty column of m_SheetView and
' records the new column range in m_ActiveColumnIndex and m_ActiveColumnIndex2. m_Loading stays
' True until the first activation finishes, and m_Exit is True while stored settings are pushed
' into the controls, so the tab and group handlers leave RecodeType alone during those
' programmatic changes.
Imports GaldaNex.Win.XDataCoding
Partial Public Class frmRecode
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Resets the cursor on every activation; the rest runs only while m_Loading is still True,
    ''' which is on the first activation after load.
    ''' </summary>
    Private Sub frmRecode_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        Cursor.Current = System.Windows.Forms.Cursors.Default
        If m_Loading = False Then Return
        If lstVariable.Items.Count > 0 Then
            ' Selecting index 0 raises lstVariable_SelectedIndexChanged, which does not check
            ' m_Loading, so the first variable's stored settings are shown in the controls.
            lstVariable.SelectedIndex = 0
        End If
        ' The group and tab handlers raised here return early because m_Loading is still True, so
        ' the dialog opens on Num2Cat binning without changing the selected variable's stored
        ' RecodeType.
        If CreateCategoies = True Then
            exbRecode.Groups("Num2Cat").Selected = True
            tabNum2Cat.SelectedTab = tbpNum2CatBinning
        End If
        ' Cleared last so the m_Loading guards hold through the whole first-activation setup.
        m_Loading = False
    End Sub
    ''' <summary>
    ''' Any exception here, including a failed cast of the active MDI child to frmBook, is reported
    ''' through SetMessage and leaves the variable list as filled so far.
    ''' </summary>
    Private Sub frmRecode_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Col As FarPoint.Win.Spread.Column, vObject As Object
        Dim ex As Exception

        ' An expired license disables OK here, and cmdOK_Click checks the license again before
        ' doing any work.
        cmdOK.Enabled = Not VST.CurrentLicense.Expired
        Windows9XCheckedListBox(Me)
        Try
            If Not DigitsAfterDecimalActivated Then InitializeDigitsAfterDecimal()
            ' DisplayMember "Text" makes these list boxes show each item's Text property.
            lstCat2NumFuzzy.DisplayMember = "Text"
            lstCat2NumIndex.DisplayMember = "Text"
            lstOld2New.DisplayMember = "Text"
            lstVariable.DisplayMember = "Text"
            Dim fMainSheet As FarPoint.Win.Spread.SheetView

            fMainSheet = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
            For Each Col In fMainSheet.Columns
                ' Columns at or beyond NonEmptyColumnCount are not offered, and the loop stops at
                ' the first such index.
                If Col.Index >= fMainSheet.NonEmptyColumnCount Then Exit For
                ' Each Variable gets its own CodeData, which becomes the DataObject that every
                ' other handler reads and updates.
                lstVariable.Items.Add(New Variable(Col, New CodeData(Col, m_Sheet), m_Sheet))
            Next
            fMainSheet = Nothing
        Catch ex
            SetMessage(ex)
        End Try
    End Sub
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Applies the stored recoding of each checked variable in list order. A False result ends the
    ''' loop and leaves the dialog open with the columns already written still in the sheet. An
    ''' exception is shown and also keeps the dialog open.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If VST.CurrentLicense.Expired Then Exit Sub
        If Not ValidSetting() Then Exit Sub
        Dim Variable As Variable, varData As CodeData
        Try
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            For Each Variable In lstVariable.CheckedItems
                varData = CType(Variable.DataObject, CodeData)
                With varData
                    Select Case .RecodeType
                        Case CodingMethod.Num2CatCutPoint
                            ' Cut-point recoding passes the user's cut points straight to
                            ' SplitVariable, with the first target name as the new column's label.
                            If SplitVariable(Variable, .Num2CatCutPoints, .TargetNames(0).ToString()) = False Then Exit Sub
                        Case CodingMethod.Cat2NumBoole
                            If fntCat2NumBoolean(Variable, varData) = False Then Exit Sub
                        Case CodingMethod.Cat2NumFuzzy
                            If fntCat2NumFuzzy(Variable, varData) = False Then Exit Sub
                        Case CodingMethod.Cat2NumIndex
                            If fntCat2NumIndex(Variable, varData) = False Then Exit Sub
                        Case CodingMethod.Num2CatBinning
                            If fntNum2CatBinning(Variable, varData) = False Then Exit Sub
                        Case CodingMethod.Num2CatUniqueValues
                            If fntNum2CatUniqueValues(Variable, varData) = False Then Exit Sub
                        Case CodingMethod.Old2New
                            If fntOldToNewValues(Variable, varData) = False Then Exit Sub
                    End Select
                End With
            Next Variable
        Catch ex As Exception
            SetMessage(ex)
            Exit Sub
        Finally
            ' Finally restores the cursor on success, on an early Exit Sub and on error alike.
            Cursor.Current = System.Windows.Forms.Cursors.Default
        End Try

        ' Each recode function overwrites both indexes, so the selection covers only the columns
        ' made for the last variable processed. Row -1 selects whole columns; for example, a
        ' Boolean recode into columns 5 to 7 gives AddSelection(-1, 5, -1, 3).
        m_SheetView.ActiveColumnIndex = m_ActiveColumnIndex2
        m_SheetView.AddSelection(-1, m_ActiveColumnIndex, -1, m_ActiveColumnIndex2 - m_ActiveColumnIndex + 1)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub
    ''' <summary>
    ''' Writes a new column that starts as a copy of the source column, then replaces the values
    ''' that match the Old2NewValues rules.
    ''' </summary>
    Private Function fntOldToNewValues(ByVal Variable As Variable, ByVal Data As CodeData) As Boolean
        Dim col As Integer, i As Integer, val As Object, NewCol As Integer, Row As Integer
        col = Variable.ColumnIndex
        Dim obj As Old2NewValue
        With m_SheetView
            ' One spare column is added only when the sheet is full, so the column at
            ' NonEmptyColumnCount always exists.
            If .ColumnCount = .NonEmptyColumnCount Then
                .ColumnCount += 1
            End If
            NewCol = .NonEmptyColumnCount
            .Columns(NewCol).Label = ColumnSetLabel(Data.TargetNames(0).ToString(), NewCol, m_SheetView)
            ' Copying the whole source column first means rows that no rule matches keep their
            ' original value.
            .SetClip(-1, NewCol, -1, 1, .GetClipValue(-1, col, -1, 1))
            For i = 0 To .NonEmptyRowCount - 1
                val = .GetValue(i, col)
                If val IsNot Nothing Then
                    ' Every rule is tested with no early exit, so when several rules match, the
                    ' last one in the list wins. With rules 1 to 3 -> "low" and then exact "2" ->
                    ' "two", a value of 2 ends as "two".
                    For Each obj In Data.Old2NewValues
                        ' Two-valued rules test an inclusive range after CVal conversion, while
                        ' the other rules compare the cell's text with LowerValue.
                        If obj.TwoValued = True Then
                            If (CVal(val) >= obj.LowerValue And CVal(val) <= obj.UpperValue) Then _
                            .SetValue(i, NewCol, obj.NewValue)
                        Else
                            If val.ToString() = obj.LowerValue Then
                                .SetValue(i, NewCol, obj.NewValue)
                            End If
                        End If
                    Next obj

                End If
            Next i
            ' Width is fitted after filling, so it accounts for the new values.
            .Columns(NewCol).Width = .GetPreferredColumnWidth(NewCol)
        End With
        ' Both indexes point at the single new column for the selection made in cmdOK_Click.
        m_ActiveColumnIndex = NewCol
        m_ActiveColumnIndex2 = NewCol
        Return True
    End Function
    ''' <summary>
    ''' Builds a combo-box column whose cells hold the source values unchanged and whose drop-down
    ''' list holds the categories.
    ''' </summary>
    Private Function fntNum2CatUniqueValues(ByVal Variable As Variable, ByVal Data As CodeData) As Boolean
        Dim i As Integer, obj As Object

        Dim UniqueValues() As String, j As Integer
        ' Automatic mode derives the list from the source column's clip text over NonEmptyRowCount
        ' rows, and manual mode uses the user's entries converted to strings.
        If Data.UniqueValueType = UniqueValueMethod.Automatic Then
            UniqueValues = GetUniqueValues(m_SheetView.GetClipValue(-1, Variable.ColumnIndex, -1, 1), m_SheetView.NonEmptyRowCount)
        Else
            ReDim UniqueValues(Data.Num2CatUniqueValues.Count - 1)
            For i = 0 To Data.Num2CatUniqueValues.Count - 1
                UniqueValues(i) = Data.Num2CatUniqueValues(i).ToString()
            Next i
        End If
        Dim cct As FarPoint.Win.Spread.CellType.ComboBoxCellType
        With m_SheetView
            If .ColumnCount = .NonEmptyColumnCount Then .ColumnCount += 1
            j = .NonEmptyColumnCount
            .Columns(j).Label = ColumnSetLabel(Data.TargetNames(0).ToString(), j, m_SheetView)
            .Columns(j).CellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
            cct = CType(.Columns(j).CellType, FarPoint.Win.Spread.CellType.ComboBoxCellType)
            ' Editable lets the user type values that are not in the item list.
            cct.Editable = True
            cct.Items = UniqueValues
            ' Source values are copied as they are; the category list only supplies the drop-down
            ' choices.
            .SetClipValue(-1, j, -1, 1, .GetClipValue(-1, Variable.ColumnIndex, -1, 1))
            .Columns(j).Width = .GetPreferredColumnWidth(j)
        End With
        m_ActiveColumnIndex = j
        m_ActiveColumnIndex2 = j

        Return True
    End Function
    ''' <summary>
    ''' Derives cut points from a sorted copy of the source column and hands them to SplitVariable,
    ''' so n bins give n + 1 cut points running from the minimum to the maximum.
    ''' </summary>
    Private Function fntNum2CatBinning(ByVal Variable As Variable, ByVal Data As CodeData) As Boolean
        Dim i As Integer, a As Double, b As Double, CutPoints As ArrayList, Row As Integer, TempSheet As FarPoint.Win.Spread.SheetView
        Dim TempS As String

        ' A separate SheetView is used so that sorting never reorders rows in the user's sheet.
        TempSheet = New FarPoint.Win.Spread.SheetView
        CutPoints = New ArrayList()
        Row = m_SheetView.NonEmptyRowCount
        TempSheet.RowCount = Row
        TempSheet.SetClip(-1, 0, -1, 1, m_SheetView.GetClipValue(-1, Variable.ColumnIndex, -1, 1))
        TempSheet.SortRows(0, True, False)
        ' The sorted column is read out as text, the sheet is reset and the text is pasted back,
        ' and the used row count is then taken from this pasted copy.
        TempS = TempSheet.GetClipValue(-1, 0, -1, 1)
        ''In MSSpreadsheet you can iterate down columns with a UsedRange object
        ''In Spread, you need to do this by hand.
        TempSheet.Reset()
        TempSheet.RowCount = Row
        TempSheet.SetClipValue(-1, 0, -1, 1, TempS)
        Row = TempSheet.NonEmptyRowCount      'Get the actual used range
        ' After the ascending sort, b is the smallest value and a the largest. Both go through
        ' CDbl, so a non-numeric end value raises an exception that cmdOK_Click reports.
        b = CDbl(TempSheet.GetValue(0, 0))
        a = CDbl(TempSheet.GetValue(Row - 1, 0))
        CutPoints.Add(b)

        If Data.BinningType = BinningMethod.EqualOnCount Then
            For i = 2 To Data.Num2CatNumberofBins
                ' Equal-count cut points are read from the sorted rows at evenly spaced positions.
                ' With Row = 100 and 4 bins, i = 2, 3, 4 read rows 25, 50 and 75. Int rounds
                ' down, so the row read never passes the last used row.
                CutPoints.Add(TempSheet.GetValue(CInt(Int((i - 1) * Row / Data.Num2CatNumberofBins)), 0))
            Next i
        Else
            ' Equal-range cut points split the span from min to max evenly: with b = 0, a = 100
            ' and 4 bins they are 25, 50 and 75. In VB "/" is floating division, so i / bins is
            ' not truncated.
            For i = 1 To Data.Num2CatNumberofBins - 1
                CutPoints.Add(b + (i / Data.Num2CatNumberofBins) * (a - b))
            Next i
        End If
        ' The maximum closes the list, so SplitVariable's last, closed interval includes it.
        CutPoints.Add(a)
        TempSheet = Nothing
        Return SplitVariable(Variable, CutPoints, Data.TargetNames(0).ToString())
    End Function

    ''' <summary>
    ''' Writes one 0/1 column per entry of Cat2NumBooleanValues, side by side. Column StartCol + j
    ''' gets 1 where the source cell equals Levels(j).
    ''' </summary>
    Private Function fntCat2NumBoolean(ByVal Variable As Variable, ByVal Data As CodeData) As Boolean
        Dim col As Integer = Variable.ColumnIndex, i As Integer, j As Integer, Levels() As String = Variable.Levels
        Dim StartCol As Integer, EndRow As Integer, EndCol As Integer
        With m_SheetView
            ' When there is too little room, ColumnCount grows to exactly NonEmptyColumnCount plus
            ' the number of new columns.
            If .ColumnCount < .NonEmptyColumnCount + Data.Cat2NumBooleanValues.Count Then _
                .ColumnCount += .NonEmptyColumnCount + Data.Cat2NumBooleanValues.Count - .ColumnCount
            StartCol = .NonEmptyColumnCount
            ' Prefilling with 0 means rows whose value matches no level, or is empty, end with 0
            ' in every new column.
            .Cells(0, StartCol, .NonEmptyRowCount - 1, StartCol + Data.Cat2NumBooleanValues.Count - 1).Value = 0
            For j = 0 To Data.Cat2NumBooleanValues.Count - 1
                .Columns(j + StartCol).Label = ColumnSetLabel(Data.TargetNames(j).ToString(), j + StartCol, m_SheetView)
                .Columns(j + StartCol).Width = .GetPreferredColumnWidth(j + StartCol, False)
            Next j
            For i = 0 To .NonEmptyRowCount - 1
                ' Array.IndexOf compares with Object.Equals, so the cell value must equal the
                ' level string itself, and the position it finds selects the output column.
                j = Array.IndexOf(Levels, .GetValue(i, col))
                If j <> -1 Then
                    .SetValue(i, j + StartCol, 1)
                End If
            Next i
            m_ActiveColumnIndex = StartCol
            ' For example, 3 values starting at column 5 give the range 5 to 7.
            m_ActiveColumnIndex2 = m_ActiveColumnIndex + Data.Cat2NumBooleanValues.Count - 1
        End With
        Return True
    End Function

    ''' <summary>
    ''' Maps each category to the Number of the FuzzyValue at the same position as the level in
    ''' Levels, writing into one new numeric column. Unmatched or empty cells stay empty.
    ''' </summary>
    Private Function fntCat2NumFuzzy(ByVal Variable As Variable, ByVal Data As CodeData) As Boolean
        Dim col As Integer = Variable.ColumnIndex, i As Integer, Levels() As String = Variable.Levels
        Dim newcol As Integer
        With m_SheetView
            If .ColumnCount = .NonEmptyColumnCount Then
                .ColumnCount += 1
            End If
            newcol = .NonEmptyColumnCount
            .Columns(newcol).Label = ColumnSetLabel(Data.TargetNames(0).ToString(), newcol, m_SheetView)
            .Columns(newcol).CellType = New FarPoint.Win.Spread.CellType.NumberCellType()
            ' The width is fitted before any values are written.
            .Columns(newcol).Width = .GetPreferredColumnWidth(newcol)
            For i = 0 To .NonEmptyRowCount - 1
                ' The lookup relies on Cat2NumFuzzyValues being in the same order as
                ' Variable.Levels: for Levels {"A","B"}, a cell "B" gives k = 1 and takes the
                ' second entry's Number.
                Dim k As Integer = Array.IndexOf(Levels, .GetValue(i, col))
                If k <> -1 Then
                    .SetValue(i, newcol, CType(Data.Cat2NumFuzzyValues(k), FuzzyValue).Number)
                End If
            Next i
        End With
        m_ActiveColumnIndex = newcol
        m_ActiveColumnIndex2 = newcol
        Return True
    End Function
    ''' <summary>
    ''' Works like the fuzzy recoding but writes IndexValue.Index and keeps the default cell type.
    ''' </summary>
    Private Function fntCat2NumIndex(ByVal Variable As Variable, ByVal Data As CodeData) As Boolean
        Dim col As Integer = Variable.ColumnIndex, i As Integer, Levels() As String = Variable.Levels
        Dim newcol As Integer
        With m_SheetView
            If .ColumnCount = .NonEmptyColumnCount Then
                .ColumnCount += 1
            End If
            newcol = .NonEmptyColumnCount
            .Columns(newcol).Label = ColumnSetLabel(Data.TargetNames(0).ToString(), newcol, m_SheetView)
            .Columns(newcol).Width = .GetPreferredColumnWidth(newcol)
            For i = 0 To .NonEmptyRowCount - 1
                Dim k As Integer = Array.IndexOf(Levels, .GetValue(i, col))
                If k <> -1 Then
                    .SetValue(i, newcol, CType(Data.Cat2NumIndexValues(k), IndexValue).Index)
                End If
            Next i
        End With
        m_ActiveColumnIndex = newcol
        m_ActiveColumnIndex2 = newcol
        Return True
    End Function
    ''' <summary>
    ''' Turns a numeric column into a combo-box column of interval labels, one per pair of adjacent
    ''' cut points.
    ''' </summary>
    Private Function SplitVariable(ByVal Variable As Variable, ByVal CutPoints As ArrayList, ByVal TargetName As String) As Boolean
        Dim col As Integer = Variable.ColumnIndex, i As Integer, j As Integer, NewCol As Integer
        Dim NewLevels() As String
        Dim CellValue
        ' Count cut points give Count - 1 intervals.
        ReDim NewLevels(CutPoints.Count - 2)
        ' Every interval but the last is half-open, and when the loop ends j is Count - 2, so the
        ' next line closes the last one. For 0, 25, 50, 75, 100 the labels are "[0 ; 25[", "[25 ;
        ' 50[", "[50 ; 75[" and "[75 ; 100]". With only two cut points the loop does not run, and
        ' j = 0 gives a single closed label.
        For j = 0 To CutPoints.Count - 3
            NewLevels(j) = "[" & CutPoints(j).ToString() & " ; " & CutPoints(j + 1).ToString() & "["
        Next j
        NewLevels(j) = "[" & CutPoints(j).ToString() & " ; " & CutPoints(j + 1).ToString() & "]"
        With m_SheetView
            If .ColumnCount = .NonEmptyColumnCount Then
                .ColumnCount += 1
            End If
            NewCol = .NonEmptyColumnCount
            .Columns(NewCol).Label = ColumnSetLabel(TargetName, NewCol, m_SheetView)
            .Columns(NewCol).CellType = New FarPoint.Win.Spread.CellType.ComboBoxCellType()
            Dim cct As FarPoint.Win.Spread.CellType.ComboBoxCellType = CType(.Columns(NewCol).CellType, FarPoint.Win.Spread.CellType.ComboBoxCellType)
            cct.Editable = True
            cct.Items = NewLevels
            For i = 0 To .NonEmptyRowCount - 1
                CellValue = .GetValue(i, col)
                ' Empty cells are skipped and get no level.
                If CellValue IsNot Nothing AndAlso CellValue.ToString() <> "" Then
                    ' A value equal to the last cut point goes to the closed last interval, which
                    ' the strict less-than search below would miss.
                    If Val(CellValue) = Val(CutPoints(CutPoints.Count - 1)) Then
                        .SetValue(i, NewCol, NewLevels(CutPoints.Count - 2))
                    Else
                        ' The first cut point above the value picks the interval ending there: 30
                        ' fails 30 < 25, passes 30 < 50 and gets "[25 ; 50[". Values below the
                        ' first cut point also land in the first interval, and values above the
                        ' last get no level. Val reads the leading number from each value's text.
                        For j = 1 To CutPoints.Count - 1
                            If Val(CellValue) < Val(CutPoints(j)) Then
                                .SetValue(i, NewCol, NewLevels(j - 1))
                                Exit For
                            End If
                        Next j
                    End If
                End If
            Next i
            .Columns(NewCol).Width = .GetPreferredColumnWidth(NewCol)
        End With
        m_ActiveColumnIndex = NewCol
        m_ActiveColumnIndex2 = NewCol
        Return True
    End Function
    ''' <summary>
    ''' Shows the selected variable's stored method and settings in the controls. m_Exit stays True
    ''' meanwhile, so the tab and group handlers raised by these assignments leave RecodeType
    ''' unchanged.
    ''' </summary>
    Private Sub lstVariable_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVariable.SelectedIndexChanged
        If lstVariable.SelectedIndex = -1 Then Exit Sub
        m_Exit = True
        CleanTextBox()
        With CType(CType(lstVariable.SelectedItem, Variable).DataObject, CodeData)
            Select Case .RecodeType
                Case CodingMethod.Cat2NumBoole
                    exbRecode.Groups("Cat2Num").Selected = True
                    tabCat2Num.SelectedTab = tbpCat2NumBoole
                    FillCat2NumBoolean(.Data)
                Case CodingMethod.Cat2NumFuzzy
                    exbRecode.Groups("Cat2Num").Selected = True
                    tabCat2Num.SelectedTab = tbpCat2NumFuzzy
                    FillCat2NumFuzzy(.Data)
                Case CodingMethod.Cat2NumIndex
                    exbRecode.Groups("Cat2Num").Selected = True
                    tabCat2Num.SelectedTab = tbpCat2NumIndex
                    FillCat2NumIndex(.Data)
                Case CodingMethod.Num2CatCutPoint
                    exbRecode.Groups("Num2Cat").Selected = True
                    tabNum2Cat.SelectedTab = tbpNum2CatCutPoint
                    FillNum2CatCutPoint(.Data)
                    txtNum2CatCutPoint.Focus()
                Case CodingMethod.Num2CatBinning
                    exbRecode.Groups("Num2Cat").Selected = True
                    tabNum2Cat.SelectedTab = tbpNum2CatBinning
                    txtNum2CatNumberOfBins.Text = .Num2CatNumberofBins.ToString()
                    rdbNum2CatEqualOnCount.Checked = (.BinningType = BinningMethod.EqualOnCount)
                    rdbNum2CatEqualOnRange.Checked = (.BinningType = BinningMethod.EqualOnRange)
                    With txtNum2CatNumberOfBins
                        ' Selecting the whole bin-count text lets typing replace it at once.
                        .SelectionStart = 0
                        .SelectionLength = .TextLength
                        .Focus()
                    End With
                Case CodingMethod.Num2CatUniqueValues
                    exbRecode.Groups("Num2Cat").Selected = True
                    tabNum2Cat.SelectedTab = tbpNum2CatUniqueValues
                    FillNum2CatUniqueValues(.Data)
                    rdbNum2CatAutomatic.Checked = (.UniqueValueType = UniqueValueMethod.Automatic)
                    rdbNum2CatManual.Checked = (.UniqueValueType = UniqueValueMethod.Manual)
                    ' Focus moves to the entry box only in manual mode, where the user types the
                    ' values.
                    If CBool(rdbNum2CatManual.Checked) Then txtNum2CatUniqueValues.Focus()
                Case CodingMethod.Old2New
                    exbRecode.Groups("Old2New").Selected = True
                    FillOld2NewValue(.Data)
            End Select
            ' Target names are refreshed for the method just shown, starting from index 0.
            UpdateTargetNames(.Data, 0)
        End With
        m_Exit = False
    End Sub
    ''' <summary>
    ''' A user tab switch inside Cat2Num sets the selected variable's RecodeType to that tab's
    ''' method and refills its list. The handler returns early during first load, while settings are
    ''' being shown, or when no variable is selected.
    ''' </summary>
    Private Sub tabCat2Num_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabCat2Num.SelectedIndexChanged
        If m_Loading Then Return
        If m_Exit Then Exit Sub
        If lstVariable.SelectedIndex = -1 Then Exit Sub
        Dim recodeData As CodeData
        recodeData = CType(CType(lstVariable.SelectedItem, Variable).DataObject, CodeData)
        If tabCat2Num.SelectedTab Is tbpCat2NumBoole Then
            FillCat2NumBoolean(recodeData.Data)
            recodeData.RecodeType = CodingMethod.Cat2NumBoole
        ElseIf tabCat2Num.SelectedTab Is tbpCat2NumFuzzy Then
            FillCat2NumFuzzy(recodeData.Data)
            recodeData.RecodeType = CodingMethod.Cat2NumFuzzy
        ElseIf tabCat2Num.SelectedTab Is tbpCat2NumIndex Then
            FillCat2NumIndex(recodeData.Data)
            recodeData.RecodeType = CodingMethod.Cat2NumIndex
        End If
        UpdateTargetNames(recodeData.Data, 0)
    End Sub
    ''' <summary>
    ''' Behaves like the Cat2Num handler, except that the binning tab shows the stored bin count and
    ''' binning type instead of filling a list.
    ''' </summary>
    Private Sub tabNum2Cat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabNum2Cat.SelectedIndexChanged
        If m_Loading Then Exit Sub
        If m_Exit Then Exit Sub
        If lstVariable.SelectedIndex = -1 Then Exit Sub
        Dim recodeData As CodeData
        recodeData = CType(CType(lstVariable.SelectedItem, Variable).DataObject, CodeData)
        If tabNum2Cat.SelectedTab Is tbpNum2CatCutPoint Then
            recodeData.RecodeType = CodingMethod.Num2CatCutPoint
            FillNum2CatCutPoint(recodeData.Data)
            txtNum2CatCutPoint.Focus()
        ElseIf tabNum2Cat.SelectedTab Is tbpNum2CatBinning Then
            recodeData.RecodeType = CodingMethod.Num2CatBinning
            txtNum2CatNumberOfBins.Text = recodeData.Num2CatNumberofBins.ToString()
            rdbNum2CatEqualOnCount.Checked = (recodeData.BinningType = BinningMethod.EqualOnCount)
            rdbNum2CatEqualOnRange.Checked = (recodeData.BinningType = BinningMethod.EqualOnRange)
            txtNum2CatNumberOfBins.Focus()
        ElseIf tabNum2Cat.SelectedTab Is tbpNum2CatUniqueValues Then
            recodeData.RecodeType = CodingMethod.Num2CatUniqueValues
            FillNum2CatUniqueValues(recodeData.Data)
            rdbNum2CatAutomatic.Checked = (recodeData.UniqueValueType = UniqueValueMethod.Automatic)
            rdbNum2CatManual.Checked = (recodeData.UniqueValueType = UniqueValueMethod.Manual)
        End If
        UpdateTargetNames(recodeData.Data, 0)
    End Sub
    ''' <summary>
    ''' Switching group sets RecodeType from the tab currently selected inside the new group, so
    ''' each group resumes with its last-used tab, while Old2New has a single method.
    ''' </summary>
    Private Sub exbRecode_SelectedGroupChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.GroupEventArgs) Handles exbRecode.SelectedGroupChanged
        If m_Loading Then Exit Sub
        If m_Exit Then Exit Sub
        If lstVariable.SelectedIndex = -1 Then Exit Sub
        With CType(CType(lstVariable.SelectedItem, Variable).DataObject, CodeData)
            Select Case e.Group.Key
                Case "Cat2Num"
                    If tabCat2Num.SelectedTab Is tbpCat2NumBoole Then
                        .RecodeType = CodingMethod.Cat2NumBoole
                        FillCat2NumBoolean(.Data)
                    ElseIf tabCat2Num.SelectedTab Is tbpCat2NumFuzzy Then
                        .RecodeType = CodingMethod.Cat2NumFuzzy
                        FillCat2NumFuzzy(.Data)
                    ElseIf tabCat2Num.SelectedTab Is tbpCat2NumIndex Then
                        .RecodeType = CodingMethod.Cat2NumIndex
                        FillCat2NumIndex(.Data)
                    End If
                Case "Num2Cat"
                    If tabNum2Cat.SelectedTab Is tbpNum2CatCutPoint Then
                        .RecodeType = CodingMethod.Num2CatCutPoint
                        FillNum2CatCutPoint(.Data)
                    ElseIf tabNum2Cat.SelectedTab Is tbpNum2CatBinning Then
                        .RecodeType = CodingMethod.Num2CatBinning
                        txtNum2CatNumberOfBins.Text = .Num2CatNumberofBins.ToString()
                        rdbNum2CatEqualOnCount.Checked = (.BinningType = BinningMethod.EqualOnCount)
                    ElseIf tabNum2Cat.SelectedTab Is tbpNum2CatUniqueValues Then
                        .RecodeType = CodingMethod.Num2CatUniqueValues
                        FillNum2CatUniqueValues(.Data)
                    End If
                Case "Old2New"
                    .RecodeType = CodingMethod.Old2New
                    FillOld2NewValue(.Data)
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Copies the picked level's text into the edit box and moves focus there for editing.
    ''' </summary>
    Private Sub lstCat2NumBoolean_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstCat2NumBoolean.SelectedIndexChanged
        With Me.lstCat2NumBoolean
            If .SelectedIndex = -1 Then Exit Sub
            txtCat2NumBoolean.Text = .SelectedItem.ToString()
        End With
        txtCat2NumBoolean.Focus()
    End Sub

    ''' <summary>
    ''' The fuzzy number is shown with two decimals, so 0.5 appears as "0.50".
    ''' </summary>
    Private Sub lstCat2NumFuzzy_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstCat2NumFuzzy.SelectedIndexChanged
        With Me.lstCat2NumFuzzy
            If .SelectedIndex = -1 Then Exit Sub
            txtCat2NumFuzzy.Text = Format(CType(.SelectedItem, FuzzyValue).Number, "0.00")
        End With
        txtCat2NumFuzzy.Focus()
    End Sub

    ''' <summary>
    ''' The index is shown as plain integer text for editing.
    ''' </summary>
    Private Sub lstCat2NumIndex_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstCat2NumIndex.SelectedIndexChanged
        With Me.lstCat2NumIndex
            If .SelectedIndex = -1 Then Exit Sub
            txtCat2NumIndex.Text = CType(.SelectedItem, IndexValue).Index.ToString()
        End With
        txtCat2NumIndex.Focus()
    End Sub
End Class
