' Builds a new sheet from two existing sheets, either stacking their rows or placing their columns
' side by side, and inserts it into a chosen or newly created book. Load fills the three book
' lists from the open book windows. Choosing a book fills its sheet list, and once both source
' sheets are chosen, their non-empty columns fill the column list as MergeData items tagged 0 or
' 1. The OK handler reads these selections, copies cell values through clip strings, then inserts
' and activates the new sheet and refreshes the tree and right pane.
Option Strict Off
Option Explicit On 
Public Class frmSheetMerge
	
	Public Sub New()
		MyBase.New()
		
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		
	End Sub
	
	Private localres As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSheetMerge))
	''' <summary>
	''' Compared during Load to preselect this book in all three book lists, so it must be set
	''' before the form loads.
	''' </summary>
	Public ActiveBook As frmBook
	Private m_HelpTopic As String = "index.html"
	
	''' <summary>
	''' Column list item that remembers which source sheet (0 or 1) it came from; Source indexes the
	''' srcSheet array in cmdOK_Click.
	''' </summary>
	Private Class MergeData
		Inherits Variable
		
		Private m_Source As Integer
		Public ReadOnly Property Source() As Integer
			Get
				Return m_Source
			End Get
		End Property
		
		Public Sub New(ByVal Column As FarPoint.Win.Spread.Column, ByVal Parent As Sheet, ByVal Index As Integer)
			MyBase.New(Column, Parent)
			m_Source = Index
		End Sub
	End Class
	
	Private Sub frmSheetMerge_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		cboBook.DisplayMember = "Text"
		cboBook1.DisplayMember = "Text"
		cboBook2.DisplayMember = "Text"
		cboSheet.DisplayMember = "Text"
		cboSheet1.DisplayMember = "Text"
		cboSheet2.DisplayMember = "Text"
		lstColumn.DisplayMember = "Text"
		
		Dim idx As Integer
		Dim frm As Form
		' Each Items.Add raises SelectedIndexChanged on a selection, which fills the matching
		' sheet list.
		For Each frm In fMainForm.MdiChildren
			If TypeOf frm Is frmBook Then
				idx = cboBook.Items.Add(New XData(frm, frm.Text.Replace("*", "")))
				idx = cboBook1.Items.Add(New XData(frm, frm.Text.Replace("*", "")))
				idx = cboBook2.Items.Add(New XData(frm, frm.Text.Replace("*", "")))
				If frm Is ActiveBook Then
					cboBook.SelectedIndex = idx
					cboBook1.SelectedIndex = idx
					cboBook2.SelectedIndex = idx
				End If
			End If
		Next frm
		
		' Added after the loop so the indexes chosen above still point at real books; its Nothing
		' data means a new book will be created.
		cboBook.Items.Add(New XData(Nothing, mainRes.GetString("data.destination.new")))
		' The destination sheet list ends with the append entry, so this selects appending by
		' default; with no preselected book the list is empty and this sets -1.
		cboSheet.SelectedIndex = cboSheet.Items.Count - 1
		
		lstColumn.CheckOnClick = optCheckOnClickVariable
	End Sub
	
	Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
		Dim book As frmBook = CType(CType(cboBook.SelectedItem, XData).Data, frmBook)
		Dim temp As New FarPoint.Win.Spread.SheetView
		Dim srcSheet(1) As FarPoint.Win.Spread.SheetView
		Dim arrName(1) As ArrayList
		Dim i, j As Integer
		
		srcSheet(0) = New FarPoint.Win.Spread.SheetView
		srcSheet(1) = New FarPoint.Win.Spread.SheetView
		
		srcSheet(0) = CType(CType(cboSheet1.SelectedItem, XData).Data, FarPoint.Win.Spread.SheetView)
		srcSheet(1) = CType(CType(cboSheet2.SelectedItem, XData).Data, FarPoint.Win.Spread.SheetView)
		
		arrName(0) = New ArrayList
		arrName(1) = New ArrayList
		
		' Only non-empty columns count, so arrName(i).Count is each sheet's used column width.
		For i = 0 To 1
			For j = 0 To srcSheet(i).NonEmptyColumnCount - 1
				arrName(i).Add(srcSheet(i).Columns(j).Label)
			Next j
		Next i
		
		'Create a new data book for the new sheet if required
		If book Is Nothing Then
			book = fMainForm.NewDataBook(False, 0)
		End If
		
		'Get the insertion index for the new sheet
		Dim idx As Integer
		If cboSheet.SelectedIndex = -1 OrElse CType(cboSheet.SelectedItem, XData).Data Is Nothing Then
			'New sheet to be appended to the end
			idx = book.vspBook.Sheets.Count
		Else
			'New sheet to be inserted at the specified index
			idx = STAT.GetSheetIndex(book.vspBook.Sheets, CType(CType(cboSheet.SelectedItem, XData).Data, FarPoint.Win.Spread.SheetView).SheetName)
		End If
		
		Try
			Cursor.Current = Cursors.WaitCursor
			
			With temp
				.SheetName = STAT.SheetGetFreeName(book.vspBook.Sheets)
				.ColumnCount = srcSheet(0).NonEmptyColumnCount + srcSheet(1).NonEmptyColumnCount
				
				' Row merge: the first sheet's rows come first, then the second sheet's rows go
				' below them, matched to columns by label.
				If exbMerge.SelectedGroup.Key = "grpMergeByRow" Then
					.RowCount = srcSheet(0).NonEmptyRowCount + srcSheet(1).NonEmptyRowCount
					' Copies the first column header row, which holds the labels, from the first
					' source sheet.
					.ColumnHeader.SetClip(0, -1, 1, -1, srcSheet(0).ColumnHeader.GetClipValue(0, -1, 1, -1))
					.SetClipValue(-1, -1, -1, -1, srcSheet(0).GetClipValue(0, -1, srcSheet(0).NonEmptyRowCount, -1))
					If chkSaveColumnType.Checked Then
						For i = 0 To arrName(0).Count - 1
							.Columns(i).CellType = srcSheet(0).Columns(i).CellType
						Next
					End If
					
					For j = 0 To arrName(1).Count - 1
						' A label shared with the first sheet reuses that column. For example,
						' with first-sheet labels A,B and second-sheet labels B,C, B's values go
						' under column 1 and C opens a new column.
						If arrName(0).Contains(arrName(1)(j)) Then
							i = arrName(0).IndexOf(arrName(1)(j))
						Else
							.Columns(.NonEmptyColumnCount).Label = arrName(1)(j).ToString
							i = .NonEmptyColumnCount
							If chkSaveColumnType.Checked Then
								.Columns(i).CellType = srcSheet(1).Columns(j).CellType
							End If
						End If
						' Writes the column's values starting at the row just after the first
						' sheet's data.
						.SetClipValue(srcSheet(0).NonEmptyRowCount, i, srcSheet(1).NonEmptyRowCount, 1, srcSheet(1).GetClipValue(-1, j, -1, 1))
					Next j
					.ColumnCount = .NonEmptyColumnCount
				Else
					.RowCount = System.Math.Max(srcSheet(0).NonEmptyRowCount, srcSheet(1).NonEmptyRowCount)
					' When every item is checked, both sheets are copied whole instead of column
					' by column.
					If lstColumn.CheckedItems.Count = lstColumn.Items.Count Then
						'Append all the columns
						.SetClipValue(-1, -1, -1, -1, srcSheet(0).GetClipValue(0, 0, srcSheet(0).NonEmptyRowCount, srcSheet(0).NonEmptyColumnCount))
						.SetClipValue(-1, srcSheet(0).NonEmptyColumnCount, -1, srcSheet(1).NonEmptyColumnCount, srcSheet(1).GetClipValue(0, 0, srcSheet(1).NonEmptyRowCount, srcSheet(1).NonEmptyColumnCount))
						For i = 0 To 1
							For j = 0 To arrName(i).Count - 1
								' The second sheet's columns are offset by the first sheet's
								' width, and labels get a source suffix. With 3 first-sheet
								' columns, second-sheet column 0 lands at index 3, and a label
								' such as Age becomes Age.2.
								.Columns(j + arrName(0).Count * i).Label = CStr(srcSheet(i).Columns(j).Label) & "." & (i + 1).ToString
								.Columns(j + arrName(0).Count * i).CellType = srcSheet(i).Columns(j).CellType
							Next
						Next
					Else
						Dim item As MergeData
						For Each item In lstColumn.CheckedItems
							' Each checked column goes to the next free index, so output order
							' follows the list order.
							.Columns(.NonEmptyColumnCount).CellType = srcSheet(item.Source).Columns(item.ColumnIndex).CellType
							.Columns(.NonEmptyColumnCount).Label = CStr(srcSheet(item.Source).Columns(item.ColumnIndex).Label) & "." & (item.Source + 1).ToString
							.SetClipValue(-1, .NonEmptyColumnCount, -1, 1, srcSheet(item.Source).GetClipValue(0, item.ColumnIndex, srcSheet(item.Source).NonEmptyRowCount, 1))
						Next item
						.ColumnCount = .NonEmptyColumnCount
					End If
				End If
			End With
			
			temp.Tag = New Summary(True)
			book.vspBook.Sheets.Insert(idx, temp)
			book.vspBook.ActiveSheet = temp
			book.Activate()
			book.Show()
			book.SetChange(True, book)
			
			VST.AddSheetTreeNodes(STAT.GetBookNodeFrom(book))
			UpdateRightPane(Nothing)
			
			Me.DialogResult = DialogResult.OK
		Catch ex As Exception
			' On failure the dialog still closes in Finally, returning Cancel after the message.
			SetMessage(ex)
			Me.DialogResult = DialogResult.Cancel
		Finally
			Me.Close()
			Cursor.Current = Cursors.Default
		End Try
	End Sub
	
	Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
		Me.DialogResult = DialogResult.Cancel
		Me.Close()
	End Sub
	
	Private Sub cboBook1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBook1.SelectedIndexChanged, cboBook2.SelectedIndexChanged, cboBook.SelectedIndexChanged
		' Shared by all three book lists. The new-book entry has Nothing data, which leaves its
		' sheet list empty.
		Dim book As frmBook = CType(CType(CType(sender, ComboBox).SelectedItem, XData).Data, frmBook)
		Dim combo As ComboBox = Me.cboSheet
		If sender Is Me.cboBook1 Then
			combo = Me.cboSheet1
		End If
		If sender Is Me.cboBook2 Then
			combo = Me.cboSheet2
		End If
		
		combo.Items.Clear()
		If Not book Is Nothing Then
			Dim idx As Integer
			Dim sht As FarPoint.Win.Spread.SheetView
			For Each sht In book.vspBook.Sheets
				idx = combo.Items.Add(New XData(sht, sht.SheetName))
				If sht Is book.vspBook.ActiveSheet Then
					combo.SelectedIndex = idx
				End If
			Next sht
			
			' Only the destination list gets the trailing append entry, whose Nothing data
			' cmdOK_Click treats as inserting at the end.
			If sender Is cboBook Then
				combo.Items.Add(New XData(Nothing, mainRes.GetString("data.destination.end")))
			End If
		End If
	End Sub
	
	Private Sub cboSheet1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSheet1.SelectedIndexChanged, cboSheet2.SelectedIndexChanged
		' Both source sheets must be chosen before the column list can be built.
		If cboSheet1.SelectedIndex = -1 OrElse cboSheet2.SelectedIndex = -1 Then Exit Sub
		
		lstColumn.SuspendLayout()
		lstColumn.Items.Clear()
		
		Dim sheetView As FarPoint.Win.Spread.SheetView = CType(CType(cboSheet1.SelectedItem, XData).Data, FarPoint.Win.Spread.SheetView)
		Dim book As frmBook = CType(CType(cboBook1.SelectedItem, XData).Data, frmBook)
		Dim s As Sheet = New Sheet(sheetView, book)
		
		Dim col As FarPoint.Win.Spread.Column
		With sheetView
			For Each col In .Columns
				' Stops at the first column past the last non-empty one, matching the widths used
				' in cmdOK_Click.
				If col.Index > .NonEmptyColumnCount - 1 Then Exit For
				' Items start checked, so by default every column is merged.
				lstColumn.Items.Add(New MergeData(col, s, 0), True)
			Next col
		End With
		
		sheetView = CType(CType(cboSheet2.SelectedItem, XData).Data, FarPoint.Win.Spread.SheetView)
		book = CType(CType(cboBook2.SelectedItem, XData).Data, frmBook)
		s = New Sheet(sheetView, book)
		With sheetView
			For Each col In .Columns
				If col.Index > .NonEmptyColumnCount - 1 Then Exit For
				lstColumn.Items.Add(New MergeData(col, s, 1), True)
			Next col
		End With
		
		lstColumn.ResumeLayout()
	End Sub
	
	Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
		hlpevent.Handled = True
		ShowHelpTopic(Me, m_HelpTopic)
	End Sub
End Class
