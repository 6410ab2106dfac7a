' Handles the user's edits in the recode dialog's editors: number-to-category cut points, unique
' values, bin count and binning mode; category-to-number boolean, fuzzy and index values; and
' old-to-new value rules. Each Add, Change, Remove or scroll handler first requires a variable
' selected in lstVariable. It takes the CodeData held in that Variable's DataObject and passes the
' matching list box, with the CodeData's ArrayList, to the shared ListBoxAddItem,
' ListBoxChangeItem, ListBoxRemoveItem or ListBoxMoveItem helpers. Selecting a list item copies it
' into its text box, and entering, typing in or leaving a text box switches the form's
' AcceptButton between the matching Add button and cmdOK. The Fill functions load a CodeData's
' lists into the controls, and some of them create default values the first time a mode is
' activated.
Option Strict Off
Option Explicit On 

Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Drawing

Partial Public Class frmRecode
    Inherits System.Windows.Forms.Form


#Region "Custom Codes"



    ''' <summary>
    ''' Shared Enter handler for the editor text boxes. It selects the whole text so that typing
    ''' replaces it, then points AcceptButton at the Add button that belongs to the box, so Enter
    ''' adds the typed value. The boolean, fuzzy and index branches leave AcceptButton as it is.
    ''' </summary>
    Private Sub txtCat2NumBoolean_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles txtCat2NumBoolean.Enter, txtCat2NumIndex.Enter, txtCat2NumFuzzy.Enter, txtNum2CatCutPoint.Enter, txtNum2CatUniqueValues.Enter, txtOld2NewNewValue.Enter, txtOld2NewOldValueLower.Enter, txtOld2NewOldValueUpper.Enter, txtNum2CatNumberOfBins.Enter
        Dim txtActive As TextBox
        txtActive = sender
        txtActive.SelectionStart = 0
        txtActive.SelectionLength = txtActive.TextLength
        txtActive = Nothing

        ' With no rule selected, Enter adds a new rule. With a rule selected, AcceptButton stays
        ' as it was, so Enter does not add a duplicate of the rule being edited.
        If sender Is txtOld2NewNewValue Then
            If lstOld2New.SelectedIndex = -1 Then AcceptButton = cmdOld2NewAddValue
        ElseIf sender Is txtNum2CatCutPoint Then
            AcceptButton = cmdNum2CatAddCutPoint
        ElseIf sender Is txtNum2CatUniqueValues Then
            AcceptButton = cmdNum2CatAddUniqueValues
        ElseIf sender Is txtCat2NumBoolean Then

        ElseIf sender Is txtCat2NumFuzzy Then

        ElseIf sender Is txtCat2NumIndex Then

        End If
    End Sub

    ''' <summary>
    ''' Copies the chosen cut point into its text box for editing. Focusing the box raises the Enter
    ''' handler, which selects the copied text and makes Add cut point the default button.
    ''' </summary>
    Private Sub lstNum2CatCutPoint_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstNum2CatCutPoint.SelectedIndexChanged
        Dim lstActive As ListBox
        Dim str As CodeData

        lstActive = lstNum2CatCutPoint

        ' A cleared selection leaves the text box unchanged.
        If lstActive.SelectedIndex = -1 Then Exit Sub

        txtNum2CatCutPoint.Text = lstActive.SelectedItem.ToString

        lstActive = Nothing

        txtNum2CatCutPoint.Focus()

    End Sub

    ''' <summary>
    ''' Switches the editor between a single old value and a range. The upper box's visibility is
    ''' the flag that EditorOld2NewValue reads as "two-valued". The caption shows "&lt;&lt;" while
    ''' the range is shown and "&gt;&gt;" when it is hidden, and the leading &amp; makes the next
    ''' character the access key. Focus goes to the box that now needs input.
    ''' </summary>
    Private Sub cmdTo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdTo.Click
        Dim txtActive As TextBox
        txtActive = txtOld2NewOldValueUpper
        txtActive.Visible = Not txtActive.Visible
        cmdTo.Text = CType(IIf(txtActive.Visible, "&<<", "&>>"), String)

        If txtActive.Visible Then
            txtActive.Focus()
        Else
            txtOld2NewOldValueLower.Focus()
        End If

        txtActive = Nothing
    End Sub

    ''' <summary>
    ''' Change handler shared by the cut point and unique value lists. It replaces the selected item
    ''' with the text box content. Cut points go through CVal first; unique values are passed as
    ''' trimmed text.
    ''' </summary>
    Private Sub cmdNum2CatChangeCutPoint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNum2CatChangeCutPoint.Click, cmdNum2CatChangeUniqueValues.Click
        Dim str As CodeData
        Dim lstActive As ListBox
        Dim ArrActive As ArrayList

        If lstVariable.SelectedIndex = -1 Then Exit Sub

        If sender Is cmdNum2CatChangeCutPoint Then
            If lstNum2CatCutPoint.SelectedIndex = -1 Then Exit Sub

            lstActive = lstNum2CatCutPoint
            str = CType(lstVariable.SelectedItem, Variable).DataObject
            ArrActive = str.Num2CatCutPoints
            ' Empty cut point text leaves the list unchanged.
            If txtNum2CatCutPoint.Text.Trim = "" Then Exit Sub
            ListBoxChangeItem(CVal(txtNum2CatCutPoint.Text.Trim), lstActive, ArrActive, True)
            str.Num2CatCutPoints = ArrActive
            lstNum2CatCutPoint = lstActive

        Else

            If lstNum2CatUniqueValues.SelectedIndex = -1 Then Exit Sub

            lstActive = lstNum2CatUniqueValues
            str = CType(lstVariable.SelectedItem, Variable).DataObject
            ArrActive = str.Num2CatUniqueValues
            ListBoxChangeItem(txtNum2CatUniqueValues.Text.Trim, lstActive, ArrActive, True)
            str.Num2CatUniqueValues = ArrActive
            lstNum2CatUniqueValues = lstActive

        End If
    End Sub

    ''' <summary>
    ''' Add handler shared by the cut point and unique value lists. A cut point is converted with
    ''' CVal, while a unique value stays trimmed text. The two calls differ only in ListBoxAddItem's
    ''' fifth argument. After adding, the text box is cleared and refocused so the next value can be
    ''' typed straight away.
    ''' </summary>
    Private Sub cmdNum2CatAddCutPoint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNum2CatAddCutPoint.Click, cmdNum2CatAddUniqueValues.Click
        Dim str As CodeData
        Dim objitem As Object
        Dim lstActive As ListBox

        If lstVariable.SelectedIndex = -1 Then Exit Sub

        If sender Is cmdNum2CatAddCutPoint Then
            If txtNum2CatCutPoint.Text.Trim = "" Then Exit Sub

            objitem = CVal(txtNum2CatCutPoint.Text.Trim)
            lstActive = lstNum2CatCutPoint
            str = CType(lstVariable.SelectedItem, Variable).DataObject
            ListBoxAddItem(objitem, lstActive, str.Num2CatCutPoints, False, True, False)
            lstNum2CatCutPoint = lstActive
            txtNum2CatCutPoint.Text = ""
            txtNum2CatCutPoint.Focus()

        Else
            If txtNum2CatUniqueValues.Text.Trim = "" Then Exit Sub

            objitem = txtNum2CatUniqueValues.Text.Trim
            lstActive = lstNum2CatUniqueValues
            str = CType(lstVariable.SelectedItem, Variable).DataObject
            ListBoxAddItem(objitem, lstActive, str.Num2CatUniqueValues, False, False, False)
            lstNum2CatUniqueValues = lstActive
            txtNum2CatUniqueValues.Text = ""
            txtNum2CatUniqueValues.Focus()

        End If
        ' Keeps the Add button just pressed as the default, so repeated Enter presses keep adding
        ' values.
        AcceptButton = sender

    End Sub

    ''' <summary>
    ''' Checks the bin count when the box loses focus. The count must lie between 2 and the smaller
    ''' of 1024 and the active sheet's row count. For example, a 500-row sheet accepts 2 to 500, and
    ''' a 5000-row sheet accepts 2 to 1024. An out-of-range count beeps and leaves the stored count
    ''' unchanged. Conversion failures and a missing active book are reported through SetMessage.
    ''' </summary>
    Private Sub txtNum2CatNumberOfBins_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNum2CatNumberOfBins.Leave
        Dim intval As Integer

        If lstVariable.SelectedIndex = -1 Then Exit Sub
        Try
            intval = CInt(CVal(CType(sender, TextBox).Text.Trim))
            If intval < 2 Or intval > Math.Min(1024, CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.RowCount) Then
                Beep()
                Exit Try
            End If

            CType(CType(lstVariable.SelectedItem, Variable).DataObject, CodeData).Num2CatNumberofBins = CInt(txtNum2CatNumberOfBins.Text.Trim)
        Catch ex As Exception
            SetMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Change handler for the three category-to-number lists. Boolean replaces the selected name's
    ''' text. Fuzzy and Index build a new value that keeps the selected item's Label and replaces
    ''' only its number. After any successful change, the target names are rebuilt. An early Exit
    ''' Sub or Exit Try skips that rebuild.
    ''' </summary>
    Private Sub cmdCat2NumChangeBoolean_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCat2NumChangeBoolean.Click, cmdCat2NumChangeFuzzy.Click, cmdCat2NumChangeIndex.Click
        Dim str As CodeData
        Dim lstActive As ListBox
        Dim index As Integer

        Dim ArrActive As ArrayList

        If lstVariable.SelectedIndex = -1 Then Exit Sub

        Try

            If sender Is cmdCat2NumChangeBoolean Then

                If lstCat2NumBoolean.SelectedIndex = -1 Then Exit Sub

                index = lstCat2NumBoolean.SelectedIndex
                ' Writes the trimmed text back so the box shows exactly what is stored.
                txtCat2NumBoolean.Text = txtCat2NumBoolean.Text.Trim

                lstActive = lstCat2NumBoolean
                str = CType(lstVariable.SelectedItem, Variable).DataObject
                ArrActive = str.Cat2NumBooleanValues

                ListBoxChangeItem(txtCat2NumBoolean.Text, lstActive, ArrActive, True)
                str.Cat2NumBooleanValues = ArrActive
                lstCat2NumBoolean = lstActive

            ElseIf sender Is cmdCat2NumChangeFuzzy Then

                If lstCat2NumFuzzy.SelectedIndex = -1 Then Exit Sub

                txtCat2NumFuzzy.Text = txtCat2NumFuzzy.Text.Trim
                ' A fuzzy value must lie in 0 to 1 inclusive. For example, 0.5 is accepted, while
                ' 1.2 shows a message and returns focus to the box.
                If CVal(txtCat2NumFuzzy.Text) < 0 Or CVal(txtCat2NumFuzzy.Text) > 1 Then
                    MsgBox(mainres.GetString("value.nonvalid"), MsgBoxStyle.Information)
                    txtCat2NumFuzzy.Focus()
                    Exit Try
                End If

                Dim str1 As XDataCoding.FuzzyValue
                ' Taking the Label from the selected item keeps the category name, so only its
                ' membership value changes.
                str1 = New XDataCoding.FuzzyValue(CVal(txtCat2NumFuzzy.Text), CType(lstCat2NumFuzzy.SelectedItem, XDataCoding.FuzzyValue).Label)

                lstActive = lstCat2NumFuzzy
                str = CType(lstVariable.SelectedItem, Variable).DataObject
                ArrActive = str.Cat2NumFuzzyValues

                ListBoxChangeItem(str1, lstActive, ArrActive, True)
                str.Cat2NumFuzzyValues = ArrActive
                lstCat2NumFuzzy = lstActive

            ElseIf sender Is cmdCat2NumChangeIndex Then

                If lstCat2NumIndex.SelectedIndex = -1 Then Exit Sub

                txtCat2NumIndex.Text = txtCat2NumIndex.Text.Trim

                ' An index is expected in 0 to Count-1. With 4 items, 0 to 3 pass silently, and 7
                ' asks the user; OK keeps 7, Cancel returns to the box.
                If CVal(txtCat2NumIndex.Text) < 0 Or CVal(txtCat2NumIndex.Text) > lstCat2NumIndex.Items.Count - 1 Then
                    If MsgBox(mainres.GetString("value.outofrange.continue"), MsgBoxStyle.OKCancel) = MsgBoxResult.Cancel Then
                        txtCat2NumIndex.Focus()
                        Exit Try
                    End If
                End If

                Dim str1 As XDataCoding.IndexValue
                ' CInt rounds a fractional entry to the nearest integer, taking the even one on a
                ' tie. For example, 2.5 becomes 2 and 3.5 becomes 4.
                str1 = New XDataCoding.IndexValue(CInt(CVal(txtCat2NumIndex.Text)), CType(lstCat2NumIndex.SelectedItem, XDataCoding.IndexValue).Label)

                lstActive = lstCat2NumIndex
                str = CType(lstVariable.SelectedItem, Variable).DataObject
                ArrActive = str.Cat2NumIndexValues

                ListBoxChangeItem(str1, lstActive, ArrActive, True)
                str.Cat2NumIndexValues = ArrActive
                lstCat2NumIndex = lstActive

            End If

            ' Index is the boolean selection when that branch ran, and stays 0 after the fuzzy and
            ' index branches.
            str = CType(lstVariable.SelectedItem, Variable).DataObject
            UpdateTargetNames(str, index)

        Catch ex As Exception
            SetMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Remove handler shared by the cut point and unique value lists. It deletes the selected item
    ''' from both the list box and the CodeData's array.
    ''' </summary>
    Private Sub cmdNum2CatRemoveCutPoint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNum2CatRemoveCutPoint.Click, cmdNum2CatRemoveUniqueValues.Click
        Dim str As CodeData
        Dim lstActive As ListBox
        Dim ArrActive As ArrayList

        If lstVariable.SelectedIndex = -1 Then Exit Sub

        If sender Is cmdNum2CatRemoveCutPoint Then

            If lstNum2CatCutPoint.SelectedIndex = -1 Then Exit Sub

            lstActive = lstNum2CatCutPoint
            str = CType(lstVariable.SelectedItem, Variable).DataObject
            ArrActive = str.Num2CatCutPoints
            ListBoxRemoveItem(lstActive, ArrActive, True)
            str.Num2CatCutPoints = ArrActive
            lstNum2CatCutPoint = lstActive

            ' When nothing is selected after the removal, the text box is cleared so the removed
            ' value does not linger in the editor.
            If lstNum2CatCutPoint.SelectedIndex = -1 Then txtNum2CatCutPoint.Text() = ""

        Else
            If lstNum2CatUniqueValues.SelectedIndex = -1 Then Exit Sub

            lstActive = lstNum2CatUniqueValues
            str = CType(lstVariable.SelectedItem, Variable).DataObject
            ArrActive = str.Num2CatUniqueValues
            ListBoxRemoveItem(lstActive, ArrActive, True)
            str.Num2CatUniqueValues = ArrActive
            lstNum2CatUniqueValues = lstActive

            If lstNum2CatUniqueValues.SelectedIndex = -1 Then txtNum2CatUniqueValues.Text() = ""

        End If
    End Sub

    ''' <summary>
    ''' Loads the selected old-to-new rule into the editor: new value, lower and upper bounds. The
    ''' upper box is shown only for a two-valued rule, and the cmdTo caption is set to match. The
    ''' handler does nothing while m_Loading is set. The Add, Change and Remove handlers call it
    ''' directly with Nothing arguments to bring the editor back in line with the list.
    ''' </summary>
    Private Sub lstOld2New_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstOld2New.SelectedIndexChanged
        Dim lstActive As ListBox
        Dim str As XDataCoding.Old2NewValue

        If m_Loading Then Exit Sub

        lstActive = lstOld2New

        ' With no rule selected, CleanOld2New empties the editor.
        If lstActive.SelectedIndex = -1 Then CleanOld2New() : Exit Sub

        str = CType(lstActive.SelectedItem, XDataCoding.Old2NewValue)
        txtOld2NewNewValue.Text = str.NewValue
        txtOld2NewOldValueUpper.Text = str.UpperValue
        txtOld2NewOldValueLower.Text = str.LowerValue

        txtOld2NewOldValueUpper.Visible = str.TwoValued
        cmdTo.Text = CType(IIf(str.TwoValued, "&<<", "&>>"), String)

        str = Nothing

        lstActive = Nothing

    End Sub

    ''' <summary>
    ''' Reads the old-to-new editor into a rule for Add and Change. A rule the editor cannot make
    ''' gives Nothing, after its message where there is one.
    ''' </summary>
    Private Function EditorOld2NewValue() As XDataCoding.Old2NewValue
        Dim str1 As String, str2 As String, str3 As String
        Dim str4 As Boolean
        Dim str5 As Boolean

        str1 = txtOld2NewNewValue.Text.Trim
        str2 = txtOld2NewOldValueLower.Text.Trim
        str3 = txtOld2NewOldValueUpper.Text.Trim
        str4 = CType(lstVariable.SelectedItem, Variable).IsNumeric
        str5 = txtOld2NewOldValueUpper.Visible

        ' An empty new value gives Nothing without any message.
        If str1 = "" Then Return Nothing

        ' Range mode, shown by the visible upper box, only applies to numeric variables.
        If str5 Then
            If Not str4 Then
                MsgBox(mainres.GetString("select.numeric"), MsgBoxStyle.Information)
                lstVariable.Focus()
                Return Nothing
            End If
            ' When both bounds are given, they are compared with Val. For example, lower "10" with
            ' upper "5" is rejected, while "5" and "10" pass. If either bound is empty, no order
            ' check is made.
            If str2 <> "" And str3 <> "" And Val(str2) > Val(str3) Then
                MsgBox(localres.GetString("coding.singlevalue.lower<upper"), MsgBoxStyle.Information)
                txtOld2NewOldValueLower.Focus()
                Return Nothing
            End If
            ' Val normalises each given bound to its number text. For example, "007" becomes "7",
            ' and "12abc" becomes "12".
            If str2 <> "" Then str2 = Val(str2).ToString
            If str3 <> "" Then str3 = Val(str3).ToString
        Else
            ' A single-value rule needs its old value in the lower box.
            If str2 = "" Then
                MsgBox(mainres.GetString("value.missing"), MsgBoxStyle.Information)
                txtOld2NewOldValueLower.Focus()
                Return Nothing
            End If
        End If

        ' The rule carries the variable's cell type and the two-valued flag along with the three
        ' texts.
        Return New XDataCoding.Old2NewValue(str2, str3, str1, CType(CType(lstVariable.SelectedItem, Variable).DataObject, CodeData).Variable.CellType, str5)
    End Function

    ''' <summary>
    ''' Adds the rule built from the editor to the variable's Old2NewValues. The editor is then
    ''' refreshed from whatever is now selected, and focus moves to the lower box for the next rule.
    ''' </summary>
    Private Sub cmdOld2NewAddValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOld2NewAddValue.Click
        Dim str As CodeData
        Dim lstActive As ListBox
        Dim objitem As XDataCoding.Old2NewValue

        If lstVariable.SelectedIndex = -1 Then Exit Sub

        objitem = EditorOld2NewValue()
        If objitem Is Nothing Then Exit Sub
        str = CType(lstVariable.SelectedItem, Variable).DataObject
        lstActive = lstOld2New
        ListBoxAddItem(objitem, lstActive, str.Old2NewValues, False, False, False)
        lstOld2New = lstActive
        str = Nothing
        lstOld2New_SelectedIndexChanged(Nothing, Nothing)
        txtOld2NewOldValueLower.Focus()

    End Sub

    ''' <summary>
    ''' Replaces the selected rule with the editor's rule. It needs both a variable and a rule
    ''' selected, and a valid editor rule.
    ''' </summary>
    Private Sub cmdOld2NewChangeValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOld2NewChangeValue.Click
        Dim str As CodeData
        Dim objitem As XDataCoding.Old2NewValue
        Dim lstActive As ListBox

        If lstVariable.SelectedIndex = -1 Then Exit Sub

        If lstOld2New.SelectedIndex = -1 Then Exit Sub

        objitem = EditorOld2NewValue()
        If objitem Is Nothing Then Exit Sub

        str = CType(lstVariable.SelectedItem, Variable).DataObject

        With str
            lstActive = lstOld2New
            ' The CodeData's Old2NewValues list is passed directly, so the helper works on the
            ' stored list itself.
            ListBoxChangeItem(objitem, lstActive, .Old2NewValues, False)
            lstOld2New = lstActive

            str = Nothing
            lstOld2New_SelectedIndexChanged(Nothing, Nothing)
            txtOld2NewOldValueLower.Focus()
        End With
    End Sub

    ''' <summary>
    ''' Removes the selected rule. The selection handler then reloads the editor, or clears it when
    ''' no rule remains selected.
    ''' </summary>
    Private Sub cmdOld2NewRemoveValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOld2NewRemoveValue.Click
        Dim str As CodeData
        Dim lstActive As ListBox
        Dim ArrActive As ArrayList

        If lstVariable.SelectedIndex = -1 Then Exit Sub

        If lstOld2New.SelectedIndex = -1 Then Exit Sub
        lstActive = lstOld2New
        str = CType(lstVariable.SelectedItem, Variable).DataObject
        ArrActive = str.Old2NewValues
        ListBoxRemoveItem(lstActive, ArrActive, False)
        str.Old2NewValues = ArrActive
        lstOld2New = lstActive

        lstOld2New_SelectedIndexChanged(Nothing, Nothing)
        txtOld2NewOldValueLower.Focus()

    End Sub

    ''' <summary>
    ''' Leaving any of these five boxes makes cmdOK the default button again. The index, bin-count
    ''' and old-value boxes are not wired here, so they keep whatever default was last set.
    ''' </summary>
    Private Sub txtNum2CatCutPoint_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtNum2CatCutPoint.Leave, txtCat2NumBoolean.Leave, txtCat2NumFuzzy.Leave, txtNum2CatUniqueValues.Leave, txtOld2NewNewValue.Leave
        AcceptButton = cmdOK
    End Sub


    ''' <summary>
    ''' Unique-value counterpart of the cut point selection handler. Focusing the box makes Add
    ''' unique values the default button.
    ''' </summary>
    Private Sub lstNum2CatSingleValue_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstNum2CatUniqueValues.SelectedIndexChanged
        Dim lstActive As ListBox
        Dim str As CodeData
        lstActive = lstNum2CatUniqueValues

        If lstActive.SelectedIndex = -1 Then Exit Sub
        txtNum2CatUniqueValues.Text = lstActive.SelectedItem.ToString
        lstActive = Nothing
        txtNum2CatUniqueValues.Focus()
    End Sub


    ''' <summary>
    ''' The scroll bar acts as an up/down mover for the selected unique value. IsUp is True when the
    ''' new position is greater than the current one. Nothing happens while m_Exit is set, with no
    ''' item selected, or when the position does not change.
    ''' </summary>
    Private Sub vsbNum2CatSingleValue_Scroll(ByVal sender As Object, ByVal e As ScrollEventArgs) Handles vsbNum2CatUniqueValues.Scroll
        Dim str As CodeData
        Dim lstActive As ListBox
        Dim ArrActive As ArrayList
        Dim IsUp As Boolean
        If lstVariable.SelectedIndex = -1 Then Exit Sub
        If m_Exit Then Exit Sub
        If lstNum2CatUniqueValues.SelectedIndex = -1 Then Exit Sub
        If e.NewValue = vsbNum2CatUniqueValues.Value Then Exit Sub
        IsUp = e.NewValue > vsbNum2CatUniqueValues.Value

        lstActive = lstNum2CatUniqueValues
        str = CType(lstVariable.SelectedItem, Variable).DataObject
        ArrActive = str.Num2CatUniqueValues
        ListBoxMoveItem(IsUp, lstActive, ArrActive)
        str.Num2CatUniqueValues = ArrActive
        lstNum2CatUniqueValues = lstActive

    End Sub

    ''' <summary>
    ''' Same scroll-to-move pattern, applied to the selected category-to-number index value.
    ''' </summary>
    Private Sub vsbdCat2NumIndex_Scroll(ByVal sender As Object, ByVal e As ScrollEventArgs) Handles vsbdCat2NumIndex.Scroll
        Dim str As CodeData
        Dim lstActive As ListBox
        Dim ArrActive As ArrayList
        Dim IsUp As Boolean
        If lstVariable.SelectedIndex = -1 Then Exit Sub
        If m_Exit Then Exit Sub
        If lstCat2NumIndex.SelectedIndex = -1 Then Exit Sub
        If e.NewValue = vsbdCat2NumIndex.Value Then Exit Sub
        IsUp = e.NewValue > vsbdCat2NumIndex.Value

        lstActive = lstCat2NumIndex
        str = CType(lstVariable.SelectedItem, Variable).DataObject
        ArrActive = str.Cat2NumIndexValues
        ListBoxMoveItem(IsUp, lstActive, ArrActive)
        str.Cat2NumIndexValues = ArrActive
        lstCat2NumIndex = lstActive
    End Sub

    ''' <summary>
    ''' Same scroll-to-move pattern, applied to the selected old-to-new rule.
    ''' </summary>
    Private Sub vsbOld2New_Scroll(ByVal sender As Object, ByVal e As ScrollEventArgs) Handles vsbOld2New.Scroll
        Dim str As CodeData
        Dim lstActive As ListBox
        Dim ArrActive As ArrayList
        Dim IsUp As Boolean

        If lstVariable.SelectedIndex = -1 Then Exit Sub
        If m_Exit Then Exit Sub

        If lstOld2New.SelectedIndex = -1 Then Exit Sub
        If e.NewValue = vsbOld2New.Value Then Exit Sub
        IsUp = e.NewValue > vsbOld2New.Value
        lstActive = lstOld2New
        str = CType(lstVariable.SelectedItem, Variable).DataObject
        ArrActive = str.Old2NewValues
        ListBoxMoveItem(IsUp, lstActive, ArrActive)
        str.Old2NewValues = ArrActive
        lstOld2New = lstActive
    End Sub

    ''' <summary>
    ''' Each keystroke re-points AcceptButton at Add cut point, in case something changed the
    ''' default while focus stayed in the box.
    ''' </summary>
    Private Sub txtNum2CatCutPoint_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNum2CatCutPoint.KeyPress
        AcceptButton = cmdNum2CatAddCutPoint
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires on the button being unchecked. The Checked test ignores that case,
    ''' so only the newly chosen method is stored.
    ''' </summary>
    Private Sub rdbNum2CatEqualOnCount_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdbNum2CatEqualOnCount.CheckedChanged
        If lstVariable.SelectedIndex = -1 Then Exit Sub
        If rdbNum2CatEqualOnCount.Checked Then CType(CType(lstVariable.SelectedItem, Variable).DataObject, CodeData).BinningType = XDataCoding.BinningMethod.EqualOnCount
    End Sub

    Private Sub rdbNum2CatEqualOnRange_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdbNum2CatEqualOnRange.CheckedChanged
        If lstVariable.SelectedIndex = -1 Then Exit Sub
        If rdbNum2CatEqualOnRange.Checked Then CType(CType(lstVariable.SelectedItem, Variable).DataObject, CodeData).BinningType = XDataCoding.BinningMethod.EqualOnRange
    End Sub

    ''' <summary>
    ''' Shared by the Automatic and Manual buttons. Both the stored method and the enabling follow
    ''' which button raised the event, not its Checked state. The manual unique-value controls are
    ''' enabled only when the event comes from Manual.
    ''' </summary>
    Private Sub rdbNum2CatAutomatic_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdbNum2CatAutomatic.CheckedChanged, rdbNum2CatManual.CheckedChanged
        If lstVariable.SelectedIndex = -1 Then Exit Sub
        Dim auto As Boolean = sender Is rdbNum2CatManual
        If sender Is rdbNum2CatAutomatic Then
            CType(CType(lstVariable.SelectedItem, Variable).DataObject, CodeData).UniqueValueType = XDataCoding.UniqueValueMethod.Automatic
        Else
            CType(CType(lstVariable.SelectedItem, Variable).DataObject, CodeData).UniqueValueType = XDataCoding.UniqueValueMethod.Manual
        End If

        lblNum2CatSingleValue.Enabled = auto
        txtNum2CatUniqueValues.Enabled = auto
        lstNum2CatUniqueValues.Enabled = auto

        cmdNum2CatAddUniqueValues.Enabled = auto
        cmdNum2CatChangeUniqueValues.Enabled = auto
        cmdNum2CatRemoveUniqueValues.Enabled = auto
        vsbNum2CatUniqueValues.Enabled = auto
    End Sub

    ''' <summary>
    ''' On first use, it fills default boolean names and marks the mode activated. Later loads then
    ''' show the stored names, including any edits, instead of new defaults.
    ''' </summary>
    Private Function FillCat2NumBoolean(ByRef Data As CodeData) As Boolean

        With Data
            If Not .Cat2NumBooleanActivated Then InitializeCat2NumBooleanNames(Data)
            .Cat2NumBooleanActivated = True
            lstCat2NumBoolean.Items.Clear()
            txtCat2NumBoolean.Text = ""
            Dim str As String
            For Each str In .Cat2NumBooleanValues
                lstCat2NumBoolean.Items.Add(str)
            Next
        End With

    End Function

    ''' <summary>
    ''' Same first-use initialisation for fuzzy values, then lists each FuzzyValue object as stored.
    ''' </summary>
    Private Function FillCat2NumFuzzy(ByRef Data As CodeData) As Boolean
        Dim str As XDataCoding.FuzzyValue
        With Data
            If Not .Cat2NumFuzzyActivated Then InitializeCat2NumFuzzyValues(Data)
            .Cat2NumFuzzyActivated = True
            lstCat2NumFuzzy.Items.Clear()
            txtCat2NumFuzzy.Text = ""
            For Each str In .Cat2NumFuzzyValues
                lstCat2NumFuzzy.Items.Add(str)
            Next
        End With

    End Function

    ''' <summary>
    ''' Same first-use initialisation for index values, then lists each IndexValue object as stored.
    ''' </summary>
    Private Function FillCat2NumIndex(ByRef Data As CodeData) As Boolean
        Dim str As XDataCoding.IndexValue
        With Data
            If Not .Cat2NumIndexActivated Then InitializeCat2NumIndexValues(Data)
            .Cat2NumIndexActivated = True
            lstCat2NumIndex.Items.Clear()
            txtCat2NumIndex.Text = ""
            For Each str In .Cat2NumIndexValues
                lstCat2NumIndex.Items.Add(str)
            Next
        End With

    End Function

    ''' <summary>
    ''' Same first-use initialisation, tracked by Num2CatPointsActivated, then lists the cut points
    ''' as strings.
    ''' </summary>
    Private Function FillNum2CatCutPoint(ByRef Data As CodeData) As Boolean

        With Data
            If Not .Num2CatPointsActivated Then InitializeNum2CatCutPoints(Data)
            .Num2CatPointsActivated = True
            lstNum2CatCutPoint.Items.Clear()
            txtNum2CatCutPoint.Text = ""
            Dim str As String
            For Each str In .Num2CatCutPoints
                lstNum2CatCutPoint.Items.Add(str)
            Next
        End With

    End Function

    ''' <summary>
    ''' Unlike the other lists, unique values have no activation flag or default set. The stored
    ''' list is shown as it is.
    ''' </summary>
    Private Function FillNum2CatUniqueValues(ByRef Data As CodeData) As Boolean

        With Data
            lstNum2CatUniqueValues.Items.Clear()
            txtNum2CatUniqueValues.Text = ""
            Dim str As String
            For Each str In .Num2CatUniqueValues
                lstNum2CatUniqueValues.Items.Add(str)
            Next
        End With

    End Function


    ''' <summary>
    ''' Lists the stored rules. When there are none, CleanOld2New empties the editor.
    ''' </summary>
    Private Function FillOld2NewValue(ByRef Data As CodeData) As Boolean

        lstOld2New.Items.Clear()

        With Data
            Dim str As XDataCoding.Old2NewValue
            For Each str In .Old2NewValues
                lstOld2New.Items.Add(str)
            Next

            If .Old2NewValues.Count = 0 Then
                CleanOld2New()
            End If

        End With

    End Function

    ''' <summary>
    ''' Rebuilds the variable's TargetNames. A boolean recode gets one target name per boolean
    ''' value, rebuilt from scratch. Any other recode keeps a single name: a list of several is
    ''' cleared, and an empty list gets "C_" plus the column's label on the active sheet, cut to 64
    ''' characters. For example, a column labelled "Age" gives "C_Age". An existing single name is
    ''' kept as it is. Failures, such as having no active book, are reported through SetMessage.
    ''' </summary>
    Private Function UpdateTargetNames(ByRef Data As CodeData, Optional ByVal Index As Integer = 0) As Boolean
        Try
            With Data

                If .RecodeType = XDataCoding.CodingMethod.Cat2NumBoole Then
                    .TargetNames.Clear()
                    Dim str As String
                    For Each str In .Cat2NumBooleanValues
                        .TargetNames.Add(str)
                    Next
                Else
                    With .TargetNames
                        If .Count > 1 Then .Clear()
                        If .Count = 0 Then .Add(Strings.Left("C_" & CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.Columns(Data.Variable.ColumnIndex).Label, 64))
                    End With
                End If
            End With

        Catch ex As Exception
            SetMessage(ex)
        End Try
    End Function

#End Region

End Class
