' Sets up a recoding dialog for the columns of the active workbook sheet and validates the result
' on OK. Load builds one Variable for each non-empty column, each carrying its own CodeData, and
' fills the option combos. Selecting a variable copies its CodeData into the controls. Switching a
' tab or explorer-bar group afterwards writes the chosen method back into that variable's
' CodeData. Two shared flags make these steps run in order: m_Loading is cleared on the first
' Activated, and m_Exit is held while a selection repopulates the controls, so control changes
' made by code never overwrite RecodeType. OK sets DialogResult.OK only when every checked
' variable passes its checks.
Imports GaldaNex.Import
Imports C1.Win.C1Chart

Partial Public Class frmCode
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Activated runs after Load. While m_Loading is still set, selecting index 0 populates the
    ''' controls through lstVariable_SelectedIndexChanged, and the tab and group handlers it
    ''' triggers return early. Clearing the flag afterwards lets later user changes be recorded, and
    ''' later activations leave the selection alone.
    ''' </summary>
    Private Sub frmCode_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Cursor.Current = Cursors.Default
        If m_Loading = True And lstVariable.Items.Count > 0 Then lstVariable.SelectedIndex = 0

        m_Loading = False
    End Sub

    Private Sub frmCode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim c As FarPoint.Win.Spread.Column
        Dim s As String

        ' The button is only disabled here for an expired licence; cmdOK_Click checks the licence
        ' again before doing anything.
        cmdOK.Enabled = Not VstResources.CurrentLicense.Expired()
        'TIP: MultiSelect on ListBox Control does not function properly on Win98
        STAT.Windows9XCheckedListBox(Me)
        ' The Sheet wraps the active sheet together with its frmBook and is shared by every
        ' Variable built below. It is created before the Try, so an exception from these casts
        ' leaves Load instead of going to SetMessage.
        Dim ss As Sheet = New Sheet(CType(VstResources.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, CType(VstResources.fMainForm.ActiveMdiChild, frmBook))
        Try

            ' The digit list is initialised on first use only; later loads reuse it.
            If Not STAT.DigitsAfterDecimalActivated Then STAT.InitializeDigitsAfterDecimal()
            For Each s In STAT.DigitsAfterDecimals
                cboDigitsAfterDecimal.Items.Add(s)
            Next s
            ' The first entry is preselected whenever the list is non-empty.
            If cboDigitsAfterDecimal.Items.Count > 0 Then cboDigitsAfterDecimal.SelectedIndex = 0

            ' With DisplayMember set to "Text", these controls show each item's Text property
            ' rather than its ToString result.
            lstCat2NumFuzzy.DisplayMember = "Text"
            lstOld2New.DisplayMember = "Text"
            lstVariable.DisplayMember = "Text"
            cboLeadingDigit.DisplayMember = "Text"
            cboGroupDigits.DisplayMember = "Text"
            cboNegativeNumbers.DisplayMember = "Text"
            cboHorizontalAlignment.DisplayMember = "Text"
            cboVerticalAlignment.DisplayMember = "Text"
            cboWindow.DisplayMember = "Text"

            ' The items are added in the order True, False, UseDefault, so index 2 preselects
            ' UseDefault. The two combos below follow the same order.
            With cboLeadingDigit
                .Items.Add(New FormatSetting(mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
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

            'Fill variable list
            With CType(VstResources.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
                ' The loop stops at the first column whose index reaches NonEmptyColumnCount. For
                ' example, a count of 3 lists columns 0, 1 and 2. This relies on columns being
                ' enumerated in index order.
                For Each c In .Columns
                    If c.Index >= .NonEmptyColumnCount Then Exit For

                    ' Each Variable gets a fresh CodeData for its column. The other handlers read
                    ' it back through DataObject.
                    lstVariable.Items.Add(New Variable(c, New CodeData(c), ss))
                Next c
            End With

            ' The caption is the form text plus the book window text with every "*" removed. For
            ' example, "Recode" and "Book1*" give "Recode - Book1".
            txtTitle.Text = Me.Text & " - " & CType(VstResources.fMainForm.ActiveMdiChild, Control).Text.Replace("*", "")

            ' The order of items here fixes the indexes that STAT.GetXDataIndex returns when a
            ' variable's saved alignment is shown again.
            With cboHorizontalAlignment
                .Items.Add(New XData(FarPoint.Win.Spread.CellHorizontalAlignment.General, localres.GetString("align.general")))
                .Items.Add(New XData(FarPoint.Win.Spread.CellHorizontalAlignment.Left, localres.GetString("align.left")))
                .Items.Add(New XData(FarPoint.Win.Spread.CellHorizontalAlignment.Right, localres.GetString("align.right")))
                .Items.Add(New XData(FarPoint.Win.Spread.CellHorizontalAlignment.Center, localres.GetString("align.center")))
            End With

            With cboVerticalAlignment
                .Items.Add(New XData(FarPoint.Win.Spread.CellVerticalAlignment.General, localres.GetString("align.general")))
                .Items.Add(New XData(FarPoint.Win.Spread.CellVerticalAlignment.Top, localres.GetString("align.top")))
                .Items.Add(New XData(FarPoint.Win.Spread.CellVerticalAlignment.Bottom, localres.GetString("align.bottom")))
                .Items.Add(New XData(FarPoint.Win.Spread.CellVerticalAlignment.Center, localres.GetString("align.center")))
            End With

            ' STAT.GetListReport fills cboWindow.
            STAT.GetListReport(cboWindow)

        Catch ex As Exception
            ' Any failure during setup is reported here, and the form still opens with whatever
            ' was already filled.
            SetMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Nothing is removed when no tab stop is selected. Otherwise the entry is removed and the text
    ''' cleared, then the selection handler is called directly so cmdTabClear's enabled state
    ''' follows the new selection.
    ''' </summary>
    Private Sub cmdTabClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabClear.Click
        With cboTabStop
            If .SelectedIndex = -1 Then Exit Sub
            .Items.Remove(.SelectedItem)
            .Text = ""
            .Focus()
        End With
        cmdTabSet.Enabled = False
        cboTabStop_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTabStop.TextChanged
        ' Set is enabled only while the combo has text.
        cmdTabSet.Enabled = (Not cboTabStop.Text = "")
    End Sub

    Private Sub cmdTabSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabSet.Click
        ' cmdTabClear is refreshed only when STAT.SetTabStop reports success.
        If STAT.SetTabStop(cboTabStop) Then cboTabStop_SelectedIndexChanged(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTabStop.KeyUp
        ' Pressing Enter in the combo acts like the Set button.
        If e.KeyCode = Keys.Enter Then cmdTabSet_Click(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTabStop.SelectedIndexChanged
        cmdTabClear.Enabled = Not (cboTabStop.SelectedIndex = -1)
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' The dialog closes without setting DialogResult.
        Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim var As Variable
        Dim codedata As CodeData
        Dim maxlistcount As Integer

        ' The licence is checked again because it may have expired after the button was enabled at
        ' load.
        If CurrentLicense.Expired() Then Exit Sub
        With lstVariable
            ' At least one variable must be checked before any recoding is validated.
            If .CheckedItems.Count = 0 Then
                MsgBox(mainres.GetString("select.one.atleast"), MsgBoxStyle.Critical)
                .Focus()
                Exit Sub
            End If

            ' The selection is cleared first so that assigning .SelectedItem to a failing variable
            ' below is always a change. That change raises lstVariable_SelectedIndexChanged, which
            ' reloads the variable's settings into the controls.
            .SelectedIndex = -1
            ' Levels and list sizes may not exceed the sheet's row count, capped at 1024. For
            ' example, 300 rows give 300, and 5000 rows give 1024.
            maxlistcount = System.Math.Min(1024, CType(VstResources.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.RowCount)

            ' Checked variables are validated in list order. The first failure shows a message,
            ' selects the first tab and the offending variable, focuses the relevant input, and
            ' leaves the dialog open.
            For Each var In .CheckedItems
                codedata = CType(var.DataObject, CodeData)
                Select Case codedata.RecodeType
                    ' Both category-to-number methods require a category variable.
                    Case XDataCoding.CodingMethod.Cat2NumFuzzy, XDataCoding.CodingMethod.Cat2NumBoole
                        If Not codedata.Variable.IsCategory Then
                            MsgBox(mainres.GetString("variable.category"), MsgBoxStyle.Critical)
                            tabOptions.SelectedTab = tabOptions.TabPages(0)
                            .SelectedItem = var
                            .Focus()
                            Exit Sub
                        End If

                    ' Every number-to-category method requires a numeric variable. Each method's
                    ' count or level must then lie between 2 and maxlistcount inclusive. For
                    ' example, with 300 rows an equal-count level of 1 or 301 is rejected, while 2
                    ' or 300 passes.
                    Case XDataCoding.CodingMethod.Num2CatCutPoint, XDataCoding.CodingMethod.Num2CatEqualCount, XDataCoding.CodingMethod.Num2CatEqualRange, XDataCoding.CodingMethod.Num2CatSingle
                        If Not codedata.Variable.IsNumeric Then
                            MsgBox(mainres.GetString("select.numeric"), MsgBoxStyle.Critical)
                            tabOptions.SelectedTab = tabOptions.TabPages(0)
                            .SelectedItem = var
                            .Focus()
                            Exit Sub
                        End If
                        If codedata.RecodeType = XDataCoding.CodingMethod.Num2CatCutPoint And codedata.Num2CatCutPoints.Count < 2 Then
                            MsgBox(mainres.GetString("list.count>2"), MsgBoxStyle.Critical)
                            tabOptions.SelectedTab = tabOptions.TabPages(0)
                            .SelectedItem = var
                            lstNum2CatCutPoint.Focus()
                            Exit Sub
                        End If
                        If codedata.RecodeType = XDataCoding.CodingMethod.Num2CatCutPoint And codedata.Num2CatCutPoints.Count > maxlistcount Then
                            ' The message has the limit appended so the user sees the maximum
                            ' allowed.
                            MsgBox(mainres.GetString("list.overflow") & maxlistcount.ToString, MsgBoxStyle.Critical)

                            tabOptions.SelectedTab = tabOptions.TabPages(0)
                            .SelectedItem = var
                            lstNum2CatCutPoint.Focus()
                            Exit Sub
                        End If
                        If codedata.RecodeType = XDataCoding.CodingMethod.Num2CatEqualCount And codedata.Num2CatEqualCountLevel < 2 Then
                            MsgBox(mainres.GetString("list.count>2"), MsgBoxStyle.Critical)
                            tabOptions.SelectedTab = tabOptions.TabPages(0)
                            .SelectedItem = var
                            txtNum2CatEqualCount.Focus()
                            Exit Sub
                        End If
                        If codedata.RecodeType = XDataCoding.CodingMethod.Num2CatEqualCount And codedata.Num2CatEqualCountLevel > maxlistcount Then
                            MsgBox(mainres.GetString("value.overflow"), MsgBoxStyle.Critical)
                            tabOptions.SelectedTab = tabOptions.TabPages(0)
                            .SelectedItem = var
                            txtNum2CatEqualCount.Focus()
                            Exit Sub
                        End If
                        If codedata.RecodeType = XDataCoding.CodingMethod.Num2CatEqualRange And codedata.Num2CatEqualRangeLevel < 2 Then
                            MsgBox(mainres.GetString("list.count>2"), MsgBoxStyle.Critical)
                            tabOptions.SelectedTab = tabOptions.TabPages(0)
                            .SelectedItem = var
                            txtNum2CatEqualRange.Focus()
                            Exit Sub
                        End If
                        If codedata.RecodeType = XDataCoding.CodingMethod.Num2CatEqualRange And codedata.Num2CatEqualRangeLevel > maxlistcount Then
                            MsgBox(mainres.GetString("value.overflow"), MsgBoxStyle.Critical)
                            tabOptions.SelectedTab = tabOptions.TabPages(0)
                            .SelectedItem = var
                            txtNum2CatEqualRange.Focus()
                            Exit Sub
                        End If
                        If codedata.RecodeType = XDataCoding.CodingMethod.Num2CatSingle And codedata.Num2CatSingleValues.Count < 2 Then
                            MsgBox(mainres.GetString("list.count>2"), MsgBoxStyle.Critical)
                            tabOptions.SelectedTab = tabOptions.TabPages(0)
                            .SelectedItem = var
                            lstNum2CatSingleValue.Focus()
                            Exit Sub
                        End If
                        If codedata.RecodeType = XDataCoding.CodingMethod.Num2CatSingle And codedata.Num2CatSingleValues.Count > maxlistcount Then
                            MsgBox(mainres.GetString("list.overflow"), MsgBoxStyle.Critical)
                            tabOptions.SelectedTab = tabOptions.TabPages(0)
                            .SelectedItem = var
                            lstNum2CatSingleValue.Focus()
                            Exit Sub
                        End If
                    Case XDataCoding.CodingMethod.Old2New

                        ' Old-to-new recoding needs at least one mapping in its list.
                        If codedata.Old2NewValues.Count = 0 Then
                            MsgBox(mainres.GetString("list.empty"), MsgBoxStyle.Critical)
                            tabOptions.SelectedTab = tabOptions.TabPages(0)
                            .SelectedItem = var
                            lstOld2New.Focus()
                            Exit Sub
                        End If
                End Select
            Next var
            ' This point is reached only after every checked variable has passed.
            DialogResult = DialogResult.OK
            Close()
        End With
    End Sub


    ''' <summary>
    ''' A cleared selection, such as the one made by cmdOK_Click, is ignored. m_Exit stays set while
    ''' the controls are refilled, so the tab and group handlers fired by the selections below
    ''' return early. The method chooses the explorer group and inner tab that match the stored
    ''' RecodeType. List methods refill their list from codedata.Data, while equal count and equal
    ''' range only show their level.
    ''' </summary>
    Private Sub lstVariable_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstVariable.SelectedIndexChanged
        Dim codedata As CodeData
        If lstVariable.SelectedIndex = -1 Then Exit Sub

        m_Exit = True
        CleanTextBox()
        codedata = CType(CType(lstVariable.SelectedItem, Variable).DataObject, CodeData)
        Select Case codedata.RecodeType
            Case XDataCoding.CodingMethod.Cat2NumBoole
                exbRecode.Groups("Cat2Num").Selected = True
                tabCat2Num.SelectedTab = tbpCat2NumBoole
                FillCat2NumBoolean(codedata.Data)
            Case XDataCoding.CodingMethod.Cat2NumFuzzy
                exbRecode.Groups("Cat2Num").Selected = True
                tabCat2Num.SelectedTab = tbpCat2NumFuzzy
                FillCat2NumFuzzy(codedata.Data)
            Case XDataCoding.CodingMethod.Num2CatCutPoint
                exbRecode.Groups("Num2Cat").Selected = True
                tabNum2Cat.SelectedTab = tbpNum2CatCutPoint
                FillNum2CatCutPoint(codedata.Data)
            Case XDataCoding.CodingMethod.Num2CatEqualCount
                exbRecode.Groups("Num2Cat").Selected = True
                tabNum2Cat.SelectedTab = tbpNum2CatEqualCount
                txtNum2CatEqualCount.Text = codedata.Num2CatEqualCountLevel.ToString
            Case XDataCoding.CodingMethod.Num2CatEqualRange
                exbRecode.Groups("Num2Cat").Selected = True
                tabNum2Cat.SelectedTab = tbpNum2CatEqualRange
                txtNum2CatEqualRange.Text = codedata.Num2CatEqualRangeLevel.ToString
            Case XDataCoding.CodingMethod.Num2CatSingle
                exbRecode.Groups("Num2Cat").Selected = True
                tabNum2Cat.SelectedTab = tbpNum2CatSingleValue
                FillNum2CatSingle(codedata.Data)
            Case XDataCoding.CodingMethod.Old2New
                exbRecode.Groups("Old2New").Selected = True
                FillOld2NewValue(codedata.Data)
        End Select
        ' Target names are rebuilt from the same data after the method-specific lists are filled.
        UpdateTargetNames(codedata.Data, 0)

        txtColWidth.Text = codedata.ColWidth.ToString
        chkHidden.Checked = codedata.Hidden
        chkPageBreak.Checked = codedata.PageBreak
        ' The stored alignments are converted back to combo indexes through the XData items added
        ' in Load.
        cboHorizontalAlignment.SelectedIndex = STAT.GetXDataIndex(codedata.HorizontalAlignment, cboHorizontalAlignment)
        cboVerticalAlignment.SelectedIndex = STAT.GetXDataIndex(codedata.VerticalAlignment, cboVerticalAlignment)

        lstVariable.Focus()
        ' m_Exit is cleared only after every control has been set, so from here on user changes
        ' are recorded again.
        m_Exit = False
    End Sub

    ''' <summary>
    ''' A user switch between the Boolean and fuzzy tabs refills the list and stores the new method
    ''' on the selected variable's CodeData. This happens only outside loading and repopulation, and
    ''' only when a variable is selected.
    ''' </summary>
    Private Sub tabCat2Num_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabCat2Num.SelectedIndexChanged
        If m_Loading Then Exit Sub
        If m_Exit Then Exit Sub
        If lstVariable.SelectedIndex = -1 Then Exit Sub

        With CType(CType(lstVariable.SelectedItem, Variable).DataObject, CodeData)
            If tabCat2Num.SelectedTab Is tbpCat2NumBoole Then
                FillCat2NumBoolean(.Data)
                .RecodeType = XDataCoding.CodingMethod.Cat2NumBoole
            ElseIf tabCat2Num.SelectedTab Is tbpCat2NumFuzzy Then
                FillCat2NumFuzzy(.Data)
                .RecodeType = XDataCoding.CodingMethod.Cat2NumFuzzy
            End If
            UpdateTargetNames(.Data, 0)
        End With
    End Sub

    ''' <summary>
    ''' A user switch between the number-to-category tabs stores the new method and shows its stored
    ''' values. It also focuses that tab's input box; the single-value tab is the exception. Target
    ''' names are refreshed afterwards.
    ''' </summary>
    Private Sub tabNum2Cat_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabNum2Cat.SelectedIndexChanged
        If m_Loading Then Exit Sub
        If m_Exit Then Exit Sub
        If lstVariable.SelectedIndex = -1 Then Exit Sub

        With CType(CType(lstVariable.SelectedItem, Variable).DataObject, CodeData)
            If tabNum2Cat.SelectedTab Is tbpNum2CatCutPoint Then
                .RecodeType = XDataCoding.CodingMethod.Num2CatCutPoint
                FillNum2CatCutPoint(.Data)
                txtNum2CatCutPoint.Focus()
            ElseIf tabNum2Cat.SelectedTab Is tbpNum2CatEqualCount Then
                .RecodeType = XDataCoding.CodingMethod.Num2CatEqualCount
                txtNum2CatEqualCount.Text = .Num2CatEqualCountLevel.ToString
                txtNum2CatEqualCount.Focus()
            ElseIf tabNum2Cat.SelectedTab Is tbpNum2CatEqualRange Then
                .RecodeType = XDataCoding.CodingMethod.Num2CatEqualRange
                txtNum2CatEqualRange.Text = .Num2CatEqualRangeLevel.ToString
                txtNum2CatEqualRange.Focus()
            ElseIf tabNum2Cat.SelectedTab Is tbpNum2CatSingleValue Then
                .RecodeType = XDataCoding.CodingMethod.Num2CatSingle
                FillNum2CatSingle(.Data)
            End If
            UpdateTargetNames(.Data, 0)
        End With

    End Sub

    ''' <summary>
    ''' The method is derived from the group key together with the inner tab currently showing in
    ''' that group. Returning to a group therefore restores the sub-method that was last visible.
    ''' Unlike the tab handlers, this handler does not call UpdateTargetNames.
    ''' </summary>
    Private Sub exbRecode_SelectedGroupChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.GroupEventArgs) Handles exbRecode.SelectedGroupChanged
        If m_Loading Then Exit Sub
        If m_Exit Then Exit Sub
        If lstVariable.SelectedIndex = -1 Then Exit Sub

        With CType(CType(lstVariable.SelectedItem, Variable).DataObject, CodeData)
            Select Case e.Group.Key
                Case "Cat2Num"
                    If tabCat2Num.SelectedTab Is tbpCat2NumBoole Then
                        .RecodeType = XDataCoding.CodingMethod.Cat2NumBoole
                        FillCat2NumBoolean(.Data)
                    ElseIf tabCat2Num.SelectedTab Is tbpCat2NumFuzzy Then
                        .RecodeType = XDataCoding.CodingMethod.Cat2NumFuzzy
                        FillCat2NumFuzzy(.Data)
                    End If
                Case "Num2Cat"
                    If tabNum2Cat.SelectedTab Is tbpNum2CatCutPoint Then
                        .RecodeType = XDataCoding.CodingMethod.Num2CatCutPoint
                        FillNum2CatCutPoint(.Data)
                    ElseIf tabNum2Cat.SelectedTab Is tbpNum2CatEqualCount Then
                        .RecodeType = XDataCoding.CodingMethod.Num2CatEqualCount
                        txtNum2CatEqualCount.Text = .Num2CatEqualCountLevel.ToString
                    ElseIf tabNum2Cat.SelectedTab Is tbpNum2CatEqualRange Then
                        .RecodeType = XDataCoding.CodingMethod.Num2CatEqualRange
                        txtNum2CatEqualRange.Text = .Num2CatEqualRangeLevel.ToString
                    ElseIf tabNum2Cat.SelectedTab Is tbpNum2CatSingleValue Then
                        .RecodeType = XDataCoding.CodingMethod.Num2CatSingle
                        FillNum2CatSingle(.Data)
                    End If
                Case "Old2New"
                    .RecodeType = XDataCoding.CodingMethod.Old2New
                    FillOld2NewValue(.Data)
            End Select
        End With

    End Sub

    ''' <summary>
    ''' Explorer-bar animation is on only while the transform tab is showing.
    ''' </summary>
    Private Sub tabOptions_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabOptions.SelectedIndexChanged
        If m_Loading Then Exit Sub

        If tabOptions.SelectedTab Is tbpTransform Then
            exbRecode.AnimationEnabled = True
        Else
            exbRecode.AnimationEnabled = False
        End If

    End Sub

    ''' <summary>
    ''' The selected category is copied into the edit box, and cboTargetName is moved to the same
    ''' index. This relies on both lists being in the same order.
    ''' </summary>
    Private Sub lstCat2NumBoolean_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstCat2NumBoolean.SelectedIndexChanged
        With lstCat2NumBoolean
            If .SelectedIndex = -1 Then Exit Sub

            txtCat2NumBoolean.Text = .SelectedItem.ToString
            If cboTargetName.Items.Count > 0 Then cboTargetName.SelectedIndex = .SelectedIndex
        End With
        txtCat2NumBoolean.Focus()
    End Sub

    Private Sub lstCat2NumFuzzy_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstCat2NumFuzzy.SelectedIndexChanged
        With lstCat2NumFuzzy
            If .SelectedIndex = -1 Then Exit Sub

            ' The fuzzy number is shown with two decimals. For example, 0.5 is shown as "0.50".
            txtCat2NumFuzzy.Text = Format(CType(.SelectedItem, XDataCoding.FuzzyValue).Number, "0.00")
        End With
        txtCat2NumFuzzy.Focus()
    End Sub

    ''' <summary>
    ''' This shared Enter handler selects all text so that typing replaces it. For the new-value box
    ''' with no mapping selected, the add button becomes the form's AcceptButton, so pressing Enter
    ''' adds a new mapping.
    ''' </summary>
    Private Sub txtCat2NumBoolean_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtColWidth.Enter, txtCat2NumBoolean.Enter, txtCat2NumFuzzy.Enter, txtNum2CatEqualCount.Enter, txtNum2CatEqualRange.Enter, txtNum2CatCutPoint.Enter, txtOld2NewNewValue.Enter, txtOld2NewOldValueLower.Enter, txtOld2NewOldValueUpper.Enter, txtNum2CatSingleValue.Enter
        With CType(sender, TextBox)
            .SelectionStart = 0
            .SelectionLength = .TextLength
        End With
        If sender Is txtOld2NewNewValue Then
            If lstOld2New.SelectedIndex = -1 Then AcceptButton = cmdOld2NewAddValue
        ElseIf sender Is txtNum2CatSingleValue Then
        ElseIf sender Is txtCat2NumBoolean Then
        ElseIf sender Is txtCat2NumFuzzy Then
        End If
    End Sub

    Private Sub lstNum2CatCutPoint_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstNum2CatCutPoint.SelectedIndexChanged
        With lstNum2CatCutPoint
            If .SelectedIndex = -1 Then Exit Sub
            ' The selected cut point is copied into the edit box so it can be changed with
            ' cmdNum2CatChangeCutPoint.
            txtNum2CatCutPoint.Text = .SelectedItem.ToString
        End With
        txtNum2CatCutPoint.Focus()
    End Sub

    ''' <summary>
    ''' Toggles the upper-bound box for range mappings. The caption is "&lt;&lt;" while the box is
    ''' visible and "&gt;&gt;" while it is hidden, with "&amp;" marking the access key. Focus goes
    ''' to whichever bound box is now in use.
    ''' </summary>
    Private Sub cmdTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTo.Click
        With txtOld2NewOldValueUpper
            .Visible = Not .Visible
            cmdTo.Text = CStr(IIf(.Visible, "&<<", "&>>"))
            If .Visible Then .Focus() Else txtOld2NewOldValueLower.Focus()
        End With
    End Sub

    ''' <summary>
    ''' This shared handler serves both change buttons. It needs a selected variable and a selected
    ''' list item. It passes the trimmed edit text, the list box and the matching CodeData list to
    ''' STAT.ListBoxChangeItem.
    ''' </summary>
    Private Sub cmdNum2CatChangeCutPoint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNum2CatChangeCutPoint.Click, cmdNum2CatChangeSingleValue.Click
        If lstVariable.SelectedIndex = -1 Then Exit Sub
        If sender Is cmdNum2CatChangeCutPoint Then
            If lstNum2CatCutPoint.SelectedIndex = -1 Then Exit Sub
            STAT.ListBoxChangeItem(txtNum2CatCutPoint.Text.Trim, lstNum2CatCutPoint, CType(CType(lstVariable.SelectedItem, Variable).DataObject, CodeData).Num2CatCutPoints, True)
        Else
            If lstNum2CatSingleValue.SelectedIndex = -1 Then Exit Sub
            STAT.ListBoxChangeItem(txtNum2CatSingleValue.Text.Trim, lstNum2CatSingleValue, CType(CType(lstVariable.SelectedItem, Variable).DataObject, CodeData).Num2CatSingleValues, True)
        End If
    End Sub

End Class
