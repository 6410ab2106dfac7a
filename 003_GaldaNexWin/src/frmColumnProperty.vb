' Edits one spreadsheet column of the active book: its cell type, its column-level format and the
' cell of each column-header row. Load fills the cell-type list and calls InitializeProperty,
' which places Clone results of the column and header cells, plus a cell-type wrapper, into three
' property grids. Edits in the grids or the label box set ChangeMade, which enables Apply.
' ApplySettings validates the edits and writes them back onto the live column and header cells.
' ChangeColumn can apply pending edits, then moves to a neighbouring column and reinitializes.
' m_Exit mutes handlers during programmatic changes, and m_Loading mutes them until the form is
' first activated.
Imports Microsoft.VisualBasic

Partial Public Class frmColumnProperty

    ''' <summary>
    ''' Field initializers run after MyBase.New and before the rest of this body, so
    ''' CurrentSheetView and CurrentBook are already set when CurrentSheet is built.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        CurrentSheet = New Sheet(CurrentSheetView, CurrentBook)
    End Sub

#Region " Class_Variable "
    Private localres As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmColumnProperty))

    ''' <summary>
    ''' Requires a frmBook to be the active MDI child when the form is constructed; with no active
    ''' child, the next initializers dereference Nothing and throw.
    ''' </summary>
    Public CurrentBook As frmBook = CType(VST.fMainForm.ActiveMdiChild, frmBook)
    Public CurrentSheet As GaldaNex.Win.Sheet
    Public CurrentSheetView As FarPoint.Win.Spread.SheetView = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
    Public CurrentColumn As FarPoint.Win.Spread.Column = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.ActiveColumn
    ''' <summary>
    ''' When True, ChangeColumn selects the matching item in the main form's session list instead of
    ''' updating the sheet cell position.
    ''' </summary>
    Public AutoScroll As Boolean

    Private m_ChangeMade As Boolean
    ''' <summary>
    ''' Header alignments are written back only while this is True, so other header alignments are
    ''' left untouched unless the user edited an alignment.
    ''' </summary>
    Private m_HeaderAlignmentChanged As Boolean
    ''' <summary>
    ''' The live column that ApplySettings writes to; ChangeColumn replaces it with the newly active
    ''' column.
    ''' </summary>
    Private m_Column As FarPoint.Win.Spread.Column
    ''' <summary>
    ''' Stays True through Load, so the initial SelectedIndex and Text assignments in
    ''' InitializeProperty do not mark a change.
    ''' </summary>
    Private m_Loading As Boolean = True
    ''' <summary>
    ''' Set around programmatic list and text changes so their event handlers return at once.
    ''' </summary>
    Private m_Exit As Boolean
    ''' <summary>
    ''' Flips on each Ctrl-click in the cell-type list; on the clicks that turn it on, the selection
    ''' is cleared.
    ''' </summary>
    Private m_AltSelect As Boolean
    ''' <summary>
    ''' One cloned header per column-header row, indexed like the items of lstRowIndex.
    ''' </summary>
    Private m_Header() As ColumnHeader
    Private m_HelpTopic As String = "index.html"

#End Region

#Region " Event Handlers "


    ''' <summary>
    ''' The list in Load holds these in a different order (General, Number, Currency, DateTime,
    ''' Percent, Text, Category), and InitializeProperty selects by that list position, while each
    ''' XData item carries the enum value itself.
    ''' </summary>
    Private Enum CellType
        Category
        Currency
        DateTime
        General
        Number
        Percent
        Text
    End Enum

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If CurrentLicense.Expired Then Exit Sub
        ' A failed validation leaves the dialog open with the offending entry selected.
        If ApplySettings(True) = False Then Exit Sub
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub frmColumnProperty_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Activated also fires on later reactivations, but it only ever clears the flag.
        m_Loading = False
    End Sub

    Private Sub frmColumnProperty_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        m_Column = CurrentColumn
        With CurrentSheetView
            ' Highlights the edited column in the sheet; the -1 row arguments span all rows.
            .AddSelection(-1, m_Column.Index, -1, 1)
        End With

        With lstCellType
            .DisplayMember = "Text"
            ' Insertion order must stay in step with the positions 0 to 6 that InitializeProperty
            ' assigns.
            .Items.Add(New XData(CellType.General, mainres.GetString("variable.celltype.general")))
            .Items.Add(New XData(CellType.Number, mainres.GetString("variable.celltype.number")))
            .Items.Add(New XData(CellType.Currency, mainres.GetString("variable.celltype.currency")))
            .Items.Add(New XData(CellType.DateTime, mainres.GetString("variable.celltype.datetime")))
            .Items.Add(New XData(CellType.Percent, mainres.GetString("variable.celltype.percent")))
            .Items.Add(New XData(CellType.Text, mainres.GetString("variable.celltype.text")))
            .Items.Add(New XData(CellType.Category, mainres.GetString("variable.celltype.factor")))
        End With

        InitializeProperty(m_Column)

        PropertyGrid.ToolbarVisible = True
        PropertyGrid.HelpVisible = True
        PropertyGridFormat.ToolbarVisible = True
        PropertyGridFormat.HelpVisible = True
        PropertyGridHeader.ToolbarVisible = True
        PropertyGridHeader.HelpVisible = True

        txtColumnText.Focus()
    End Sub

    Private Sub lstCellType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstCellType.SelectedIndexChanged
        If m_Loading Then Exit Sub
        If m_Exit Then Exit Sub

        With lstCellType
            ' Ctrl-click toggles m_AltSelect; when it turns on, the selection is cleared under
            ' m_Exit so the nested event returns, and the emptied grid makes ApplySettings remove
            ' the column's cell type.
            If ModifierKeys And Keys.Control Then
                m_AltSelect = Not m_AltSelect
                If m_AltSelect Then
                    m_Exit = True
                    .SelectedIndex = -1
                    PropertyGrid.SelectedObject = Nothing
                    m_Exit = False
                End If
            End If
            ' Each pick builds a fresh FarPoint cell type with the flag False, so settings from
            ' the column's existing type are not carried over.
            If .SelectedIndex <> -1 Then
                Select Case CInt(CType(lstCellType.SelectedItem, XData).Data)
                    Case CellType.Category
                        Dim Cell As New FarPoint.Win.Spread.CellType.ComboBoxCellType
                        Cell.Editable = True
                        PropertyGrid.SelectedObject = New CellTypeFactor(Cell, False)
                    Case CellType.Currency
                        PropertyGrid.SelectedObject = New CellTypeCurrency(New FarPoint.Win.Spread.CellType.CurrencyCellType, False)
                    Case CellType.DateTime
                        PropertyGrid.SelectedObject = New CellTypeDateTime(New FarPoint.Win.Spread.CellType.DateTimeCellType, False)
                    Case CellType.General
                        PropertyGrid.SelectedObject = New CellTypeGeneral(New FarPoint.Win.Spread.CellType.GeneralCellType, False)
                    Case CellType.Number
                        PropertyGrid.SelectedObject = New CellTypeNumber(New FarPoint.Win.Spread.CellType.NumberCellType, False)
                    Case CellType.Percent
                        PropertyGrid.SelectedObject = New CellTypePercent(New FarPoint.Win.Spread.CellType.PercentCellType, False)
                    Case CellType.Text
                        PropertyGrid.SelectedObject = New CellTypeText(New FarPoint.Win.Spread.CellType.TextCellType, False)
                    Case Else
                        PropertyGrid.SelectedObject = Nothing
                End Select
            End If
        End With
        ' Set even when the selection was just cleared, so the removal can be applied.
        ChangeMade = True
    End Sub

    Private Sub vsbChangeColumn_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles vsbChangeColumn.Scroll
        If m_Exit Then Exit Sub
        ' Direction comes from comparing the requested position with the current one: Value 5 and
        ' NewValue 6 moves forward, NewValue 4 moves back.
        If e.NewValue = vsbChangeColumn.Value Then Exit Sub

        Dim GoForward As Boolean = e.NewValue > vsbChangeColumn.Value
        ChangeColumn(GoForward)
    End Sub


    Private Sub txtColumnText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtColumnText.TextChanged
        If m_Loading Or m_Exit Then Exit Sub
        ChangeMade = True
        ' Mirrors the typed label into the format grid's Column object, which ApplySettings later
        ' trims and writes to the live column.
        CType(PropertyGridFormat.SelectedObject, Column).Label = txtColumnText.Text
        PropertyGridFormat.Refresh()

        With lstRowIndex
            ' Only the last header row, the bottom one, follows the label; with two header rows
            ' that is index 1.
            If .SelectedIndex = .Items.Count - 1 Then
                CType(PropertyGridHeader.SelectedObject, ColumnHeader).Text = txtColumnText.Text
                PropertyGridHeader.Refresh()
            End If
        End With
    End Sub

    Private Sub lstCellType_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstCellType.DoubleClick
        ' Double-clicking a cell type acts as OK.
        cmdOK_Click(Nothing, Nothing)
    End Sub

    Private Sub txtColumnText_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtColumnText.GotFocus
        With txtColumnText
            .SelectionStart = 0
            .SelectionLength = .TextLength
        End With
    End Sub

    Private Sub lstRowIndex_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstRowIndex.SelectedIndexChanged
        If m_Exit Then Exit Sub
        With lstRowIndex
            If .SelectedIndex < 0 Then Exit Sub
            ' The grid edits the stored m_Header entry itself, so edits stay tied to that row when
            ' switching rows.
            PropertyGridHeader.SelectedObject = m_Header(.SelectedIndex)
        End With
    End Sub

    Private Sub PropertyGrid_PropertyValueChanged(ByVal s As Object, ByVal e As System.Windows.Forms.PropertyValueChangedEventArgs) Handles PropertyGrid.PropertyValueChanged
        ChangeMade = True
    End Sub

    Private Sub PropertyGridFormat_PropertyValueChanged(ByVal s As Object, ByVal e As System.Windows.Forms.PropertyValueChangedEventArgs) Handles PropertyGridFormat.PropertyValueChanged
        ChangeMade = True
        ' Keeps the text box in step when Label is edited in the grid; the text box handler then
        ' writes the same value back and may update the bottom header text.
        If CType(s, System.Windows.Forms.PropertyGrid).SelectedGridItem.Label = "Label" Then
            txtColumnText.Text = e.ChangedItem.Value.ToString
        End If
    End Sub

    Private Sub PropertyGridHeader_PropertyValueChanged(ByVal s As Object, ByVal e As System.Windows.Forms.PropertyValueChangedEventArgs) Handles PropertyGridHeader.PropertyValueChanged
        ChangeMade = True
        If lstRowIndex.SelectedIndex < 0 Then Exit Sub
        ' Stores the grid's object back in the slot for the selected header row.
        m_Header(lstRowIndex.SelectedIndex) = CType(PropertyGridHeader.SelectedObject, ColumnHeader)

        Dim GIEntry As GridItem = CType(s, System.Windows.Forms.PropertyGrid).SelectedGridItem
        ' Only these two entries arm the alignment write-back.
        If GIEntry.Label = "HorizontalAlignment" OrElse GIEntry.Label = "VerticalAlignment" Then
            m_HeaderAlignmentChanged = True
        End If
    End Sub

