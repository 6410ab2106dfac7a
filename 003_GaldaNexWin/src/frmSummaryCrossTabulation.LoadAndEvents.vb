' Sets up a cross-tabulation dialog: on load it fills the number-format combos, fills the variable
' list from the active book's non-empty columns, and fills the report and book targets. Variables
' move between lstVariable and the row and column category lists in two ways: through the two
' insert buttons, whose direction follows which list last got focus, or by drag and drop, with
' m_Source holding the list the drag started from. The tab-stop Set and Clear buttons are enabled
' or disabled from the combo's text and selection. FormatSheet builds a two-level header: each
' category label spans its level labels, plus optional slots for missing and error values.
Option Explicit On 

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports System.Resources

Partial Public Class frmSummaryCrossTabulation
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

#End Region

#Region " Variable Declarations "

#End Region

#Region " Form Events "

    ''' <summary>
    ''' Puts the cursor back to the default once the form is active, so a cursor set before the
    ''' dialog appeared does not stay.
    ''' </summary>
    Private Sub frmSummaryCrossTabulation_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Windows.Forms.Cursor.Current = Cursors.Default
    End Sub
    Private Sub frmSummaryCrossTabulation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' An expired license only disables OK; the rest of the setup still runs.
        cmdOK.Enabled = Not VST.CurrentLicense.Expired

        ' This cast of the active MDI child to frmBook sits before the Try, so a failure here is
        ' not passed to VST.SetMessage.
        Dim Sheet As New Sheet(CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, CType(VST.fMainForm.ActiveMdiChild, frmBook))

        Try

            ' With both flags True, the insert buttons move items out of lstVariable until a
            ' category list takes focus.
            m_bInsertRowCategory = True
            m_bInsertColumnCategory = True

            ' The digit choices are built on first use and reused by later loads.
            If Not STAT.DigitsAfterDecimalActivated Then
                STAT.InitializeDigitsAfterDecimal()
            End If

            With cboDigitsAfterDecimal.Items
                For Each Item As String In STAT.DigitsAfterDecimals
                    .Add(Item)
                Next
                ' Only selects an entry when one exists, because setting SelectedIndex to 0 on an
                ' empty combo throws.
                If .Count > 0 Then cboDigitsAfterDecimal.SelectedIndex = 0
            End With

            ' Each combo and list shows the Text property of its items rather than their ToString.
            cboLeadingDigit.DisplayMember = "Text"
            cboGroupDigits.DisplayMember = "Text"
            cboNegativeNumbers.DisplayMember = "Text"
            cboWindow.DisplayMember = "Text"
            cboStorage.DisplayMember = "Text"

            With cboLeadingDigit
                ' Each tri-state combo holds True, False and UseDefault in that order, so index 2
                ' starts it on UseDefault.
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                .SelectedIndex = 2
            End With

            With cboGroupDigits
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                .SelectedIndex = 2
            End With

            With cboNegativeNumbers
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.True"), TriState.True))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.False"), TriState.False))
                .Items.Add(New FormatSetting(VST.mainres.GetString("TriState.UseDefault"), TriState.UseDefault))
                .SelectedIndex = 2
            End With

            lstVariable.DisplayMember = "Text"
            lstRowCategoryList.DisplayMember = "Text"
            lstColumnCategoryList.DisplayMember = "Text"

            ' The loop stops at the first column whose index reaches NonEmptyColumnCount. For
            ' example, with 5 non-empty columns only columns 0 to 4 are listed.
            m_Sheet = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
            With m_Sheet
                For Each col As FarPoint.Win.Spread.Column In .Columns
                    If col.Index >= .NonEmptyColumnCount Then Exit For
                    lstVariable.Items.Add(New Variable(col, Sheet))
                Next
            End With
            ' Every "*" is stripped from the book caption, so a book captioned "Book1*" gives
            ' "<form caption> - Book1".
            txtTitle.Text = Me.Text & " - " & VST.fMainForm.ActiveMdiChild.Text.Replace("*", "")
            With lstVariable
                If .Items.Count > 0 Then
                    .SetSelected(0, True)
                End If
            End With

            STAT.GetListReport(cboWindow)
            STAT.GetListBook(cboStorage)

            ' Preset tab stops are offered only when the default tab stop option is on.
            If VST.optSetDefaultTabStop Then
                cboTabStop.Items.AddRange(STAT.TabStopCrossTab)
            End If

        Catch ex As Exception
            ' Any exception during setup is shown through VST.SetMessage, and the form still opens
            ' with whatever was filled so far.
            VST.SetMessage(ex)
        End Try

    End Sub
#End Region

