''' <summary>
''' Builds a transposed copy of a chosen sheet and inserts it into a chosen databook. The caller
''' sets fromBook and fromSheetView before the form loads, which preselects both books. Combo
''' selections then update the from/to book and sheet fields through XData items. A destination
''' whose Data is Nothing means a new databook or appending at the end. cmdOK reads those fields,
''' builds the swapped sheet, inserts it at the destination sheet's position and refreshes the sheet
''' tree and right pane.
''' </summary>
Public Class frmSheetTranspose
    Dim localres As New System.Resources.ResourceManager(GetType(frmSheetTranspose))
    ''' <summary>
    ''' Compared by reference during Load to pick the initially selected source and destination
    ''' book, so it must be set before the form is shown.
    ''' </summary>
    Public fromBook As frmBook
    Public fromSheetView As FarPoint.Win.Spread.SheetView
    Dim m_toBook As frmBook = fromBook
    ''' <summary>
    ''' Nothing means the new sheet is appended after the last sheet of the destination book.
    ''' </summary>
    Dim m_toSheetView As FarPoint.Win.Spread.SheetView
    Private m_HelpTopic As String = "index.html"

    Public Sub New()
        MyBase.New()

        'Required by the Windows Form Designer
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub frmSheetTranspose_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        cboFromDataBook.DisplayMember = "Text"
        cboFromSheet.DisplayMember = "Text"
        cboToDataBook.DisplayMember = "Text"
        cboToSheet.DisplayMember = "Text"
        ' get a list of all open databooks
        Dim j As Int32
        ' Only MDI children that are frmBook are listed, and each is added to both combos so the
        ' two lists share the same indexes.
        For j = 0 To VST.fMainForm.MdiChildren.Length - 1
            With VST.fMainForm.MdiChildren(j)
                If TypeOf (VST.fMainForm.MdiChildren(j)) Is frmBook Then
                    i = cboFromDataBook.Items.Add(New XData(VST.fMainForm.MdiChildren(j), VST.fMainForm.MdiChildren(j).Text.Replace("*", "")))
                    i = cboToDataBook.Items.Add(New XData(VST.fMainForm.MdiChildren(j), VST.fMainForm.MdiChildren(j).Text.Replace("*", "")))
                    If VST.fMainForm.MdiChildren(j) Is fromBook Then
                        ' Setting SelectedIndex raises the SelectedIndexChanged handlers, which
                        ' fill the sheet combos and set the book and sheet fields.
                        cboFromDataBook.SelectedIndex = i
                        cboToDataBook.SelectedIndex = i
                    End If
                End If
            End With
        Next
        ' now add the option for a new data book 
        cboToDataBook.Items.Add(New XData(Nothing, VST.mainres.GetString("data.destination.new")))
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim tmpSheet As New FarPoint.Win.Spread.SheetView
        Try
            Dim i, SheetIndex As Integer

            System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

            ' m_toBook is Nothing when the destination combo holds the appended "new" item, whose
            ' Data is Nothing.
            If m_toBook Is Nothing Then
                ' in this case we have a request to make a new databook
                m_toBook = VST.fMainForm.NewDataBook(False, 0)
            End If

            ' first prepare the new sheetview object
            If m_toSheetView Is Nothing Then
                ' Using Count as the index makes the insert below append the sheet.
                SheetIndex = m_toBook.vspBook.Sheets.Count
            Else
                SheetIndex = STAT.GetSheetIndex(m_toBook.vspBook.Sheets, m_toSheetView.SheetName)
            End If

            With tmpSheet
                ' Source columns become rows and source rows become columns, so a 3-row by
                ' 2-column source yields a 2-row by 3-column sheet.
                .RowCount = fromSheetView.NonEmptyColumnCount
                .ColumnCount = fromSheetView.NonEmptyRowCount
                For i = 0 To fromSheetView.NonEmptyColumnCount - 1
                    ' Each source column arrives as newline-separated cells, for example
                    ' "a\nb\nc", and is turned into the tab-separated row "a\tb\tc" for row i.
                    .SetClipValue(i, -1, 1, -1, fromSheetView.GetClipValue(-1, i, -1, 1).Replace(vbNewLine, vbTab))
                Next
                ' Column header labels arrive tab-separated on one header row and are turned into
                ' newline-separated cells of the single row-header column.
                .RowHeader.SetClipValue(-1, 0, -1, 1, fromSheetView.ColumnHeader.GetClipValue(0, -1, 1, -1).Replace(vbTab, vbNewLine))
                .ColumnHeader.SetClipValue(0, -1, 1, -1, fromSheetView.RowHeader.GetClipValue(-1, 0, -1, 1).Replace(vbNewLine, vbTab))
                Dim suf As String = STAT.ColumnGetFreeSuffixe(tmpSheet)
                ' Only the non-empty columns are checked, and each label that STAT.ColumnNameExist
                ' reports gets the same free suffix appended.
                For i = 0 To .NonEmptyColumnCount - 1
                    If STAT.ColumnNameExist(.Columns(i), True) Then
                        .Columns(i).Label = .Columns(i).Label & suf
                    End If
                Next
                .RowHeader.Columns(0).Width = STAT.GetPreferredColumnHeaderWidth(tmpSheet)
            End With
            ' The free name is taken from the destination book, so it is computed after any new
            ' book has been created.
            tmpSheet.SheetName = STAT.SheetGetFreeName(m_toBook.vspBook.Sheets)
            tmpSheet.Tag = New Summary(True)

            ' now attach the new sheet view, clamped to 0..Count (Count, the "end" item, appends)
            m_toBook.vspBook.Sheets.Insert(Math.Max(Math.Min(SheetIndex, m_toBook.vspBook.Sheets.Count), 0), tmpSheet)
            m_toBook.vspBook.ActiveSheet = tmpSheet
            m_toBook.Show()
            m_toBook.Activate()
            ' set the book to changed
            m_toBook.SetChange(True, m_toBook)
            VST.AddSheetTreeNodes(STAT.GetBookNodeFrom(m_toBook))
            ' the following line is required, otherwise the variables display may not update until one selects an other sheet and comes back
            STAT.UpdateRightPane(Nothing)
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Catch ex As Exception
            ' On any failure the message is passed to VST.SetMessage and the dialog returns
            ' Cancel, yet the Finally block still closes it and restores the cursor.
            VST.SetMessage(ex)
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Finally
            Me.Close()
            System.Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cboFromDataBook_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFromDataBook.SelectedIndexChanged
        Dim j As Int32

        ' The source sheet defaults to the book's active sheet until the user picks another one in
        ' cboFromSheet.
        fromBook = CType(CType(cboFromDataBook.SelectedItem, XData).Data, frmBook)
        fromSheetView = fromBook.vspBook.ActiveSheet
        cboFromSheet.Items.Clear()
        With fromBook.vspBook
            For Each tmpSheet As FarPoint.Win.Spread.SheetView In .Sheets
                j = cboFromSheet.Items.Add(New XData(tmpSheet, tmpSheet.SheetName))
                If tmpSheet Is fromSheetView Then
                    cboFromSheet.SelectedIndex = j
                End If
            Next
        End With
    End Sub

    Private Sub cboToDataBook_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboToDataBook.SelectedIndexChanged
        Dim j As Integer

        cboToSheet.Items.Clear()
        ' Reset first so that choosing the "new" book item, which has no sheets, leaves the
        ' destination sheet as Nothing.
        m_toSheetView = Nothing
        m_toBook = CType(CType(cboToDataBook.SelectedItem, XData).Data, frmBook)
        If Not m_toBook Is Nothing Then
            m_toSheetView = m_toBook.vspBook.ActiveSheet
            With m_toBook.vspBook
                For Each tmpSheet As FarPoint.Win.Spread.SheetView In .Sheets
                    j = cboToSheet.Items.Add(New XData(tmpSheet, tmpSheet.SheetName))
                    If tmpSheet Is m_toSheetView Then
                        cboToSheet.SelectedIndex = j
                    End If
                Next
            End With
            ' This trailing item carries Nothing, which cmdOK treats as appending at the end.
            cboToSheet.Items.Add(New XData(Nothing, VST.mainres.GetString("data.destination.end")))
        End If
    End Sub

    Private Sub cboFromSheet_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFromSheet.SelectedIndexChanged
        fromSheetView = CType(CType(cboFromSheet.SelectedItem, XData).Data, FarPoint.Win.Spread.SheetView)
    End Sub

    Private Sub cboToSheet_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboToSheet.SelectedIndexChanged
        m_toSheetView = CType(CType(cboToSheet.SelectedItem, XData).Data, FarPoint.Win.Spread.SheetView)
    End Sub

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Marking the event handled stops the default help processing, so only the topic in
        ' m_HelpTopic is shown.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub

End Class