#End Region

    Private Sub cmdApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApply.Click
        ' Applies with prompting and ignores the result, so a failed validation just leaves the
        ' dialog open.
        ApplySettings()
    End Sub

    Private Sub frmColumnProperty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Alt+Right and Alt+Left step to the next or previous column, like the scroll bar.
        If e.Modifiers = Keys.Alt Then
            If e.KeyCode = Keys.Right Then
                ChangeColumn(True)
            ElseIf e.KeyCode = Keys.Left Then
                ChangeColumn(False)
            End If
        End If

    End Sub

#Region " Private Function "

    Private Function InitializeProperty(ByVal Column As FarPoint.Win.Spread.Column) As Boolean
        ' Blocks the list and text handlers while values are loaded; cleared again only just
        ' before the final row selection.
        m_Exit = True
        ' A temporary view of header row 0; the lstRowIndex selection at the end replaces it with
        ' the last row's entry.
        PropertyGridHeader.SelectedObject = New ColumnHeader(CurrentSheetView.ColumnHeader.Cells(0, Column.Index)).Clone

        PropertyGridFormat.SelectedObject = New Column(Column).Clone

        Dim J As Integer
        With lstRowIndex.Items
            .Clear()
            ' One slot per header row; with zero header rows the array is empty, the loop is
            ' skipped and the final selection of -1 makes the row handler exit.
            ReDim m_Header(CurrentSheetView.ColumnHeader.RowCount - 1)
            For J = 0 To CurrentSheetView.ColumnHeader.RowCount - 1
                .Add(J)
                m_Header(J) = New ColumnHeader(CurrentSheetView.ColumnHeader.Cells(J, Column.Index)).Clone
            Next J
        End With

        ' Finds the existing FarPoint cell type by TypeOf and selects its list position, wrapping
        ' it with the flag True; no cell type, or any other type, leaves the list and the grid
        ' empty.
        If Column.CellType Is Nothing Then
            lstCellType.SelectedIndex = -1
            PropertyGrid.SelectedObject = Nothing
        ElseIf TypeOf Column.CellType Is FarPoint.Win.Spread.CellType.GeneralCellType Then
            lstCellType.SelectedIndex = 0
            PropertyGrid.SelectedObject = New CellTypeGeneral(Column.CellType, True)
        ElseIf TypeOf Column.CellType Is FarPoint.Win.Spread.CellType.NumberCellType Then
            lstCellType.SelectedIndex = 1
            PropertyGrid.SelectedObject = New CellTypeNumber(Column.CellType, True)
        ElseIf TypeOf Column.CellType Is FarPoint.Win.Spread.CellType.CurrencyCellType Then
            lstCellType.SelectedIndex = 2
            PropertyGrid.SelectedObject = New CellTypeCurrency(Column.CellType, True)
        ElseIf TypeOf Column.CellType Is FarPoint.Win.Spread.CellType.DateTimeCellType Then
            lstCellType.SelectedIndex = 3
            PropertyGrid.SelectedObject = New CellTypeDateTime(Column.CellType, True)
        ElseIf TypeOf Column.CellType Is FarPoint.Win.Spread.CellType.PercentCellType Then
            lstCellType.SelectedIndex = 4
            PropertyGrid.SelectedObject = New CellTypePercent(Column.CellType, True)
        ElseIf TypeOf Column.CellType Is FarPoint.Win.Spread.CellType.TextCellType Then
            lstCellType.SelectedIndex = 5
            PropertyGrid.SelectedObject = New CellTypeText(Column.CellType, True)
        ElseIf TypeOf Column.CellType Is FarPoint.Win.Spread.CellType.ComboBoxCellType Then
            lstCellType.SelectedIndex = 6
            PropertyGrid.SelectedObject = New CellTypeFactor(Column.CellType, True)
        Else
            lstCellType.SelectedIndex = -1
            PropertyGrid.SelectedObject = Nothing
        End If

        txtColumnText.Text = Column.Label
        m_Exit = False
        ' m_Exit is already False here, so this selection's handler runs and loads the last header
        ' row into the header grid.
        lstRowIndex.SelectedIndex = lstRowIndex.Items.Count - 1
        Return True
    End Function

    Private Function ApplySettings(Optional ByVal Prompt As Boolean = True) As Boolean
        ' With nothing pending this succeeds without touching the sheet, which also makes a second
        ' call in ChangeColumn return at once.
        If ChangeMade = False Then Return True

        Dim TargetColumn As Column = CType(PropertyGridFormat.SelectedObject, Column)
        Dim NewHeader As ColumnHeader = CType(PropertyGridHeader.SelectedObject, ColumnHeader)

        Dim Factor As CellTypeFactor
        Dim I As Integer
        ' An empty grid, from no selection or a Ctrl-click clear, removes the column's cell type.
        If PropertyGrid.SelectedObject Is Nothing Then
            m_Column.CellType = Nothing
        Else
            If CInt(CType(lstCellType.SelectedItem, XData).Data) = CellType.Category Then
                Factor = CType(PropertyGrid.SelectedObject, CellTypeFactor)
                ' Category levels must number 2 to 1024 and be distinct: one level fails the first
                ' check, 1025 the second.
                If Factor.Levels.Length < 2 Then
                    ' With Prompt False, as ChangeColumn calls it, failure is silent and the
                    ' caller beeps.
                    If Prompt = False Then Return False
                    MsgBox(mainres.GetString("factor.levelcount.>2"), MsgBoxStyle.Critical)
                    tabOptions.SelectedTab = tbpCellType
                    lstCellType.SelectedIndex = 6

                    PropertyGrid.Focus()

                    ' Brings the user to the offending Levels entry in the grid, expanded, so it
                    ' can be corrected.
                    With GetCategoryGridEntry(PropertyGrid.SelectedGridItem).GridItems("Levels")
                        .Select()
                        .Expanded = True
                    End With
                    Return False
                ElseIf Factor.Levels.Length > 1024 Then
                    If Prompt = False Then Return False
                    MsgBox(mainres.GetString("factor.levelcount.overflow"), MsgBoxStyle.Critical)
                    tabOptions.SelectedTab = tbpCellType
                    lstCellType.SelectedIndex = 6

                    PropertyGrid.Focus()

                    With GetCategoryGridEntry(PropertyGrid.SelectedGridItem).GridItems("Levels")
                        .Select()
                        .Expanded = True
                    End With
                    Return False

                ElseIf ContainsDuplicatedItem(Factor.Levels.Clone, I) Then
                    If Prompt = False Then Return False
                    MsgBox(mainres.GetString("list.unique"), MsgBoxStyle.Critical)
                    tabOptions.SelectedTab = tbpCellType
                    lstCellType.SelectedIndex = 6
                    PropertyGrid.Focus()
                    With GetCategoryGridEntry(PropertyGrid.SelectedGridItem).GridItems("Levels")
                        .Expanded = True
                        .GridItems(I).Select()
                    End With
                    Return False
                End If
                ' owner holds the FarPoint cell type the wrapper edited, and it is assigned
                ' directly to the live column.
                m_Column.CellType = CType(PropertyGrid.SelectedObject, CellTypeFactor).owner
            ElseIf CInt(CType(lstCellType.SelectedItem, XData).Data) = CellType.Currency Then
                m_Column.CellType = CType(PropertyGrid.SelectedObject, CellTypeCurrency).owner
            ElseIf CInt(CType(lstCellType.SelectedItem, XData).Data) = CellType.DateTime Then
                m_Column.CellType = CType(PropertyGrid.SelectedObject, CellTypeDateTime).owner
            ElseIf CInt(CType(lstCellType.SelectedItem, XData).Data) = CellType.General Then
                m_Column.CellType = CType(PropertyGrid.SelectedObject, CellTypeGeneral).owner
            ElseIf CInt(CType(lstCellType.SelectedItem, XData).Data) = CellType.Number Then
                m_Column.CellType = CType(PropertyGrid.SelectedObject, CellTypeNumber).owner
            ElseIf CInt(CType(lstCellType.SelectedItem, XData).Data) = CellType.Percent Then
                m_Column.CellType = CType(PropertyGrid.SelectedObject, CellTypePercent).owner
            ElseIf CInt(CType(lstCellType.SelectedItem, XData).Data) = CellType.Text Then
                m_Column.CellType = CType(PropertyGrid.SelectedObject, CellTypeText).owner
            End If
        End If

        ' Kept so the label can be rolled back if the new name clashes.
        Dim OldName As String = m_Column.Label

        ' A black dash-dot border side used only to mark a page break on the column.
        Dim B As New FarPoint.Win.ComplexBorder(Nothing, _
                                                   Nothing, _
                                                   New FarPoint.Win.ComplexBorderSide(Color.Black, 1, Drawing2D.DashStyle.DashDot), _
                                                   Nothing)

        With m_Column
            .AllowAutoSort = TargetColumn.AllowAutoSort
            .BackColor = TargetColumn.BackColor
            .Font = TargetColumn.Font
            .ForeColor = TargetColumn.ForeColor
            .HorizontalAlignment = TargetColumn.HorizontalAlignment
            .Label = TargetColumn.Label.Trim
            .Locked = TargetColumn.Locked
            .PageBreak = TargetColumn.PageBreak
            .Resizable = TargetColumn.Resizable
            .ShowSortIndicator = TargetColumn.ShowSortIndicator
            .SortIndicator = TargetColumn.SortIndicator
            .VerticalAlignment = TargetColumn.VerticalAlignment
            .Width = TargetColumn.Width

            ' Without a page break the border is cleared rather than left in place.
            If .PageBreak = False Then B = Nothing
            .Border = B
        End With

        Dim ColHeader As FarPoint.Win.Spread.ColumnHeader = CurrentSheetView.ColumnHeader
        Dim Header As FarPoint.Win.Spread.Cell
        ' Copies every header row from m_Header onto the live header cells of this column, so
        ' edits made under any row index are applied.
        For I = 0 To ColHeader.RowCount - 1
            Header = ColHeader.Cells(I, m_Column.Index)
            Header.BackColor = m_Header(I).BackColor
            Header.ColumnSpan = m_Header(I).ColumnSpan
            Header.Font = m_Header(I).Font
            Header.ForeColor = m_Header(I).ForeColor
            If m_HeaderAlignmentChanged Then Header.HorizontalAlignment = m_Header(I).HorizontalAlignment
            Header.Locked = m_Header(I).Locked
            Header.Note = m_Header(I).Note
            Header.RowSpan = m_Header(I).RowSpan
            Header.Text = m_Header(I).Text
            If m_HeaderAlignmentChanged Then Header.VerticalAlignment = m_Header(I).VerticalAlignment
            ' Row height belongs to the whole header row, so it changes that row for every column.
            CurrentSheetView.ColumnHeader.Rows(I).Height = m_Header(I).Height

        Next


        ' On a name clash the label reverts and a message is shown, but the rest of the apply
        ' still counts as success.
        If ColumnNameExist(m_Column, False) Then
            SetMessage(mainres.GetString("variable.name.duplicate.2") & m_Column.Label & vbCrLf & _
                       mainres.GetString("variable.name.duplicate"))
            m_Column.Label = OldName
        End If

        ColumnUpdateSession(CurrentBook, CurrentSheetView)

        CurrentBook.SetChange(True, CurrentBook, CurrentSheetView)
        ' Clears both flags only after a successful write, which also disables Apply through the
        ' property setter.
        ChangeMade = False
        m_HeaderAlignmentChanged = False

        Return True
    End Function

    ''' <summary>
    ''' The setter keeps the Apply button enabled exactly while edits are pending.
    ''' </summary>
    Private Property ChangeMade() As Boolean
        Get
            Return m_ChangeMade
        End Get
        Set(ByVal value As Boolean)
            m_ChangeMade = value
            cmdApply.Enabled = value
        End Set
    End Property
#End Region

    Private Function ChangeColumn(ByVal GoForward As Boolean) As Boolean
        Try
            ' Offset is +1 forward and -1 back, added to the current column index below.
            Dim Offset As Integer = CInt(IIf(GoForward, 1, -1))

            With CurrentSheetView
                ' Moving back from column 0 only beeps; the Finally block still refocuses the
                ' label box.
                If GoForward = False And m_Column.Index = 0 Then
                    Beep()
                    Exit Try
                End If
                ' At the last column, moving forward adds a column only when optAutoAddColumn is
                ' set, after applying pending edits; otherwise it beeps.
                If GoForward And CBool(m_Column.Index = .ColumnCount - 1) Then
                    If VST.optAutoAddColumn Then
                        ' If validation fails, no column is added and the dialog stays on the
                        ' current column.
                        If ((ModifierKeys And Keys.Shift) = Keys.Shift Or ChangeMade) AndAlso ApplySettings(False) = False Then
                            Beep()
                            Exit Try
                        End If
                        CurrentSheetView.ColumnCount += 1
                        CurrentBook.SetChange(True, CurrentBook, CurrentSheetView)
                    Else
                        Beep()
                        Exit Try
                    End If
                End If

                ' Pending edits are applied silently before leaving; a validation failure keeps
                ' the current column.
                If (ModifierKeys And Keys.Shift) = Keys.Shift Or ChangeMade Then
                    If ApplySettings(False) = False Then
                        Beep()
                        Exit Try
                    End If
                End If
                ' Moves the active cell to row 0 of the target column and selects that column,
                ' then m_Column follows the new active column.
                .SetActiveCell(0, m_Column.Index + Offset)
                .AddSelection(-1, m_Column.Index + Offset, -1, 1)
                m_Column = .ActiveColumn

            End With
            ' InitializeProperty returns True on every path, so this beep does not occur.
            If Not InitializeProperty(m_Column) Then Beep()
            With CurrentBook
                .vspBook.ShowActiveCell(FarPoint.Win.Spread.VerticalPosition.Center, FarPoint.Win.Spread.HorizontalPosition.Left)
                .UpdatePropertyPane(STAT.PropertyBookPaneIndex.ColumnFormat, CurrentSheet)
            End With
            ' The session list is indexed by column position, so its item at the new index is
            ' selected.
            If AutoScroll Then
                VST.fMainForm.lvwSession.Items(m_Column.Index).Selected = True
                VST.fMainForm.lvwSession.Focus()
            Else
                VST.fMainForm.UpdateSheetCellPosition(CurrentBook)
            End If
        Catch ex As Exception
            ' Any exception during the move is reported as a message rather than thrown from the
            ' dialog.
            SetMessage(ex)
        Finally
            ' Runs on every path, including the early Exit Try cases, so typing can resume in the
            ' label box.
            With txtColumnText
                .Focus()
                .SelectionStart = 0
                .SelectionLength = .TextLength
            End With
        End Try
    End Function

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Marks the request handled so it does not pass on to the parent, then opens this form's
        ' topic.
        hlpevent.Handled = True
        ShowHelpTopic(Me, m_HelpTopic)
    End Sub

End Class
