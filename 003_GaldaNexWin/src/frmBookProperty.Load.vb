' Lets the user view and change the behaviour settings of a book's spread control. On load it
' fills the choice lists, picks the target book (the main form's active MDI child when none was
' set) and copies the control's current settings into the dialog. OK writes them back through
' ApplySettings, calls SetChange on the book and closes, while Cancel closes without touching the
' book. The tab strip ratio is shown both as percent text and as an inverted scroll bar, and the
' two handlers keep them in step.
Option Strict Off
Option Explicit On

Imports FarPoint.Win.Spread
Partial Public Class frmBookProperty
	Inherits System.Windows.Forms.Form
	
    Private Sub frmBookProperty_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A caller may assign Book before showing the dialog; only when it has not is the main
        ' form's active MDI child used, and everything below dereferences Book.
        If Book Is Nothing Then
            Book = VST.fMainForm.ActiveMdiChild
        End If
        cboHorizontalScrollBarPolicy.DisplayMember = "Text"
        cboHorizontalScrollBarPolicy.DisplayMember = "Text"
        ' Each entry pairs a ScrollBarPolicy value with its localized label, so the list shows the
        ' XData's Text while the policy value stays available for the index lookup in
        ' InitializeSettings.
        With cboHorizontalScrollBarPolicy.Items
            .Add(New XData(ScrollBarPolicy.AsNeeded, localres.GetString("ScrollBarPolicy.AsNeeded")))
            .Add(New XData(ScrollBarPolicy.Always, localres.GetString("ScrollBarPolicy.Always")))
            .Add(New XData(ScrollBarPolicy.Never, localres.GetString("ScrollBarPolicy.Never")))
        End With

        cboVerticalScrollBarPolicy.DisplayMember = "Text"
        With cboVerticalScrollBarPolicy.Items
            .Add(New XData(ScrollBarPolicy.AsNeeded, localres.GetString("ScrollBarPolicy.AsNeeded")))
            .Add(New XData(ScrollBarPolicy.Always, localres.GetString("ScrollBarPolicy.Always")))
            .Add(New XData(ScrollBarPolicy.Never, localres.GetString("ScrollBarPolicy.Never")))
        End With
		
        ' The entries are the form's own action objects. InitializeSettings selects one of them by
        ' reference, so the items added here must be the same instances it assigns to
        ' SelectedItem.
        With cboEnterAction
            .DisplayMember = "Text"
            With .Items
                .Add(m_ActionMoveToNextColumn)
                .Add(m_ActionMoveToNextColumnFirstRow)
                .Add(m_ActionMoveToNextColumnWrap)
                .Add(m_ActionMoveToNextRow)
                .Add(m_ActionMoveToNextRowFirstColumn)
                .Add(m_ActionMoveToNextRowWrap)
                .Add(m_ActionMoveToPreviousColumn)
                .Add(m_ActionMoveToPreviousColumnWrap)
                .Add(m_ActionMoveToPreviousRow)
                .Add(m_ActionMoveToPreviousRowWrap)
                .Add(m_ActionStartEditing)
                .Add(m_ActionStopEditing)
            End With
        End With
		
		' Every asterisk in the book's caption is removed before the caption is appended to the
		' dialog title.
		Me.Text = Me.Text & " - " & Book.Text.Replace("*", "")
		' Runs only after the lists are filled, because it selects items and positions within
		' them.
		InitializeSettings()
	End Sub
	
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' DialogResult is set before the settings are applied, so a caller reading it after the
        ' dialog closes sees OK.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
		ApplySettings()
		
		Book.SetChange(True,Book)
		Me.Close()
	End Sub
	
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' ApplySettings is not called, so the spread control keeps its settings and any changes
        ' made in the dialog are discarded.
        Me.Close()
    End Sub
    Private Sub vspTabStripRatio_Scroll(ByVal sender As Object, ByVal e As ScrollEventArgs) Handles vspTabStripRatio.Scroll
        With vspTabStripRatio
            ' The bar runs inverted: the shown percent is (Maximum - Value) / 100. With Maximum
            ' 100 and the thumb at 30, the text reads 70%.
            txtTabStripRatio.Text = FormatPercent((.Maximum - .Value) / 100, 0)
        End With
    End Sub
    Private Sub txtTabStripRatio_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTabStripRatio.Leave
        With txtTabStripRatio
            Dim lVal As Double = STAT.CVal(.Text.Trim)
            ' Values outside 0 to 100 fall back to 50. The number is taken as a whole percent, so
            ' 70 puts the thumb at Maximum - 70, and the text is then rebuilt from the bar in
            ' percent format.
            If lVal < 0 Or lVal > 100 Then lVal = 50
            vspTabStripRatio.Value = vspTabStripRatio.Maximum - CInt(lVal)
            .Text = FormatPercent((vspTabStripRatio.Maximum - vspTabStripRatio.Value) / 100, 0)
        End With
    End Sub
	
	Private Function InitializeSettings() As Boolean
        With Book.vspBook
            chkAllowEditOverflow.Checked = .AllowEditOverflow
            chkEditModePermanent.Checked = .EditModePermanent
            chkEditModeReplace.Checked = .EditModeReplace
            chkMoveActiveOnFocus.Checked = .MoveActiveOnFocus


            'Enter Action
            Dim im As New InputMap
            ' Only the plain Enter key with no modifiers is looked up, in the map that applies
            ' while focus is inside the spread control.
            Dim kkk As New Keystroke(Keys.Enter, Keys.None)
            im = Book.vspBook.GetInputMap(InputMapMode.WhenAncestorOfFocused)

            ' Actions are matched by reference with Is against the SpreadActions members. If the
            ' bound action is none of these twelve, no entry is selected.
            If im.Get(kkk) Is SpreadActions.MoveToNextColumn Then
                cboEnterAction.SelectedItem = m_ActionMoveToNextColumn
            ElseIf im.Get(kkk) Is SpreadActions.MoveToNextColumnFirstRow Then
                cboEnterAction.SelectedItem = m_ActionMoveToNextColumnFirstRow
            ElseIf im.Get(kkk) Is SpreadActions.MoveToNextColumnWrap Then
                cboEnterAction.SelectedItem = m_ActionMoveToNextColumnWrap
            ElseIf im.Get(kkk) Is SpreadActions.MoveToNextRow Then
                cboEnterAction.SelectedItem = m_ActionMoveToNextRow
            ElseIf im.Get(kkk) Is SpreadActions.MoveToNextRowFirstColumn Then
                cboEnterAction.SelectedItem = m_ActionMoveToNextRowFirstColumn
            ElseIf im.Get(kkk) Is SpreadActions.MoveToNextRowWrap Then
                cboEnterAction.SelectedItem = m_ActionMoveToNextRowWrap
            ElseIf im.Get(kkk) Is SpreadActions.MoveToPreviousColumn Then
                cboEnterAction.SelectedItem = m_ActionMoveToPreviousColumn
            ElseIf im.Get(kkk) Is SpreadActions.MoveToPreviousColumnWrap Then
                cboEnterAction.SelectedItem = m_ActionMoveToPreviousColumnWrap
            ElseIf im.Get(kkk) Is SpreadActions.MoveToPreviousRow Then
                cboEnterAction.SelectedItem = m_ActionMoveToPreviousRow
            ElseIf im.Get(kkk) Is SpreadActions.MoveToPreviousRowWrap Then
                cboEnterAction.SelectedItem = m_ActionMoveToPreviousRowWrap
            ElseIf im.Get(kkk) Is SpreadActions.StartEditing Then
                cboEnterAction.SelectedItem = m_ActionStartEditing
            ElseIf im.Get(kkk) Is SpreadActions.StopEditing Then
                cboEnterAction.SelectedItem = m_ActionStopEditing
            End If

            ' With the note indicator visible, only the Floating and FloatingFocus tip policies
            ' map to a button; any other policy leaves all three comment buttons unchanged.
            If .CellNoteIndicatorVisible Then
                If .TextTipPolicy = TextTipPolicy.Floating Then
                    rdbCommentIndcator.Checked = True
                ElseIf .TextTipPolicy = TextTipPolicy.FloatingFocus Then
                    rdbCommentFocus.Checked = True
                End If
            Else
                rdbCommentNone.Checked = True
            End If

            chkAllowCellOverflow.Checked = .AllowCellOverflow
            chkAllowUserZoom.Checked = .AllowUserZoom
            chkRetainSelectionBlock.Checked = .RetainSelectionBlock
            ' Each option button is set from an equality test, so one button per group ends up
            ' checked whenever the property holds one of the listed values.
            rdbColumnSplitBoxAlignmentLeading.Checked = (.ColumnSplitBoxAlignment = SplitBoxAlignment.Leading)
            rdbColumnSplitBoxAlignmentTrailing.Checked = (.ColumnSplitBoxAlignment = SplitBoxAlignment.Trailing)
            rdbColumnSplitBoxPolicyAlways.Checked = (.ColumnSplitBoxPolicy = SplitBoxPolicy.Always)
            rdbColumnSplitBoxPolicyAsNeeded.Checked = (.ColumnSplitBoxPolicy = SplitBoxPolicy.AsNeeded)
            rdbColumnSplitBoxPolicyNever.Checked = (.ColumnSplitBoxPolicy = SplitBoxPolicy.Never)
            rdbRowSplitBoxAlignmentLeading.Checked = (.RowSplitBoxAlignment = SplitBoxAlignment.Leading)
            rdbRowSplitBoxAlignmentTrailing.Checked = (.RowSplitBoxAlignment = SplitBoxAlignment.Trailing)
            rdbRowSplitBoxPolicyAlways.Checked = (.RowSplitBoxPolicy = SplitBoxPolicy.Always)
            rdbRowSplitBoxPolicyAsNeeded.Checked = (.RowSplitBoxPolicy = SplitBoxPolicy.AsNeeded)
            rdbRowSplitBoxPolicyNever.Checked = (.RowSplitBoxPolicy = SplitBoxPolicy.Never)

            chkScrollBarMaxAlign.Checked = .ScrollBarMaxAlign
            chkScrollBarShowMax.Checked = .ScrollBarShowMax

            ' The combos hold XData entries rather than raw policies, so the current policy is
            ' turned into a list position by STAT.GetXDataIndex.
            cboHorizontalScrollBarPolicy.SelectedIndex = STAT.GetXDataIndex(.HorizontalScrollBarPolicy, cboHorizontalScrollBarPolicy)
            cboVerticalScrollBarPolicy.SelectedIndex = STAT.GetXDataIndex(.VerticalScrollBarPolicy, cboVerticalScrollBarPolicy)

            ' Both checks both boxes, and any value other than the direction or Both leaves the
            ' box unchecked.
            chkHorizontalScrollBarTrackPolicy.Checked = (.ScrollBarTrackPolicy = ScrollBarTrackPolicy.Horizontal) Or (.ScrollBarTrackPolicy = ScrollBarTrackPolicy.Both)
            chkVerticalScrollBarTrackPolicy.Checked = (.ScrollBarTrackPolicy = ScrollBarTrackPolicy.Vertical) Or (.ScrollBarTrackPolicy = ScrollBarTrackPolicy.Both)

            chkHorizontalScrollTipPolicy.Checked = (.ScrollTipPolicy = ScrollTipPolicy.Horizontal) Or (.ScrollTipPolicy = ScrollTipPolicy.Both)
            chkVerticalScrollTipPolicy.Checked = (.ScrollTipPolicy = ScrollTipPolicy.Vertical) Or (.ScrollTipPolicy = ScrollTipPolicy.Both)

            chkAllowDragDrop.Checked = .AllowDragDrop
            chkAllowDragFill.Checked = .AllowDragFill
            chkAllowUserFormulas.Checked = .AllowUserFormulas
            chkAutoClipboard.Checked = .AutoClipboard

            rdbTabStripButtonPolicyAlways.Checked = (.TabStrip.ButtonPolicy = TabStripButtonPolicy.Always)
            rdbTabStripButtonPolicyAsNeeded.Checked = (.TabStrip.ButtonPolicy = TabStripButtonPolicy.AsNeeded)
            rdbTabStripButtonPolicyNever.Checked = (.TabStrip.ButtonPolicy = TabStripButtonPolicy.Never)
            ' TabStripRatio is a fraction, so 0.6 shows as 60% and, with Maximum 100, puts the
            ' thumb at 40. This is the same inversion the scroll handler reverses.
            txtTabStripRatio.Text = FormatPercent(.TabStripRatio, 0)
            vspTabStripRatio.Value = vspTabStripRatio.Maximum - CInt(.TabStripRatio * 100)
            chkSheetTabEditable.Checked = .TabStrip.Editable

            ' As with the split box groups, each button is checked only when ButtonDrawMode equals
            ' its value.
            rdbCellButtonDisplayAlways.Checked = (.ButtonDrawMode = ButtonDrawModes.Always)
            rdbCellButtonDisplayCurrentCell.Checked = (.ButtonDrawMode = ButtonDrawModes.CurrentCell)
            rdbCellButtonDisplayCurrentColomn.Checked = (.ButtonDrawMode = ButtonDrawModes.CurrentColumn)
        End With
	End Function
End Class
