' Builds a new sheet from some of a source sheet's rows and inserts it into a chosen book, which
' is either an open book or a newly created one. Load lists every open frmBook child of the main
' window in both book combos. Picking a book or sheet in a combo sets fromBook/fromSheetView or
' m_toBook/m_toSheetView, and cmdOK_Click reads only those fields. OK copies column labels and
' cell types, then copies rows in one of three modes: the selected rows, all rows, or the rows
' where a filter formula is true. Option Strict Off lets the late-bound SelectedItem.Data reads
' and the Boolean test of a cell value compile.
Option Strict Off
Option Explicit On 
Imports FarPoint.Win.Spread.CellType
Imports Infragistics.Win.UltraWinTree
Public Class frmSheetSubset

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

	'---------------------------------------------------------------------------------------------------
	Dim localres As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSheetSubset))
	Public fromBook As frmBook, fromSheetView As FarPoint.Win.Spread.SheetView
	''' <summary>
	''' fromBook is still Nothing when this initializer runs, so m_toBook starts as Nothing until
	''' the destination combo selects a book.
	''' </summary>
	Private m_toBook As frmBook = fromBook, m_toSheetView As FarPoint.Win.Spread.SheetView
	Private Sub frmSheetSubset_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim f As Form, i4 As Integer
		cboFromDataBook.DisplayMember = "Text"
		cboFromSheet.DisplayMember = "Text"
		cboToDataBook.DisplayMember = "Text"
        cboToSheet.DisplayMember = "Text"

		' Setting SelectedIndex raises the SelectedIndexChanged handlers, which fill the sheet
		' combos; if no child is fromBook, nothing is selected and OK will create a new book.
		For Each f In VST.fMainForm.MdiChildren
            If TypeOf f Is frmBook Then
                i4 = cboFromDataBook.Items.Add(New XData(f, f.Text.Replace("*", "")))
                i4 = cboToDataBook.Items.Add(New XData(f, f.Text.Replace("*", "")))
                If f Is fromBook Then
                    cboFromDataBook.SelectedIndex = i4
                    cboToDataBook.SelectedIndex = i4
                End If
            End If
		Next

		'fill the data table combo boxes
        cboToDataBook.Items.Add(New XData(Nothing, VST.mainres.GetString("data.destination.new")))
    End Sub
    '=================================================================================
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim newView As New FarPoint.Win.Spread.SheetView() 'FarPoint.Win.Spread.SheetView
        Dim col As FarPoint.Win.Spread.Column, i2 As Integer
        Dim strFormula As String


        ' Nothing means the "new" destination entry was chosen or no book was ever selected.
        If m_toBook Is Nothing Then
            m_toBook = VST.fMainForm.NewDataBook(False, 0)
        End If
        Dim toSheetIndex As Integer
        ' A Nothing sheet (the "end" entry) appends after the last sheet; otherwise the new sheet
        ' is inserted at the chosen sheet's index, ahead of it.
        If m_toSheetView Is Nothing Then
            toSheetIndex = m_toBook.vspBook.Sheets.Count
        Else
            toSheetIndex = STAT.GetSheetIndex(m_toBook.vspBook.Sheets, m_toSheetView.SheetName)
        End If
        Try
            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
            'copy the columns
            newView.ColumnCount = fromSheetView.NonEmptyColumnCount
            ' Only columns up to NonEmptyColumnCount are copied, so trailing empty columns are
            ' dropped.
            For i2 = 0 To fromSheetView.NonEmptyColumnCount - 1
                'makesure the column fit
                newView.Columns(i2).Label = fromSheetView.Columns(i2).Label
                newView.Columns(i2).CellType = fromSheetView.Columns(i2).CellType
            Next

            ' Only a first selection whose ColumnCount is -1 passes; any Exit Sub here still runs
            ' the Finally block, which closes the dialog.
            If rdbSubsetSelectedRows.Checked Then
                'see if there is any selection
                If fromSheetView.GetSelection(0) Is Nothing OrElse _
                    fromSheetView.GetSelection(0).ColumnCount <> -1 Then
                    MsgBox(VST.mainres.GetString("sheet.column.count=0"), MsgBoxStyle.Exclamation)
                    Exit Sub
                End If

                'copy the selected range as columns
                newView.RowCount = fromSheetView.NonEmptyRowCount
                'copy ranges of data
                For Each col In newView.Columns
                    ' The cell types are copied again for every column of the new view before the
                    ' selected rows are pasted at row 0.
                    col.CellType = fromSheetView.Columns(col.Index).CellType
                Next
                'now copy the rows
                newView.SetClipValue(0, -1, fromSheetView.GetSelections()(0).RowCount, -1, fromSheetView.GetClipValue(fromSheetView.GetSelections()(0).Row, -1, fromSheetView.GetSelections()(0).RowCount, -1))
            ElseIf rdbSubsetAllRows.Checked Then
                ' All rows go in one clip copy, with -1 for every row and column argument.
                newView.RowCount = fromSheetView.NonEmptyRowCount
                'now copy the rows
                newView.SetClipValue(-1, -1, -1, -1, fromSheetView.GetClipValue(-1, -1, -1, -1))
            Else
                'specific columns
                strFormula = STAT.FormulaIsValid(fromSheetView, txtSubset)
                ' FormulaIsValid returns Nothing for a formula it rejects, and the dialog then
                ' closes without a new sheet.
                If strFormula Is Nothing Then Exit Sub
                'add additional column
                fromSheetView.ColumnCount += 1
                newView.RowCount = fromSheetView.NonEmptyRowCount
                ' With 5 used columns, the temporary formula column is index 5 and is never
                ' copied, because newView has only 5 columns.
                Dim index2 As Integer = fromSheetView.ColumnCount - 1, rowcount As Integer = fromSheetView.NonEmptyRowCount
                fromSheetView.Columns(index2).Formula = strFormula
                For i2 = 0 To rowcount - 1
                    ' Each row whose formula value converts to True is appended at newView's first
                    ' empty row. For example, if rows 3 and 7 match, they land at rows 0 and 1.
                    If fromSheetView.GetValue(i2, index2) Then
                        'copy the data to new sheet
                        newView.SetClipValue(newView.NonEmptyRowCount, -1, 1, -1, fromSheetView.GetClipValue(i2, -1, 1, -1))
                    End If
                Next
                'delete the column (the new sheet, as wide as the used columns, never got it)
                fromSheetView.ColumnCount -= 1
                ' Trims the rows preset from the source count down to the rows that were actually
                ' copied.
                newView.RowCount = newView.NonEmptyRowCount

                'no data in the new sheet, delete it
                If newView.NonEmptyRowCount = 0 Then
                    MsgBox(VST.mainres.GetString("sheet.column.count=0"), MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            End If

            ' The name comes from the destination's sheet collection, so it doesn't clash with the
            ' sheets already in the target book.
            newView.SheetName = STAT.SheetGetFreeName(m_toBook.vspBook.Sheets)
            newView.Tag = New Summary(True)
            ' Inserting at toSheetIndex shifts the sheet that was at that index one place to the
            ' right.
            m_toBook.vspBook.Sheets.Insert(toSheetIndex, newView)

            m_toBook.vspBook.ActiveSheet = newView
            m_toBook.Activate()
            m_toBook.Show()
            ' Marks the destination as changed, then rebuilds its sheet nodes in the tree so the
            ' new sheet appears there.
            m_toBook.SetChange(True, m_toBook)
            VST.AddSheetTreeNodes(STAT.GetBookNodeFrom(m_toBook))
            STAT.UpdateRightPane(Nothing)
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As System.Exception
            ' Any failure is reported and the dialog returns Cancel; sheets already inserted are
            ' not removed.
            VST.SetMessage(ex)
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Finally
            ' Runs after success, failure, or an early Exit Sub, so the dialog always closes and
            ' the cursor is restored.
            Me.Close()
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

    '=================================================================================
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    '=================================================================================
    Private Sub cboFromDataBook_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFromDataBook.SelectedIndexChanged
        ' fromSheetView is reset to the book's active sheet, which replaces any sheet the caller
        ' set before showing the dialog.
        fromBook = cboFromDataBook.SelectedItem.Data
        fromSheetView = fromBook.vspBook.ActiveSheet
        cboFromSheet.Items.Clear()
        Dim sh As FarPoint.Win.Spread.SheetView, i4 As Integer
        For Each sh In fromBook.vspBook.Sheets
            i4 = cboFromSheet.Items.Add(New XData(sh, sh.SheetName))
            If sh Is fromSheetView Then cboFromSheet.SelectedIndex = i4
        Next
    End Sub

    '=================================================================================
    Private Sub cmdFormulaEditor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFormulaEditor.Click
        ' The editor works on the current source book and sheet, and an accepted formula goes into
        ' txtSubset.
        Dim fEditor As frmFormula = New frmFormula

        With fEditor
            .FormulaEditor = True
            .Book = Me.fromBook
            .SheetView = Me.fromSheetView
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtSubset.Text = .FormulaText
            End If
        End With
    End Sub

    '=================================================================================
    Private Sub txtSubset_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSubset.TextChanged
        ' Any edit, including text from the formula editor, selects the formula mode, which
        ' cmdOK_Click takes when neither row option is checked.
        rdbSubsetRowsWith.Checked = True
    End Sub

    '=================================================================================
    Private Sub cboToDataBook_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboToDataBook.SelectedIndexChanged
        cboToSheet.Items.Clear()
        m_toSheetView = Nothing
        ' The "new" entry carries Nothing, which leaves the sheet combo empty and makes OK create
        ' a book.
        m_toBook = cboToDataBook.SelectedItem.Data
        If Not m_toBook Is Nothing Then
            m_toSheetView = m_toBook.vspBook.ActiveSheet
            Dim sh As FarPoint.Win.Spread.SheetView, i4 As Integer
            For Each sh In m_toBook.vspBook.Sheets
                i4 = cboToSheet.Items.Add(New XData(sh, sh.SheetName))
                If sh Is m_toSheetView Then cboToSheet.SelectedIndex = i4
            Next
            ' The trailing "end" entry carries Nothing, so picking it makes OK append the sheet.
            cboToSheet.Items.Add(New XData(Nothing, VST.mainres.GetString("data.destination.end")))
        End If
    End Sub

    '=================================================================================
    Private Sub cboToSheet_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboToSheet.SelectedIndexChanged
        ' Nothing here means append, and any other value means insert before this sheet.
        m_toSheetView = cboToSheet.SelectedItem.Data
    End Sub

	'=================================================================================
	Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
		' Marking the event handled stops it from being passed on to the parent control.
		hlpevent.Handled = True
		STAT.ShowHelpTopic(Me, m_HelpTopic)
	End Sub
	Private m_HelpTopic As String = "SubsetDataSheet.html"
	'=================================================================================
    
End Class