#Region " Command Events "

    ''' <summary>
    ''' The direction follows m_bInsertRowCategory, which the Enter handlers set. True moves the
    ''' selected variable into the row list; False moves it back to lstVariable. m_Source is cleared
    ''' so that a later drop does not reuse an old origin.
    ''' </summary>
    Private Sub cmdInsertRowCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertRowCategory.Click
        If m_bInsertRowCategory Then
            STAT.ColumnMove(lstVariable, lstRowCategoryList, STAT.ColumnType.All, "", False)
        Else
            STAT.ColumnMove(lstRowCategoryList, lstVariable, STAT.ColumnType.All, "", False)
        End If

        m_Source = Nothing

    End Sub

    ''' <summary>
    ''' Works the same way as the row button, but for the column category list and its own flag.
    ''' </summary>
    Private Sub cmdInsertColumnCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsertColumnCategory.Click
        If m_bInsertColumnCategory Then
            STAT.ColumnMove(lstVariable, lstColumnCategoryList, STAT.ColumnType.All, "", False)
        Else
            STAT.ColumnMove(lstColumnCategoryList, lstVariable, STAT.ColumnType.All, "", False)
        End If
        m_Source = Nothing
    End Sub
#End Region

#Region " Control Events "

    ''' <summary>
    ''' Returning to lstVariable puts both buttons back into forward mode, shown by the "[" caption.
    ''' </summary>
    Private Sub lstVariable_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVariable.Enter
        cmdInsertRowCategory.Text = "["
        cmdInsertColumnCategory.Text = "["
        m_bInsertRowCategory = True
        m_bInsertColumnCategory = True
    End Sub

    ''' <summary>
    ''' Only the column button switches to move-back mode here; the row button keeps its state.
    ''' </summary>
    Private Sub lstColumnCategoryList_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstColumnCategoryList.Enter
        cmdInsertColumnCategory.Text = "\"
        m_bInsertColumnCategory = False
    End Sub

    Private Sub lstRowCategoryList_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstRowCategoryList.Enter
        cmdInsertRowCategory.Text = "\"
        m_bInsertRowCategory = False
    End Sub

    ''' <summary>
    ''' One handler serves all three lists. A drag is accepted only if it carries a Variable;
    ''' anything else shows the no-drop effect.
    ''' </summary>
    Private Sub lstRowCategoryList_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragEnter, lstRowCategoryList.DragEnter, lstColumnCategoryList.DragEnter
        If e.Data.GetDataPresent(GetType(Variable)) Then
            e.Effect = DragDropEffects.Move
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Dropping onto the list the drag started from does nothing. Finally clears m_Source on every
    ''' exit, including that early Return.
    ''' </summary>
    Private Sub lstRowCategoryList_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lstVariable.DragDrop, lstRowCategoryList.DragDrop, lstColumnCategoryList.DragDrop
        Try
            If sender Is m_Source Then Return
            STAT.ColumnMove(m_Source, CType(sender, ListBox), STAT.ColumnType.All, "", False)
        Finally
            m_Source = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Moving the mouse with the left button held starts a drag of the selected item. m_Source is
    ''' set before DoDragDrop because the drop handler reads it while the drag is still in progress.
    ''' </summary>
    Private Sub lstRowCategoryList_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstVariable.MouseMove, lstRowCategoryList.MouseMove, lstColumnCategoryList.MouseMove

        If (e.Button And MouseButtons.Left) = MouseButtons.Left Then
            With DirectCast(sender, ListBox)
                If .SelectedIndex = -1 Then Return
                m_Source = DirectCast(sender, ListBox)
                .DoDragDrop(.SelectedItem, DragDropEffects.Move)
            End With
        End If

    End Sub

    ''' <summary>
    ''' A double-click on an item does the same as the column insert button, so its direction
    ''' depends on the current flag.
    ''' </summary>
    Private Sub lstColumnCategoryList_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstColumnCategoryList.MouseDown
        If e.Clicks = 2 Then cmdInsertColumnCategory_Click(Nothing, Nothing)
    End Sub

    Private Sub lstRowCategoryList_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstRowCategoryList.MouseDown
        If e.Clicks = 2 Then cmdInsertRowCategory_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' After removing the selected stop, the text is cleared and Set is disabled. The
    ''' SelectedIndexChanged handler is called directly so Clear's enabled state is recomputed.
    ''' </summary>
    Private Sub cmdTabClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdTabClear.Click
        With cboTabStop
            If .SelectedIndex = -1 Then Return
            .Items.Remove(.SelectedItem)
            .Text = ""
            .Focus()
            cmdTabSet.Enabled = False
            cboTabStop_SelectedIndexChanged(Nothing, Nothing)
        End With
    End Sub

    ''' <summary>
    ''' Set is usable only while the combo holds some text.
    ''' </summary>
    Private Sub cboTabStop_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTabStop.TextChanged
        cmdTabSet.Enabled = cboTabStop.Text <> ""
    End Sub

    Private Sub cmdTabSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTabSet.Click
        ' The Clear button state is refreshed only when STAT.SetTabStop reports success.
        If STAT.SetTabStop(cboTabStop) Then
            cboTabStop_SelectedIndexChanged(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter in the combo acts as Set.
    ''' </summary>
    Private Sub cboTabStop_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTabStop.KeyUp
        If e.KeyCode = Keys.Enter Then cmdTabSet_Click(Nothing, Nothing)
    End Sub

    Private Sub cboTabStop_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTabStop.SelectedIndexChanged
        cmdTabClear.Enabled = cboTabStop.SelectedIndex <> -1
    End Sub
