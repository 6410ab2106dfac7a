' Event handlers and helpers that let the user edit, for the variable selected in lstVariable, how
' it is recoded: cut points and single values, Boolean names, fuzzy values, old-to-new value
' mappings, target names and column formatting. Every handler first checks that a variable is
' selected, then reads or writes the CodeData held in that Variable's DataObject, so the lists on
' screen and the CodeData collections are changed together. The Fill functions copy a CodeData's
' collections into the list boxes, and the Num2Cat cut points and Boolean names are seeded only on
' first activation. m_Loading and m_Exit stop handlers from writing back while the form is being
' filled or closed.
Option Strict Off
Option Explicit On 

Imports GaldaNex.STAT
Imports FarPoint.Win.Spread
Imports GaldaNex.Win.XDataCoding
Partial Public Class frmCode
	Inherits System.Windows.Forms.Form

#Region " Code "

	''' <summary>
	''' One handler serves both add buttons; cut points pass through CVal before being added, while
	''' single values are stored as the trimmed text.
	''' </summary>
	Private Sub cmdNum2CatAddCutPoint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNum2CatAddCutPoint.Click, cmdNum2CatAddSingleValue.Click
		With lstVariable
			If .SelectedIndex = -1 Then Exit Sub
			If sender Is cmdNum2CatAddCutPoint Then
				If txtNum2CatCutPoint.Text.Trim = "" Then Exit Sub
				ListBoxAddItem(CVal(txtNum2CatCutPoint.Text.Trim), lstNum2CatCutPoint, DirectCast(DirectCast(.SelectedItem, Variable).DataObject, CodeData).Num2CatCutPoints, False, True, False)
				txtNum2CatCutPoint.Text = ""
				txtNum2CatCutPoint.Focus()
			Else
				If txtNum2CatSingleValue.Text.Trim = "" Then Exit Sub
				ListBoxAddItem(txtNum2CatSingleValue.Text.Trim, lstNum2CatSingleValue, DirectCast(DirectCast(.SelectedItem, Variable).DataObject, CodeData).Num2CatSingleValues, False, False, False)
				txtNum2CatSingleValue.Text = ""
				txtNum2CatSingleValue.Focus()
			End If
			' The button just used becomes the AcceptButton, so pressing Enter keeps adding
			' entries until one of the text boxes is left.
			AcceptButton = sender
		End With
	End Sub
	
	''' <summary>
	''' Shared by the equal-count and equal-range boxes; the number of levels must be from 2 up to
	''' the active sheet's row count, so with 100 rows, 5 is stored while 1 or 101 only beeps.
	''' </summary>
	Private Sub txtNum2CatEqualCount_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNum2CatEqualCount.Leave, txtNum2CatEqualRange.Leave
		With lstVariable
			If .SelectedIndex = -1 Then Exit Sub
			Try
				Dim CountLevel As Integer = CVal(CType(sender, TextBox).Text.Trim)
				If CountLevel < 2 Or CountLevel > CType(VstResources.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.RowCount Then Beep() : Exit Try
				With DirectCast(DirectCast(.SelectedItem, Variable).DataObject, CodeData)
					' The trimmed text is what gets stored, not the converted CountLevel.
					If sender Is txtNum2CatEqualCount Then .Num2CatEqualCountLevel = txtNum2CatEqualCount.Text.Trim _
					Else .Num2CatEqualRangeLevel = txtNum2CatEqualRange.Text.Trim
				End With
			Catch ex As Exception : VstResources.SetMessage(ex)
			End Try
		End With
	End Sub
	
	''' <summary>
	''' Renames a Boolean value or replaces a fuzzy value's number, then rebuilds the target names
	''' so the combo box matches the edited list.
	''' </summary>
	Private Sub cmdCat2NumChangeBoolean_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCat2NumChangeBoolean.Click, cmdCat2NumChangeFuzzy.Click
		With lstVariable
			If .SelectedIndex = -1 Then Exit Sub
			Dim oTarget As Integer
			Try
				If sender Is cmdCat2NumChangeBoolean Then
					With lstCat2NumBoolean
						If .SelectedIndex = -1 Then Exit Sub
						oTarget = .SelectedIndex
						txtCat2NumBoolean.Text = txtCat2NumBoolean.Text.Trim
						ListBoxChangeItem(txtCat2NumBoolean.Text, lstCat2NumBoolean, DirectCast(DirectCast(lstVariable.SelectedItem, Variable).DataObject, CodeData).Cat2NumBooleanValues, True)
					End With
				Else
					With lstCat2NumFuzzy
						If .SelectedIndex = -1 Then Exit Sub
						txtCat2NumFuzzy.Text = txtCat2NumFuzzy.Text.Trim
						' Fuzzy values must lie in the range 0 to 1, so 0.4 is accepted and 1.5 is
						' rejected.
						If CVal(txtCat2NumFuzzy.Text) < 0 Or CVal(txtCat2NumFuzzy.Text) > 1 Then
							MsgBox(VstResources.mainres.GetString("value.nonvalid"), MsgBoxStyle.Information)
							txtCat2NumFuzzy.Focus()
							Exit Sub
						End If
						' A new FuzzyValue keeps the selected entry's Label and takes only the new
						' number.
						ListBoxChangeItem(New XDataCoding.FuzzyValue(CVal(txtCat2NumFuzzy.Text), CType(.SelectedItem, XDataCoding.FuzzyValue).Label), lstCat2NumFuzzy, DirectCast(DirectCast(lstVariable.SelectedItem, Variable).DataObject, CodeData).Cat2NumFuzzyValues, True)
					End With
				End If
				' oTarget is the Boolean entry just renamed, so that target stays selected; for
				' fuzzy edits it stays 0.
				UpdateTargetNames(DirectCast(DirectCast(.SelectedItem, Variable).DataObject, CodeData), oTarget)
			Catch ex As Exception : VstResources.SetMessage(ex)
			End Try
		End With
	End Sub

	Private Sub cboTargetName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTargetName.SelectedIndexChanged
		With cboTargetName
			If .SelectedIndex = -1 Then Exit Sub
			With lstVariable
				If .SelectedIndex = -1 Then Exit Sub
				' For Boolean coding, Tag remembers the last selected target so that the Leave
				' handler can go back to it after the user has typed a new name.
				If DirectCast(DirectCast(.SelectedItem, Variable).DataObject, CodeData).RecodeType = CodingMethod.Cat2NumBoole Then cboTargetName.Tag = cboTargetName.SelectedIndex
			End With
		End With
	End Sub

	Private Sub cboTargetName_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTargetName.Leave
		With lstVariable
			If .SelectedIndex = -1 Then Exit Sub
			' The typed text is captured first, because setting SelectedIndex below replaces the
			' combo's Text with the stored item.
			Dim Temp As String = cboTargetName.Text
			Try
				With DirectCast(DirectCast(.SelectedItem, Variable).DataObject, CodeData)
					If .RecodeType = CodingMethod.Cat2NumBoole And lstCat2NumBoolean.Items.Count > 0 Then
						cboTargetName.SelectedIndex = CInt(cboTargetName.Tag)
						' Aligning the Boolean list with the combo makes both change calls address
						' the same position, keeping TargetNames and Cat2NumBooleanValues in step.
						lstCat2NumBoolean.SelectedIndex = cboTargetName.SelectedIndex
						ComboBoxChangeItem(Temp, cboTargetName, .TargetNames)
						ListBoxChangeItem(Temp, lstCat2NumBoolean, .Cat2NumBooleanValues, True)
					Else : .TargetNames(0) = Temp
					End If
				End With
			Catch ex As Exception : VstResources.SetMessage(ex)
			End Try
		End With
	End Sub
	
	Private Sub cmdNum2CatRemoveCutPoint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNum2CatRemoveCutPoint.Click, cmdNum2CatRemoveSingleValue.Click
		With lstVariable
			If .SelectedIndex = -1 Then Exit Sub
			If sender Is cmdNum2CatRemoveCutPoint Then
				If lstNum2CatCutPoint.SelectedIndex = -1 Then Exit Sub
				ListBoxRemoveItem(lstNum2CatCutPoint, DirectCast(DirectCast(.SelectedItem, Variable).DataObject, CodeData).Num2CatCutPoints, True)
				' If nothing is selected after the removal, the entry box is cleared so it does
				' not show a deleted value.
				If lstNum2CatCutPoint.SelectedIndex = -1 Then txtNum2CatCutPoint.Text = ""
			Else
				If lstNum2CatSingleValue.SelectedIndex = -1 Then Exit Sub
				ListBoxRemoveItem(lstNum2CatSingleValue, DirectCast(DirectCast(.SelectedItem, Variable).DataObject, CodeData).Num2CatSingleValues, True)
				If lstNum2CatSingleValue.SelectedIndex = -1 Then txtNum2CatSingleValue.Text = ""
			End If
		End With
	End Sub
	
	Private Sub cboHorizontalAlignment_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboHorizontalAlignment.SelectedIndexChanged, cboVerticalAlignment.SelectedIndexChanged
		If m_Loading Then Exit Sub
		If m_Exit Then Exit Sub
		With lstVariable
			If .SelectedIndex = -1 Then Exit Sub
			With DirectCast(DirectCast(.SelectedItem, Variable).DataObject, CodeData)
				' Each combo item is an XData whose Data holds the alignment enum value that is
				' stored.
				If sender Is cboHorizontalAlignment Then .HorizontalAlignment = CType(CType(cboHorizontalAlignment.SelectedItem, XData).Data, CellHorizontalAlignment) _
				Else .VerticalAlignment = CType(CType(cboVerticalAlignment.SelectedItem, XData).Data, CellVerticalAlignment)
			End With
		End With
	End Sub

	Private Sub chkHidden_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkHidden.CheckedChanged
		If m_Loading Then Exit Sub
		If m_Exit Then Exit Sub
		With lstVariable
			If .SelectedIndex = -1 Then Exit Sub
			DirectCast(DirectCast(.SelectedItem, Variable).DataObject, CodeData).Hidden = chkHidden.Checked
		End With
	End Sub
	
	Private Sub chkPageBreak_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPageBreak.CheckedChanged
		If m_Loading Then Exit Sub
		If m_Exit Then Exit Sub
		With lstVariable
			If .SelectedIndex = -1 Then Exit Sub
			DirectCast(DirectCast(.SelectedItem, Variable).DataObject, CodeData).PageBreak = chkPageBreak.Checked
		End With
	End Sub
	
	Private Sub txtColWidth_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtColWidth.Leave
		If m_Loading Then Exit Sub
		If m_Exit Then Exit Sub
		With lstVariable
			If .SelectedIndex = -1 Then Exit Sub
			Try
				With txtColWidth
					DirectCast(DirectCast(lstVariable.SelectedItem, Variable).DataObject, CodeData).ColWidth = CVal(.Text.Trim())
					' The box is rewritten with the converted value, so it shows the number as
					' stored.
					.Text = CVal(.Text.Trim()).ToString()
				End With
			Catch ex As Exception
			End Try
		End With
	End Sub

	Private Sub lstOld2New_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstOld2New.SelectedIndexChanged
		If m_Loading Then Exit Sub
		With lstOld2New
			' With no mapping selected, CleanOld2New resets the editor fields.
			If .SelectedIndex = -1 Then CleanOld2New() : Exit Sub
			With CType(.SelectedItem, Old2NewValue)
				txtOld2NewNewValue.Text = .NewValue
				txtOld2NewOldValueUpper.Text = .UpperValue
				txtOld2NewOldValueLower.Text = .LowerValue
				' A two-valued entry is a lower-to-upper range, so the upper box is shown only for
				' it; the cmdTo caption shows which mode the entry is in.
				txtOld2NewOldValueUpper.Visible = .TwoValued
				cmdTo.Text = CStr(IIf(.TwoValued, "&<<", "&>>"))
			End With
		End With
	End Sub

	Private Sub cmdOld2NewAddValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOld2NewAddValue.Click
		With lstVariable
			If .SelectedIndex = -1 Then Exit Sub
			Dim NewValue As String = txtOld2NewNewValue.Text.Trim()
			Dim LowerValue As String = txtOld2NewOldValueLower.Text.Trim()
			Dim UpperValue As String = txtOld2NewOldValueUpper.Text.Trim()
			Dim IsNumeric As Boolean = DirectCast(.SelectedItem, Variable).IsNumeric
			' The visibility of the upper box acts as the range-or-single mode flag for the new
			' entry.
			Dim TwoValued As Boolean = txtOld2NewOldValueUpper.Visible
			If NewValue = "" Then Exit Sub
			If TwoValued Then
				If Not IsNumeric Then MsgBox(VstResources.mainres.GetString("select.numeric"), MsgBoxStyle.Information) : lstVariable.Focus() : Exit Sub
				' Ranges are allowed only for numeric variables, and either end may be left blank;
				' lower 10 with upper 5 is rejected, while lower 10 with a blank upper passes.
				If LowerValue <> "" And UpperValue <> "" And Val(LowerValue) > Val(UpperValue) Then _
				MsgBox(localres.GetString("coding.singlevalue.lower<upper"), MsgBoxStyle.Information) : txtOld2NewOldValueLower.Focus() : Exit Sub
				' Val normalises each bound, so "007" is stored as "7".
				If LowerValue <> "" Then LowerValue = Val(LowerValue).ToString()
				If UpperValue <> "" Then UpperValue = Val(UpperValue).ToString()
			Else
				' A single-value mapping needs its old value in the lower box.
				If LowerValue = "" Then
					MsgBox(VstResources.mainres.GetString("value.missing"), MsgBoxStyle.Information)
					txtOld2NewOldValueLower.Focus()
					Exit Sub
				End If
			End If
			With DirectCast(DirectCast(.SelectedItem, Variable).DataObject, CodeData)
				ListBoxAddItem(New Old2NewValue(LowerValue, UpperValue, NewValue, .Variable.CellType, TwoValued), lstOld2New, .Old2NewValues, False, False, False)
			End With
			' Calling the selection handler directly refreshes the editor from whatever is now
			' selected, or clears it when nothing is.
			lstOld2New_SelectedIndexChanged(Nothing, Nothing)
			txtOld2NewOldValueLower.Focus()
		End With
	End Sub

	Private Sub cmdOld2NewChangeValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOld2NewChangeValue.Click
		With lstVariable
			If .SelectedIndex = -1 Then Exit Sub
			If lstOld2New.SelectedIndex = -1 Then Exit Sub
			With DirectCast(DirectCast(.SelectedItem, Variable).DataObject, CodeData)
				' The changed entry is rebuilt from the current editor boxes and the variable's
				' cell type, replacing the selected one.
				Dim Old2NewValue As New Old2NewValue(txtOld2NewOldValueLower.Text, txtOld2NewOldValueUpper.Text, txtOld2NewNewValue.Text, .Variable.CellType, txtOld2NewOldValueUpper.Visible)
				ListBoxChangeItem(Old2NewValue, lstOld2New, .Old2NewValues, False)
			End With
			lstOld2New_SelectedIndexChanged(Nothing, Nothing)
			txtOld2NewOldValueLower.Focus()
		End With
	End Sub

	Private Sub cmdOld2NewRemoveValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOld2NewRemoveValue.Click
		With lstVariable
			If .SelectedIndex = -1 Then Exit Sub
			If lstOld2New.SelectedIndex = -1 Then Exit Sub
			With DirectCast(DirectCast(.SelectedItem, Variable).DataObject, CodeData)
				ListBoxRemoveItem(lstOld2New, .Old2NewValues, False)
			End With
			lstOld2New_SelectedIndexChanged(Nothing, Nothing)
			txtOld2NewOldValueLower.Focus()
		End With
	End Sub
	
	''' <summary>
	''' Leaving any of these entry boxes gives Enter back to cmdOK.
	''' </summary>
	Private Sub txtNum2CatCutPoint_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCat2NumBoolean.Leave, txtCat2NumFuzzy.Leave, txtNum2CatEqualRange.Leave, txtNum2CatCutPoint.Leave, txtOld2NewNewValue.Leave, txtNum2CatSingleValue.Leave
		AcceptButton = cmdOK
	End Sub
	
	Private Sub lstNum2CatSingleValue_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstNum2CatSingleValue.SelectedIndexChanged
		With lstNum2CatSingleValue
			If .SelectedIndex = -1 Then Exit Sub
			txtNum2CatSingleValue.Text = .SelectedItem.ToString()
			txtNum2CatSingleValue.Focus()
		End With
	End Sub
	
	''' <summary>
	''' The scroll bar is used as an up/down mover: only the direction counts, found by comparing
	''' NewValue with the current Value, and no move happens when they are equal.
	''' </summary>
	Private Sub vsbNum2CatSingleValue_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles vsbNum2CatSingleValue.Scroll
		With lstVariable
			If .SelectedIndex = -1 Then Exit Sub
			If m_Exit Then Exit Sub
			With lstNum2CatSingleValue
				If .SelectedIndex = -1 Then Exit Sub
				If e.NewValue = vsbNum2CatSingleValue.Value Then Exit Sub
				Dim Down As Boolean = e.NewValue > vsbNum2CatSingleValue.Value
				ListBoxMoveItem(Down, lstNum2CatSingleValue, DirectCast(DirectCast(lstVariable.SelectedItem, Variable).DataObject, CodeData).Num2CatSingleValues)
			End With
		End With
	End Sub

	Private Sub vsbOld2New_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles vsbOld2New.Scroll
		With lstVariable
			If .SelectedIndex = -1 Then Exit Sub
			If m_Exit Then Exit Sub
			With lstOld2New
				If .SelectedIndex = -1 Then Exit Sub
				If e.NewValue = vsbOld2New.Value Then Exit Sub
				Dim Down As Boolean = e.NewValue > vsbOld2New.Value
				ListBoxMoveItem(Down, lstOld2New, DirectCast(DirectCast(lstVariable.SelectedItem, Variable).DataObject, CodeData).Old2NewValues)
			End With
		End With
	End Sub
	
	''' <summary>
	''' Typing a cut point makes Enter trigger the add button instead of OK.
	''' </summary>
	Private Sub txtNum2CatCutPoint_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNum2CatCutPoint.KeyPress
		AcceptButton = cmdNum2CatAddCutPoint
	End Sub
	
	''' <summary>
	''' Boolean names are seeded only the first time; the activated flag then keeps the user's edits
	''' on later visits before the list is refilled.
	''' </summary>
	Private Function FillCat2NumBoolean(ByRef Data As CodeData) As Boolean
		With Data
			If Not .Cat2NumBooleanActivated Then InitializeCat2NumBooleanNames(Data)
			.Cat2NumBooleanActivated = True
			lstCat2NumBoolean.Items.Clear()
			Dim Value As String
			For Each Value In .Cat2NumBooleanValues
				lstCat2NumBoolean.Items.Add(Value)
			Next Value
		End With
	End Function
	
	''' <summary>
	''' Same seed-once pattern as the Boolean list, applied to the fuzzy values.
	''' </summary>
	Private Function FillCat2NumFuzzy(ByRef Data As CodeData) As Boolean
		With Data
			If Not .Cat2NumFuzzyActivated Then InitializeCat2NumFuzzyValues(Data)
			.Cat2NumFuzzyActivated = True
			lstCat2NumFuzzy.Items.Clear()
			Dim Value As XDataCoding.FuzzyValue
			For Each Value In .Cat2NumFuzzyValues
				lstCat2NumFuzzy.Items.Add(Value)
			Next Value
		End With
	End Function
	
	''' <summary>
	''' Cut points are seeded from the column's minimum and maximum only on first activation.
	''' </summary>
	Private Function FillNum2CatCutPoint(ByRef Data As CodeData) As Boolean
		With Data
			If Not .Num2CatPointsActivated Then InitializeNum2CatCutPoints(Data)
			.Num2CatPointsActivated = True
			lstNum2CatCutPoint.Items.Clear()
			Dim Value As String
			For Each Value In .Num2CatCutPoints
				lstNum2CatCutPoint.Items.Add(Value)
			Next Value
		End With
	End Function
	
	''' <summary>
	''' Single values have no seeding step; the list simply mirrors the stored collection.
	''' </summary>
	Private Function FillNum2CatSingle(ByRef Data As CodeData) As Boolean
		With Data
			lstNum2CatSingleValue.Items.Clear()
			Dim Value As String
			For Each Value In .Num2CatSingleValues
				lstNum2CatSingleValue.Items.Add(Value)
			Next Value
		End With
	End Function
	
	Private Function FillOld2NewValue(ByRef Data As CodeData) As Boolean
		lstOld2New.Items.Clear()
		With Data
			Dim Value As XDataCoding.Old2NewValue
			For Each Value In .Old2NewValues
				lstOld2New.Items.Add(Value)
			Next Value
			' An empty mapping list also clears the editor fields.
			If .Old2NewValues.Count = 0 Then CleanOld2New()
		End With
	End Function
	
	''' <summary>
	''' Boolean coding gets one target name per Boolean value; other methods keep exactly one name,
	''' which defaults to "C_" plus the column label cut to 64 characters, so a column labelled Age
	''' gives C_Age.
	''' </summary>
	Private Function UpdateTargetNames(ByRef Data As CodeData, Optional ByVal Index As Integer = 0) As Boolean
		Try
			With Data
				Dim Target As String
				If .RecodeType = CodingMethod.Cat2NumBoole Then
					.TargetNames.Clear()
					For Each Target In .Cat2NumBooleanValues
						.TargetNames.Add(Target)
					Next Target
				Else
					With .TargetNames
						' With exactly one existing name, that name is kept, so a name the user
						' typed survives; more than one is cleared and replaced by the default.
						If .Count > 1 Then .Clear()
						If .Count = 0 Then .Add(Strings.Left("C_" & CType(VstResources.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.Columns(Data.Variable.ColumnIndex).Label, 64))
					End With
				End If
				cboTargetName.Items.Clear()
				For Each Target In .TargetNames
					cboTargetName.Items.Add(Target)
				Next Target
				With cboTargetName
					' The combo box is made taller when it holds several target names.
					If .Items.Count > 1 Then .Height = 52 _
					Else .Height = 21
					If .Items.Count > 0 Then .SelectedIndex = Index
				End With
			End With
		Catch ex As Exception : VstResources.SetMessage(ex)
		End Try
	End Function

	''' <summary>
	''' Finds the column's minimum and maximum by adding a temporary row, writing MIN and then MAX
	''' formulas over all the original rows, reading each result and removing the row again.
	''' </summary>
	Private Function InitializeNum2CatCutPoints(ByVal Data As CodeData) As Boolean
		With lstVariable
			If .SelectedIndex = -1 Then Exit Function
			If Not Data.Variable.IsNumeric Then Exit Function
			Dim iCol As Integer = Data.Variable.ColumnIndex
			Dim Max As Double, Min As Double
			Try
				With CType(VstResources.fMainForm.ActiveMdiChild, frmBook).vspBook
					.SuspendLayout()
					With .ActiveSheet
						.RowCount += 1
						Dim index As Integer = .RowCount - 1
						Dim columnauto As String = .GetColumnAutoText(iCol)
						' index equals the old row count, so with 100 data rows the formula covers
						' rows 1 to 100 in the column's letter notation, and the temporary row
						' itself is not included.
						.Cells(index, iCol).Formula = "MIN(" & columnauto & "1:" & columnauto & index.ToString() & ")"
						Min = Val(.GetValue(index, iCol))
						.Cells(index, iCol).Formula = "MAX(" & columnauto & "1:" & columnauto & index.ToString() & ")"
						Max = Val(.GetValue(index, iCol))
						.RowCount -= 1
					End With
					.ResumeLayout()
				End With
				With DirectCast(DirectCast(lstVariable.SelectedItem, Variable).DataObject, CodeData).Num2CatCutPoints
					' The three cut points are the minimum, the midpoint and the maximum; for a
					' minimum of 10 and a maximum of 30 they are 10, 20 and 30.
					.Clear()
					.Add(Min.ToString)
					.Add(((Max + Min) / 2).ToString)
					.Add(Max.ToString)
				End With
			Catch ex As Exception : VstResources.SetMessage(ex)
			End Try
		End With
	End Function
	
#End Region
	
End Class
