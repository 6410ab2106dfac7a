' Applies the toolbar's color choices and typed font and zoom entries to the spreadsheet control
' vspBook. A color change either colors the active sheet's tab or sets the fore or back color of
' the first selection on the active sheet. Which of the selection's row and column are -1 decides
' whether that covers the whole sheet, whole rows, whole columns or a cell block. Typed font name,
' font size and zoom values are acted on only when Enter is pressed, and are handed to UpdateFont
' and UpdateZoomText. Both handlers finish by passing True and the active sheet to SetChange.
Imports System.ComponentModel.Design
Imports Microsoft.Win32
Imports Infragistics.Win.UltraWinToolbars
Imports GaldaNex.Registration
Imports Infragistics.Win.UltraWinTabbedMdi
Imports Infragistics.Win.UltraWinTabControl
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.CellType
Imports System.Runtime.Serialization.Formatters.Soap
Imports System.Runtime.Serialization.Formatters.Binary
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinSchedule
Imports GaldaNex.Chart
Imports System.Drawing.Printing
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree

Partial Public Class frmBook
    Inherits Document
#Region "Private Variable"
#End Region

#Region " tlbChildManager ToolValue Changed Event and KeyPress Event "
    'tlbChildManager
    'Choose "Tab Color","Font Color","Background Color"from ToolValueChanged Event
    Private Sub tlbChildManager_ToolValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles tlbChildManager.ToolValueChanged
        ' Only the three color picker keys are handled; any other tool value change does nothing
        ' and skips SetChange.
        Select Case e.Tool.Key
            Case "mnuFormatTabColor"
                Dim rgb As System.Drawing.Color
                rgb = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupColorPickerTool).SelectedColor
                ' A color named WindowText resets the tab's back color to Color.Empty instead of
                ' storing that system color.
                If rgb.Name = "WindowText" Then
                    vspBook.TabStrip.Item(vspBook.ActiveSheetIndex).BackColor = System.Drawing.Color.Empty
                Else
                    vspBook.TabStrip.Item(vspBook.ActiveSheetIndex).BackColor = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupColorPickerTool).SelectedColor
                End If
                SetChange(True, vspBook.ActiveSheet)
                vspBook.Refresh()
            Case "mnuFormatFontColor", "mnuFormatFillColor"
                Dim rgb As System.Drawing.Color
                rgb = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupColorPickerTool).SelectedColor
                Dim objSheet As SheetView

                With vspBook
                    .SuspendLayout()
                    objSheet = .ActiveSheet
                    ' With no selection, a one-by-one selection at the active cell is added so
                    ' that GetSelection(0) below always has a range to read.
                    If objSheet.GetSelection(0) Is Nothing Then
                        objSheet.AddSelection(objSheet.ActiveRowIndex, objSheet.ActiveColumnIndex, 1, 1)
                    End If
                    ' A range whose row and column are both -1 covers the whole sheet, so the
                    ' color goes to the sheet's default style rather than to individual cells.
                    If objSheet.GetSelection(0).Column = -1 And objSheet.GetSelection(0).Row = -1 Then
                        If e.Tool.Key = "mnuFormatFontColor" Then
                            objSheet.DefaultStyle.ForeColor = rgb
                        Else
                            objSheet.DefaultStyle.BackColor = rgb
                        End If
                    ElseIf objSheet.GetSelection(0).Column = -1 Then 'Selected Row
                        If e.Tool.Key = "mnuFormatFontColor" Then
                            ' The last row is start plus count minus one, so a selection starting
                            ' at row 2 with RowCount 3 colors rows 2 through 4.
                            objSheet.Rows(objSheet.GetSelection(0).Row, objSheet.GetSelection(0).Row + objSheet.GetSelection(0).RowCount - 1).ForeColor = rgb
                        Else
                            objSheet.Rows(objSheet.GetSelection(0).Row, objSheet.GetSelection(0).Row + objSheet.GetSelection(0).RowCount - 1).BackColor = rgb
                        End If
                    ElseIf objSheet.GetSelection(0).Row = -1 Then 'Selected Column
                        If e.Tool.Key = "mnuFormatFontColor" Then
                            objSheet.Columns(objSheet.GetSelection(0).Column, objSheet.GetSelection(0).Column + objSheet.GetSelection(0).ColumnCount - 1).ForeColor = rgb
                        Else
                            objSheet.Columns(objSheet.GetSelection(0).Column, objSheet.GetSelection(0).Column + objSheet.GetSelection(0).ColumnCount - 1).BackColor = rgb
                        End If
                    Else

                        If e.Tool.Key = "mnuFormatFontColor" Then
                            ' The block's top-left and bottom-right corners both come from the
                            ' first selection only, so any further selections keep their colors.
                            objSheet.Cells(objSheet.GetSelection(0).Row, objSheet.GetSelection(0).Column, _
                                   objSheet.GetSelection(0).Row + objSheet.GetSelection(0).RowCount - 1, _
                                   objSheet.GetSelection(0).Column + objSheet.GetSelection(0).ColumnCount - 1).ForeColor = rgb
                        Else
                            objSheet.Cells(objSheet.GetSelection(0).Row, objSheet.GetSelection(0).Column, _
                                objSheet.GetSelection(0).Row + objSheet.GetSelection(0).RowCount - 1, _
                                objSheet.GetSelection(0).Column + objSheet.GetSelection(0).ColumnCount - 1).BackColor = rgb
                        End If
                    End If
                    objSheet = Nothing
                    .ResumeLayout()
                End With
                SetChange(True, vspBook.ActiveSheet)
        End Select
    End Sub
    'tlbChildManager
    'Edit the "fonttype","fontsize" or "zoomrate" and press Enter  from ToolKeyPress Event  
    Private Sub tlbChildManager_ToolKeyPress(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolKeyPressEventArgs) Handles tlbChildManager.ToolKeyPress
        ' Entries in these boxes take effect only on Enter; other keys are left to the tool's own
        ' text editing.
        If e.KeyChar = ChrW(Keys.Enter) Then
            Select Case e.Tool.Key
                Case "mnuFormatFontName"
                    Call UpdateFont(CType(CType(e.Tool, Infragistics.Win.UltraWinToolbars.FontListTool), Infragistics.Win.UltraWinToolbars.TextBoxTool).Text)
                Case "mnuFormatFontSize"
                    ' Val reads leading digits and yields 0 for text without a number, so "12pt"
                    ' gives size 12 and "abc" gives 0.
                    Call UpdateFont(CSng(Val(CType(CType(e.Tool, Infragistics.Win.UltraWinToolbars.ComboBoxTool), Infragistics.Win.UltraWinToolbars.TextBoxTool).Text)))
                Case "mnuViewZoomFactor"
                    ' The zoom box holds a percentage, so entering 150 gives a factor of 1.5.
                    Call UpdateZoomText(CSng(Val(CType(CType(e.Tool, Infragistics.Win.UltraWinToolbars.ComboBoxTool), Infragistics.Win.UltraWinToolbars.TextBoxTool).Text)) / 100)
            End Select
            ' Focus returns to the sheet after Enter, and SetChange runs for any tool's Enter,
            ' even one whose key matched none of the cases.
            vspBook.Focus()
            SetChange(True, vspBook.ActiveSheet)
        End If
    End Sub
#End Region
End Class
