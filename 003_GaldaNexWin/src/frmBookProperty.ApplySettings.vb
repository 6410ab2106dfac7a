' Copies the choices made on a settings dialog onto the book's spreadsheet control, Book.vspBook.
' ApplySettings reads the dialog's combo boxes, radio buttons, check boxes and a ratio scroll
' control one by one, and writes each choice to the matching FpSpread property. It also rebinds
' the Enter key in two input maps of the spread, and stores the chosen Enter action through
' Book.Summary. A separate handler sends the form's help requests to the topic held in
' m_HelpTopic.
Imports FarPoint.Win

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model

Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Printing


Partial Public Class frmBookProperty
    Inherits System.Windows.Forms.Form

#Region "Declarations"
#End Region

#Region "WindowsForm Generated Code"

    '------------------------------------------------

#End Region
    ''' <summary>
    ''' Works top to bottom with no early exit, so every group of settings is applied on each call.
    ''' The two scroll-bar policy combos must have a selection before this runs. Unlike the
    ''' Enter-action combo, nothing checks them for Nothing, and reading .Data from an empty
    ''' selection would throw partway through, leaving the spread only partly updated.
    ''' </summary>
    Private Function ApplySettings() As Boolean
        '-------------------------------------------
        Dim vspCurrent As FpSpread = Book.vspBook

        '用InputMap的方式來設定Enter鍵的行為
        Dim InputMap As FarPoint.Win.Spread.InputMap = Book.vspBook.GetInputMap(InputMapMode.WhenAncestorOfFocused)
        ' The WhenFocused map is fetched only inside a Select branch, so this stays Nothing when
        ' no Enter action is chosen or the value is outside 0 to 11.
        Dim InputMap_Editing As FarPoint.Win.Spread.InputMap = Nothing
        '跟據所選的項目,在 Keystroke 欄加入程式鍵值 Enter, 與 SpreadActions 的動作，並指定
        '給 [Enter] 鍵
        If cboEnterAction.SelectedItem IsNot Nothing Then
            ' The item's Data is converted to Integer and then cast to STAT.EditEnterAction. The
            ' same integer drives the Select below, so the saved setting and the live key binding
            ' stay in step.
            Book.Summary.SetEnterAction(CType(CInt(CType(cboEnterAction.SelectedItem, XData).Data), STAT.EditEnterAction))
        End If
        If cboEnterAction.SelectedItem IsNot Nothing Then
            ' Each value from 0 to 11 picks one SpreadActions member. Any other value leaves both
            ' Enter bindings as they were. For example, Data = 3 puts MoveToNextRow on Enter.
            Select Case CInt(CType(cboEnterAction.SelectedItem, XData).Data)
                Case 0
                    ' Each branch writes the same action into the WhenAncestorOfFocused map and
                    ' the WhenFocused map. Enter then behaves the same whether focus is on the
                    ' spread itself or on a child editor inside it.
                    InputMap.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), SpreadActions.MoveToNextColumn)
                    InputMap_Editing = vspCurrent.GetInputMap(InputMapMode.WhenFocused)
                    InputMap_Editing.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), SpreadActions.MoveToNextColumn)
                Case 1
                    InputMap.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), SpreadActions.MoveToNextColumnFirstRow)
                    InputMap_Editing = vspCurrent.GetInputMap(InputMapMode.WhenFocused)
                    InputMap_Editing.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), SpreadActions.MoveToNextColumnFirstRow)
                Case 2
                    InputMap.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), SpreadActions.MoveToNextColumnWrap)
                    InputMap_Editing = vspCurrent.GetInputMap(InputMapMode.WhenFocused)
                    InputMap_Editing.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), SpreadActions.MoveToNextColumnWrap)
                Case 3
                    InputMap.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), SpreadActions.MoveToNextRow)
                    InputMap_Editing = vspCurrent.GetInputMap(InputMapMode.WhenFocused)
                    InputMap_Editing.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), SpreadActions.MoveToNextRow)
                Case 4
                    InputMap.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), SpreadActions.MoveToNextRowFirstColumn)
                    InputMap_Editing = vspCurrent.GetInputMap(InputMapMode.WhenFocused)
                    InputMap_Editing.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), SpreadActions.MoveToNextRowFirstColumn)
                Case 5
                    InputMap.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), SpreadActions.MoveToNextRowWrap)
                    InputMap_Editing = vspCurrent.GetInputMap(InputMapMode.WhenFocused)
                    InputMap_Editing.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), SpreadActions.MoveToNextRowWrap)
                Case 6
                    InputMap.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), SpreadActions.MoveToPreviousColumn)
                    InputMap_Editing = vspCurrent.GetInputMap(InputMapMode.WhenFocused)
                    InputMap_Editing.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), SpreadActions.MoveToPreviousColumn)
                Case 7
                    InputMap.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), SpreadActions.MoveToPreviousColumnWrap)
                    InputMap_Editing = vspCurrent.GetInputMap(InputMapMode.WhenFocused)
                    InputMap_Editing.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), SpreadActions.MoveToPreviousColumnWrap)
                Case 8
                    InputMap.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), SpreadActions.MoveToPreviousRow)
                    InputMap_Editing = vspCurrent.GetInputMap(InputMapMode.WhenFocused)
                    InputMap_Editing.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), SpreadActions.MoveToPreviousRow)
                Case 9
                    InputMap.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), SpreadActions.MoveToPreviousRowWrap)
                    InputMap_Editing = vspCurrent.GetInputMap(InputMapMode.WhenFocused)
                    InputMap_Editing.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), SpreadActions.MoveToPreviousRowWrap)
                Case 10
                    ' Value 10 makes Enter begin editing the active cell instead of moving.
                    InputMap.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), SpreadActions.StartEditing)
                    InputMap_Editing = vspCurrent.GetInputMap(InputMapMode.WhenFocused)
                    InputMap_Editing.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), SpreadActions.StartEditing)
                Case 11
                    ' Value 11 makes Enter end editing and keep the active cell where it is.
                    InputMap.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), SpreadActions.StopEditing)
                    InputMap_Editing = vspCurrent.GetInputMap(InputMapMode.WhenFocused)
                    InputMap_Editing.Put(New FarPoint.Win.Spread.Keystroke(Keys.Enter, Keys.None), SpreadActions.StopEditing)
            End Select
        End If

        '将注释指标, 显示于有注释的储存格上.
        If Me.rdbCommentNone.Checked = True Then
            ' With no indicators shown, TextTipPolicy is not touched and keeps whatever value it
            ' had before.
            vspCurrent.CellNoteIndicatorVisible = False
        ElseIf Me.rdbCommentIndcator.Checked = True Then
            vspCurrent.CellNoteIndicatorVisible = True
            vspCurrent.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        Else
            ' Reached whenever neither of the first two radios is checked. The indicator shows and
            ' note tips use FloatingFocus.
            vspCurrent.CellNoteIndicatorVisible = True
            vspCurrent.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.FloatingFocus
        End If

        '是否覆盖邻居的储存格
        vspCurrent.AllowCellOverflow = Me.chkAllowCellOverflow.Checked
        '允许使用鼠标缩放
        vspCurrent.AllowUserZoom = Me.chkAllowUserZoom.Checked
        '允许在换行或换行索引之后选择区块
        vspCurrent.RetainSelectionBlock = Me.chkRetainSelectionBlock.Checked

        '窗体分割  Form Splitting
        '栏 ( Column ) 窗体分割盒的对齐
        If rdbColumnSplitBoxAlignmentLeading.Checked = True Then
            ' Only the Leading radio is tested, so any other state gives Trailing.
            vspCurrent.ColumnSplitBoxAlignment = FarPoint.Win.Spread.SplitBoxAlignment.Leading
        Else
            vspCurrent.ColumnSplitBoxAlignment = FarPoint.Win.Spread.SplitBoxAlignment.Trailing
        End If

        ' A three-way choice. Always and AsNeeded are tested in turn, and anything else falls
        ' through to Never.
        If rdbColumnSplitBoxPolicyAlways.Checked = True Then
            vspCurrent.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Always
        ElseIf rdbColumnSplitBoxPolicyAsNeeded.Checked = True Then
            vspCurrent.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.AsNeeded
        Else
            vspCurrent.ColumnSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        End If

        ' 列 ( Row ) 的窗体分割盒的对齐
        If rdbRowSplitBoxAlignmentLeading.Checked = True Then
            ' Same pattern as the column split box. Only Leading is tested and every other state
            ' becomes Trailing.
            vspCurrent.RowSplitBoxAlignment = FarPoint.Win.Spread.SplitBoxAlignment.Leading
        Else
            vspCurrent.RowSplitBoxAlignment = FarPoint.Win.Spread.SplitBoxAlignment.Trailing
        End If

        If rdbRowSplitBoxPolicyAlways.Checked Then
            vspCurrent.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Always
        ElseIf rdbRowSplitBoxPolicyAsNeeded.Checked Then
            vspCurrent.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.AsNeeded
        Else
            vspCurrent.RowSplitBoxPolicy = FarPoint.Win.Spread.SplitBoxPolicy.Never
        End If

        'ScrollBar  
        '把ScrollBar的最大值写到最後面
        vspCurrent.ScrollBarMaxAlign = Me.chkScrollBarMaxAlign.Checked
        ' ScrollBar上显示出最大值。 
        vspCurrent.ScrollBarShowMax = Me.chkScrollBarShowMax.Checked
        ' ScrollBar的显示设定
        vspCurrent.HorizontalScrollBarPolicy = CType(CInt(CType(Me.cboHorizontalScrollBarPolicy.SelectedItem, XData).Data), FarPoint.Win.Spread.ScrollBarPolicy)
        vspCurrent.VerticalScrollBarPolicy = CType(CInt(CType(Me.cboVerticalScrollBarPolicy.SelectedItem, XData).Data), FarPoint.Win.Spread.ScrollBarPolicy)

        ' Two check boxes fold into the four-valued enum. Both checked gives Both, horizontal only
        ' gives Horizontal, vertical only gives Vertical, and neither gives Off.
        If Me.chkHorizontalScrollBarTrackPolicy.Checked = True And Me.chkVerticalScrollBarTrackPolicy.Checked = True Then
            vspCurrent.ScrollBarTrackPolicy = FarPoint.Win.Spread.ScrollBarTrackPolicy.Both
        ElseIf Me.chkHorizontalScrollBarTrackPolicy.Checked = True And Me.chkVerticalScrollBarTrackPolicy.Checked = False Then
            vspCurrent.ScrollBarTrackPolicy = FarPoint.Win.Spread.ScrollBarTrackPolicy.Horizontal
        ElseIf Me.chkHorizontalScrollBarTrackPolicy.Checked = False And Me.chkVerticalScrollBarTrackPolicy.Checked = True Then
            vspCurrent.ScrollBarTrackPolicy = FarPoint.Win.Spread.ScrollBarTrackPolicy.Vertical
        Else
            vspCurrent.ScrollBarTrackPolicy = FarPoint.Win.Spread.ScrollBarTrackPolicy.Off
        End If

        '标记  Tool Tips
        If chkHorizontalScrollTipPolicy.Checked = True And chkVerticalScrollTipPolicy.Checked = True Then
            vspCurrent.ScrollTipPolicy = FarPoint.Win.Spread.ScrollTipPolicy.Both
        ElseIf chkHorizontalScrollTipPolicy.Checked = True And chkVerticalScrollTipPolicy.Checked = False Then
            vspCurrent.ScrollTipPolicy = FarPoint.Win.Spread.ScrollTipPolicy.Horizontal
        ElseIf chkHorizontalScrollTipPolicy.Checked = False And chkVerticalScrollTipPolicy.Checked = True Then
            vspCurrent.ScrollTipPolicy = FarPoint.Win.Spread.ScrollTipPolicy.Vertical
        Else
            vspCurrent.ScrollTipPolicy = FarPoint.Win.Spread.ScrollTipPolicy.Off
        End If

        'Drap & Drop.
        vspCurrent.AllowDragDrop = Me.chkAllowDragDrop.Checked
        '拉伸
        vspCurrent.AllowDragFill = Me.chkAllowDragFill.Checked
        '行内公式
        vspCurrent.AllowUserFormulas = Me.chkAllowUserFormulas.Checked
        '自动剪贴
        vspCurrent.AutoClipboard = Me.chkAutoClipboard.Checked

        ' 列頁签的按钮显示的设定
        If rdbTabStripButtonPolicyAlways.Checked = True Then
            ' Always and AsNeeded are tested first, and any other state leaves the tab strip
            ' buttons at Never.
            vspCurrent.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.Always
        ElseIf rdbTabStripButtonPolicyAsNeeded.Checked = True Then
            vspCurrent.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.AsNeeded
        Else
            vspCurrent.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.Never
        End If

        ' The ratio control is read inverted and scaled to a fraction. With Maximum = 100 and
        ' Value = 40, the result is (100 - 40) / 100 = 0.6. Value equal to Maximum gives 0.
        vspCurrent.TabStripRatio = CDbl(Me.vspTabStripRatio.Maximum - Me.vspTabStripRatio.Value) / 100
        '标签页可编辑
        vspCurrent.TabStrip.Editable = chkSheetTabEditable.Checked

        'Editing
        '储存格内文字可超出显示范围
        vspCurrent.AllowEditOverflow = Me.chkAllowEditOverflow.Checked
        '在输入模式下保持该状态
        vspCurrent.EditModePermanent = Me.chkEditModePermanent.Checked
        '在輸入模式下按下数字键或打字使文字被取代
        vspCurrent.EditModeReplace = Me.chkEditModeReplace.Checked
        ' 当焦点在 Spread 上时移动至 Spread 上一个焦点。
        vspCurrent.MoveActiveOnFocus = Me.chkMoveActiveOnFocus.Checked
        ' ButtonDrawModes
        If rdbCellButtonDisplayAlways.Checked = True Then
            ' Three separate Ifs are used, not ElseIf. If none of the radios is checked,
            ' ButtonDrawMode keeps its previous value. If more than one were checked, the last
            ' assignment, CurrentColumn, would win.
            vspCurrent.ButtonDrawMode = FarPoint.Win.Spread.ButtonDrawModes.Always
        End If
        If rdbCellButtonDisplayCurrentCell.Checked = True Then
            vspCurrent.ButtonDrawMode = FarPoint.Win.Spread.ButtonDrawModes.CurrentCell
        End If
        'ButtonDrawCurrentColumn
        If rdbCellButtonDisplayCurrentColomn.Checked = True Then
            vspCurrent.ButtonDrawMode = FarPoint.Win.Spread.ButtonDrawModes.CurrentColumn
        End If
        ' Clears only this local reference. The spread control and the settings written to it are
        ' unaffected.
        vspCurrent = Nothing
    End Function
    ''' <summary>
    ''' Handled is set first so the request does not pass on to parent controls. Only the topic in
    ''' m_HelpTopic is shown, through STAT.ShowHelpTopic with this form as owner.
    ''' </summary>
    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        '------------------------------------------------------------
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub
End Class
