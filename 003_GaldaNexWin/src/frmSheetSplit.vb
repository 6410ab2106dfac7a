''' <summary>
''' A dialog that splits one sheet into several new sheets, one for each distinct value of a chosen
''' group column, and inserts them into an existing or new destination book. Load fills both book
''' lists from the open frmBook windows. Each selection change cascades: book to sheet list, and
''' source sheet to the group-column list. cmdOK_Click then builds the empty sheets and copies each
''' source row into the sheet for its value. It inserts them at the chosen destination sheet's
''' position, or appends them.
''' </summary>
Public Class frmSheetSplit
    Private localres As New System.Resources.ResourceManager(GetType(frmSheetSplit))
    Public fromBook As frmBook
    Public fromSheetView As FarPoint.Win.Spread.SheetView
    Public fromColumn As FarPoint.Win.Spread.Column
    ''' <summary>
    ''' At construction fromBook is still Nothing, so this starts as Nothing until
    ''' cboToDataBook_SelectedIndexChanged assigns the chosen book.
    ''' </summary>
    Private m_toBook As frmBook = fromBook
    Private m_toSheetView As FarPoint.Win.Spread.SheetView
    Private m_toColumn As FarPoint.Win.Spread.Column
    Private m_HelpTopic As String = "SplitSheet.html"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub frmSheetSplit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.cboFromDataBook.DisplayMember = "Text"
        Me.cboFromSheet.DisplayMember = "Text"
        Me.cboToDataBook.DisplayMember = "Text"
        Me.cboToSheet.DisplayMember = "Text"
        Me.cboGroupColumn.DisplayMember = "Text"
        Dim f As Form
        Dim i As Integer
        ' Setting SelectedIndex below raises the combo handlers, which fill the sheet and
        ' group-column lists for the preselected book.
        For Each f In VST.fMainForm.MdiChildren
            If TypeOf f Is frmBook Then
                i = Me.cboFromDataBook.Items.Add(New XData(f, f.Text.Replace("*", "")))
                i = Me.cboToDataBook.Items.Add(New XData(f, f.Text.Replace("*", "")))
                If f Is Me.fromBook Then
                    Me.cboFromDataBook.SelectedIndex = i
                    Me.cboToDataBook.SelectedIndex = i
                End If
            End If
        Next
        ' The "new book" entry carries Nothing as its data; cmdOK_Click treats a Nothing m_toBook
        ' as a request to create a book.
        Me.cboToDataBook.Items.Add(New XData(Nothing, VST.mainres.GetString("data.destination.new")))
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If Me.cboGroupColumn.SelectedIndex = -1 Then
            MsgBox(VST.mainres.GetString("field.missing"), CType(MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, MsgBoxStyle), Nothing)
            Me.cboGroupColumn.Focus()
        Else
            Dim groupCIdx As Integer, i As Integer, ii As Integer, names() As String
            Dim sheets(-1) As FarPoint.Win.Spread.SheetView
            Try
                groupCIdx = CType(Me.cboGroupColumn.SelectedItem, Variable).ColumnIndex
                Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                With fromSheetView
                    ' The whole group column is passed as clip text together with the used row
                    ' count; each returned name becomes one new sheet.
                    names = GetUniqueValues(.GetClipValue(-1, groupCIdx, -1, 1), .NonEmptyRowCount)
                End With
                ' Exit Sub still runs the Finally block, so the dialog closes without creating any
                ' sheets.
                If names.Length > 1024 Then
                    MsgBox(VST.mainres.GetString("level.count.overflow"), MsgBoxStyle.Critical)
                    Exit Sub
                End If
                Dim index As Integer
                If m_toBook Is Nothing Then m_toBook = VST.fMainForm.NewDataBook(False, 0)
                ' With no destination sheet, or with the "end" entry chosen, the sheets are
                ' appended. Otherwise they are inserted at the chosen sheet's position, ahead of
                ' it.
                If m_toSheetView Is Nothing Then
                    index = m_toBook.vspBook.Sheets.Count
                Else
                    index = GetSheetIndex(m_toBook.vspBook.Sheets, m_toSheetView.SheetName)
                End If
                ' Only the used columns are created, with labels and cell types copied from the
                ' source, so cell formats carry over.
                ReDim sheets(names.Length - 1)
                For i = 0 To names.Length - 1
                    sheets(i) = New FarPoint.Win.Spread.SheetView
                    sheets(i).ColumnCount = fromSheetView.NonEmptyColumnCount
                    sheets(i).RowCount = 0
                    sheets(i).Tag = New Summary(True)
                    sheets(i).SheetName = fromSheetView.SheetName & "." & names(i)
                    For ii = 0 To fromSheetView.NonEmptyColumnCount - 1
                        sheets(i).Columns(ii).Label = fromSheetView.Columns(ii).Label
                        sheets(i).Columns(ii).CellType = fromSheetView.Columns(ii).CellType
                    Next
                Next
                With fromSheetView
                    For i = 0 To .NonEmptyRowCount - 1
                        For ii = 0 To names.Length - 1
                            ' Values are compared as text. Each row goes only to the first
                            ' matching sheet, and a row whose text matches no name is not copied
                            ' (a blank cell gives "", which is never a name).
                            If Convert.ToString(.GetValue(i, groupCIdx)) = names(ii) Then
                                ' The new row is empty and the copied row is not, since its group
                                ' value matched a name. So NonEmptyRowCount is the new row's
                                ' index; after two copied rows, RowCount becomes 3 and the paste
                                ' lands on row 2.
                                sheets(ii).RowCount += 1
                                sheets(ii).SetClip(sheets(ii).NonEmptyRowCount, -1, 1, -1, .GetClipValue(i, -1, 1, -1))
                                Exit For
                            End If
                        Next
                    Next
                End With
                For i = 0 To names.Length - 1
                    SheetDeleteDuplicatedName(m_toBook, sheets(i).SheetName)
                    ' Position grows with i so the new sheets keep the order of names, clamped to
                    ' 0..Count (Count appends). Example: index 1, i 2, five sheets gives position 3.
                    m_toBook.vspBook.Sheets.Insert(Math.Max(Math.Min(index + i, m_toBook.vspBook.Sheets.Count), 0), sheets(i))
                Next
                ' With no names the array is empty, so this access throws; the Catch then reports
                ' the error and cancels.
                m_toBook.vspBook.ActiveSheet = sheets(0)
                m_toBook.Show()
                m_toBook.Activate()
                m_toBook.SetChange(True, m_toBook)
                VST.AddSheetTreeNodes(STAT.GetBookNodeFrom(m_toBook))
                UpdateRightPane(Nothing)
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Catch ex As Exception
                ' Sheets already inserted before a failure stay in the destination book.
                SetMessage(ex)
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Finally
                ' The dialog closes in every path through the Try, including the overflow exit and
                ' errors.
                Me.Close()
                Cursor.Current = Cursors.Default
            End Try
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cboFromSheet_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFromSheet.SelectedIndexChanged
        fromSheetView = CType(Me.cboFromSheet.SelectedItem, XData).Data
        ' The active column is used only to preselect a matching entry in the group-column list.
        fromColumn = fromSheetView.ActiveColumn
        Dim s As New Sheet(fromSheetView, fromBook), i As Integer, vbox As FarPoint.Win.Spread.Column, v As Variable
        Me.cboGroupColumn.Items.Clear()
        With fromSheetView
            For Each vbox In .Columns
                ' Columns past the used range are not offered as group columns.
                If vbox.Index > .NonEmptyColumnCount - 1 Then Exit For
                v = New Variable(vbox, s)
                i = Me.cboGroupColumn.Items.Add(v)
                ' Matching is by label, so if labels repeat, the last matching column ends up
                ' selected.
                If vbox.Label = fromColumn.Label Then _
                    Me.cboGroupColumn.SelectedIndex = i
            Next
        End With
    End Sub

    Private Sub cboFromDataBook_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFromDataBook.SelectedIndexChanged
        fromBook = CType(Me.cboFromDataBook.SelectedItem, XData).Data
        ' The book's active sheet is chosen first, so the loop below selects it and triggers the
        ' sheet handler.
        fromSheetView = fromBook.vspBook.ActiveSheet
        fromColumn = fromSheetView.ActiveColumn
        Me.cboFromSheet.Items.Clear()
        Dim vss As FarPoint.Win.Spread.SheetView, i As Integer
        For Each vss In fromBook.vspBook.Sheets
            i = Me.cboFromSheet.Items.Add(New XData(vss, vss.SheetName))
            If vss Is fromSheetView Then Me.cboFromSheet.SelectedIndex = i
        Next
    End Sub

    Private Sub cboToDataBook_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboToDataBook.SelectedIndexChanged
        Me.cboToSheet.Items.Clear()
        ' Cleared first so that the "new book" entry leaves both destination fields as Nothing.
        m_toSheetView = Nothing
        m_toBook = CType(Me.cboToDataBook.SelectedItem, XData).Data
        If Not m_toBook Is Nothing Then
            m_toSheetView = m_toBook.vspBook.ActiveSheet
            m_toColumn = m_toSheetView.ActiveColumn
            Dim vss As FarPoint.Win.Spread.SheetView, i As Integer
            For Each vss In m_toBook.vspBook.Sheets
                i = Me.cboToSheet.Items.Add(New XData(vss, vss.SheetName))
                If vss Is m_toSheetView Then Me.cboToSheet.SelectedIndex = i
            Next
            ' This entry's Nothing data makes cmdOK_Click append the new sheets after all existing
            ' ones.
            Me.cboToSheet.Items.Add(New XData(Nothing, VST.mainres.GetString("data.destination.end")))
        End If
    End Sub

    Private Sub cboToSheet_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboToSheet.SelectedIndexChanged
        Try
            ' When the selection becomes -1, for example after Items.Clear, SelectedItem is
            ' Nothing and this cast throws; the Catch maps that to "append".
            m_toSheetView = CType(Me.cboToSheet.SelectedItem, XData).Data
        Catch ex As Exception
            m_toSheetView = Nothing
        End Try
    End Sub

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Marking the event handled keeps the request from passing to the parent form.
        hlpevent.Handled = True
        ShowHelpTopic(Me, Me.m_HelpTopic)
    End Sub
End Class