#End Region

#Region " Function Definitions"

    ''' <summary>
    ''' Rows and Columns carry the level labels. The header becomes two rows by two columns: the
    ''' outer row or column holds category labels, the inner one holds level labels.
    ''' </summary>
    Private Function FormatSheet(ByVal Sheet As SheetView, ByVal Rows() As String, ByVal Columns() As String, Optional ByVal IsNumberCellType As Boolean = False) As Boolean

        With Sheet
            .ColumnHeader.RowCount = 2
            .RowHeader.ColumnCount = 2

            ' The column header's row 1 takes the tab-separated level labels across; the row
            ' header's column 1 takes the CRLF-separated labels down, one per row.
            .ColumnHeader.SetClip(1, 0, 1, -1, Join(Columns, vbTab))
            .RowHeader.SetClip(0, 1, -1, 1, Join(Rows, vbCrLf))

            ' iOffset walks along the header row. Each label spans its level count, plus one when
            ' missing values are included and one when error values are included. For example, 3
            ' levels with both boxes checked give a span of 5, so the next label starts at column
            ' 5.
            Dim iOffset As Integer = 0
            For Each Column As Variable In lstColumnCategoryList.Items
                .ColumnHeader.Cells(0, iOffset).Text = Column.ColumnLabel
                If Column.IsCategory Then
                    .ColumnHeader.Cells(0, iOffset).ColumnSpan = Column.Levels.Length + CInt(IIf(chkIncludeMissingValue.Checked, 1, 0)) + CInt(IIf(chkIncludeErrorValue.Checked, 1, 0))
                Else
                    ' A non-category variable gets its levels from STAT.GetColumnLevels on the
                    ' sheet that owns it.
                    .ColumnHeader.Cells(0, iOffset).ColumnSpan = STAT.GetColumnLevels(Column.Parent.owner(), Column.ColumnIndex).Length + CInt(IIf(chkIncludeMissingValue.Checked, 1, 0)) + CInt(IIf(chkIncludeErrorValue.Checked, 1, 0))
                End If
                iOffset += .ColumnHeader.Cells(0, iOffset).ColumnSpan
            Next

            iOffset = 0
            Dim headerCellType As New GeneralCellType
            ' Row-header labels are drawn vertically because they span many rows in a narrow
            ' column.
            headerCellType.TextOrientation = FarPoint.Win.TextOrientation.VerticalLeftFacing

            .RowHeader.Columns(1).Resizable = True
            ' The level-label column is made resizable and widened to fit its text.
            .RowHeader.Columns(1).Width = .RowHeader.Columns(1).GetPreferredWidth()

            For Each Row As Variable In lstRowCategoryList.Items
                .RowHeader.Cells(iOffset, 0).CellType = headerCellType
                .RowHeader.Cells(iOffset, 0).Text = Row.ColumnLabel
                If Row.IsCategory Then
                    .RowHeader.Cells(iOffset, 0).RowSpan = Row.Levels.Length + CInt(IIf(chkIncludeMissingValue.Checked, 1, 0)) + CInt(IIf(chkIncludeErrorValue.Checked, 1, 0))
                Else
                    .RowHeader.Cells(iOffset, 0).RowSpan = STAT.GetColumnLevels(Row.Parent.owner(), Row.ColumnIndex).Length + CInt(IIf(chkIncludeMissingValue.Checked, 1, 0)) + CInt(IIf(chkIncludeErrorValue.Checked, 1, 0))
                End If
                iOffset += .RowHeader.Cells(iOffset, 0).RowSpan
            Next

            ' Every data column is optionally switched to a number cell type, then sized to its
            ' content.
            For Each col As FarPoint.Win.Spread.Column In .Columns
                If IsNumberCellType Then
                    col.CellType = New NumberCellType
                End If
                col.Width = col.GetPreferredWidth()
            Next
        End With

    End Function

#End Region

#Region " Help Events "

    ''' <summary>
    ''' Marking the event as handled stops F1 from reaching parent controls. The form shows its
    ''' general topic, while lstVariable shows its own variable-selection topic.
    ''' </summary>
    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub

    Private Sub lstVariable_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles lstVariable.HelpRequested
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopicSelectVariable)
    End Sub

#End Region
End Class
