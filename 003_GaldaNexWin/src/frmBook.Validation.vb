' Checks whether the workbook is ready for a command and keeps the formatting toolbar in step with
' what is selected in the spreadsheet control. DialogBoxCheck tests the license, then whether the
' active sheet holds any data, and returns Cancel after showing the first message that applies.
' The parameterless ResolveSelection reads the first selection range of the active sheet, works
' out whether it covers the whole sheet, a column, a row or cells, and passes that object to the
' matching overload. Each overload copies font and alignment into the toolbar tools with two
' toolbar events switched off. SheetNameDuplicated reports whether another sheet shares the given
' sheet's name.
Option Strict On

#Region " Imports "

Imports GaldaNex.RichText
Imports System
Imports System.Drawing
Imports System.Text
Imports System.EventArgs
Imports System.CodeDom.Compiler
Imports System.Runtime.Serialization.Formatters.Soap
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports FPSpreadADO
Imports FarPoint.PluginCalendar.WinForms
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.ChartSpread
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports GaldaNex.Email

#End Region

#Region " Class frmBook "

Partial Public Class frmBook
    Inherits Document

#Region " Private Variables "

#End Region

#Region " Private Methods "

#Region " Validation "

	''' <summary>
	''' Checks run in a fixed order: license, then columns, then rows, so only the first failing
	''' condition's message is shown. GetLastNonEmptyColumn and GetLastNonEmptyRow give -1 when no
	''' cell of the active sheet holds data, so an empty sheet cancels at the column check before
	''' the row check is reached.
	''' </summary>
	Private Function DialogBoxCheck() As System.Windows.Forms.DialogResult

		If VST.CurrentLicense.Expired Then
			MsgBox(VST.mainres.GetString("command.license.expired"), MsgBoxStyle.Critical)
			Return System.Windows.Forms.DialogResult.Cancel
		ElseIf vspBook.ActiveSheet.GetLastNonEmptyColumn(NonEmptyItemFlag.Data) = -1 Then
			MsgBox(VST.mainres.GetString("command.cancelled.nocolumn"), MsgBoxStyle.Critical)
			Return System.Windows.Forms.DialogResult.Cancel
		ElseIf vspBook.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) = -1 Then
			MsgBox(VST.mainres.GetString("command.cancelled.norow"), MsgBoxStyle.Critical)
			Return System.Windows.Forms.DialogResult.Cancel
		Else
			Return System.Windows.Forms.DialogResult.OK
		End If

	End Function

#End Region

    ''' <summary>
    ''' Mirrors a sheet-wide style onto the toolbar: the bold, italic and underline buttons, the
    ''' font name and size boxes, and the three alignment buttons.
    ''' </summary>
    Private Function ResolveSelection(ByVal StyleInfo As StyleInfo) As Boolean

        With Me.tlbChildManager
            ' AfterToolDropdown and BeforeCheckChanged are switched off while Checked and Text are
            ' set, so handlers bound to them do not react to these programmatic updates; they are
            ' switched back on at the end.
            .EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.AfterToolDropdown, False)
            .EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.BeforeCheckChanged, False)
            ' The font test reads the active sheet's DefaultStyle, while the else branch reads the
            ' font of the StyleInfo passed in.
            If vspBook.ActiveSheet.DefaultStyle.Font Is Nothing Then
                CType(.Tools.Item("cbtFormatBold"), StateButtonTool).Checked = False
                CType(.Tools.Item("cbtFormatItalic"), StateButtonTool).Checked = False
                CType(.Tools.Item("cbtFormatUnderline"), StateButtonTool).Checked = False
                ' With no font, the name and size boxes are emptied and the three style buttons
                ' are unchecked.
                CType(.Tools.Item("mnuFormatFontName"), FontListTool).Text = ""
                CType(.Tools.Item("mnuFormatFontSize"), ComboBoxTool).Text = ""
            Else
                CType(.Tools.Item("cbtFormatBold"), StateButtonTool).Checked = StyleInfo.Font.Bold
                CType(.Tools.Item("cbtFormatItalic"), StateButtonTool).Checked = StyleInfo.Font.Italic
                CType(.Tools.Item("cbtFormatUnderline"), StateButtonTool).Checked = StyleInfo.Font.Underline
                CType(.Tools.Item("mnuFormatFontName"), FontListTool).Text = StyleInfo.Font.Name
                CType(.Tools.Item("mnuFormatFontSize"), ComboBoxTool).Text = StyleInfo.Font.Size.ToString
            End If
            ' Each alignment button is checked only when the alignment equals its value, so at
            ' most one of the three is on; any other alignment, for example General, leaves all
            ' three unchecked.
            CType(.Tools.Item("cbtFormatLeft"), StateButtonTool).Checked = StyleInfo.HorizontalAlignment = CellHorizontalAlignment.Left
            CType(.Tools.Item("cbtFormatCenter"), StateButtonTool).Checked = StyleInfo.HorizontalAlignment = CellHorizontalAlignment.Center
            CType(.Tools.Item("cbtFormatRight"), StateButtonTool).Checked = StyleInfo.HorizontalAlignment = CellHorizontalAlignment.Right
            .EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.AfterToolDropdown, True)
            .EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.BeforeCheckChanged, True)

        End With

    End Function

    ''' <summary>
    ''' Same toolbar update as the style overload, with the font and alignment taken from a whole
    ''' column; a column with no font clears the font tools.
    ''' </summary>
    Private Function ResolveSelection(ByVal Column As FarPoint.Win.Spread.Column) As Boolean

        With Me.tlbChildManager
            .EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.AfterToolDropdown, False)
            .EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.BeforeCheckChanged, False)
            If Column.Font Is Nothing Then
                CType(.Tools.Item("cbtFormatBold"), StateButtonTool).Checked = False
                CType(.Tools.Item("cbtFormatItalic"), StateButtonTool).Checked = False
                CType(.Tools.Item("cbtFormatUnderline"), StateButtonTool).Checked = False
                CType(.Tools.Item("mnuFormatFontName"), FontListTool).Text = ""
                CType(.Tools.Item("mnuFormatFontSize"), ComboBoxTool).Text = ""
            Else
                CType(.Tools.Item("cbtFormatBold"), StateButtonTool).Checked = Column.Font.Bold
                CType(.Tools.Item("cbtFormatItalic"), StateButtonTool).Checked = Column.Font.Italic
                CType(.Tools.Item("cbtFormatUnderline"), StateButtonTool).Checked = Column.Font.Underline
                CType(.Tools.Item("mnuFormatFontName"), FontListTool).Text = Column.Font.Name
                CType(.Tools.Item("mnuFormatFontSize"), ComboBoxTool).Text = Column.Font.Size.ToString
            End If
            CType(.Tools.Item("cbtFormatLeft"), StateButtonTool).Checked = Column.HorizontalAlignment = CellHorizontalAlignment.Left
            CType(.Tools.Item("cbtFormatCenter"), StateButtonTool).Checked = Column.HorizontalAlignment = CellHorizontalAlignment.Center
            CType(.Tools.Item("cbtFormatRight"), StateButtonTool).Checked = Column.HorizontalAlignment = CellHorizontalAlignment.Right
            .EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.AfterToolDropdown, True)
            .EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.BeforeCheckChanged, True)

        End With

    End Function

    ''' <summary>
    ''' Same toolbar update, taken from a whole row's font and horizontal alignment.
    ''' </summary>
    Private Function ResolveSelection(ByVal Row As FarPoint.Win.Spread.Row) As Boolean

        With Me.tlbChildManager
            .EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.AfterToolDropdown, False)
            .EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.BeforeCheckChanged, False)
            If Row.Font Is Nothing Then
                CType(.Tools.Item("cbtFormatBold"), StateButtonTool).Checked = False
                CType(.Tools.Item("cbtFormatItalic"), StateButtonTool).Checked = False
                CType(.Tools.Item("cbtFormatUnderline"), StateButtonTool).Checked = False
                CType(.Tools.Item("mnuFormatFontName"), FontListTool).Text = ""
                CType(.Tools.Item("mnuFormatFontSize"), ComboBoxTool).Text = ""
            Else
                CType(.Tools.Item("cbtFormatBold"), StateButtonTool).Checked = Row.Font.Bold
                CType(.Tools.Item("cbtFormatItalic"), StateButtonTool).Checked = Row.Font.Italic
                CType(.Tools.Item("cbtFormatUnderline"), StateButtonTool).Checked = Row.Font.Underline
                CType(.Tools.Item("mnuFormatFontName"), FontListTool).Text = Row.Font.Name
                CType(.Tools.Item("mnuFormatFontSize"), ComboBoxTool).Text = Row.Font.Size.ToString
            End If
            CType(.Tools.Item("cbtFormatLeft"), StateButtonTool).Checked = Row.HorizontalAlignment = CellHorizontalAlignment.Left
            CType(.Tools.Item("cbtFormatCenter"), StateButtonTool).Checked = Row.HorizontalAlignment = CellHorizontalAlignment.Center
            CType(.Tools.Item("cbtFormatRight"), StateButtonTool).Checked = Row.HorizontalAlignment = CellHorizontalAlignment.Right
            .EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.AfterToolDropdown, True)
            .EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.BeforeCheckChanged, True)

        End With

    End Function

    ''' <summary>
    ''' Same toolbar update, taken from a single cell; no caller in this file uses it, since a cell
    ''' selection only resets the property pane.
    ''' </summary>
    Private Function ResolveSelection(ByVal Cell As FarPoint.Win.Spread.Cell) As Boolean

        With Me.tlbChildManager
            .EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.AfterToolDropdown, False)
            .EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.BeforeCheckChanged, False)
            If Cell.Font Is Nothing Then
                CType(.Tools.Item("cbtFormatBold"), StateButtonTool).Checked = False
                CType(.Tools.Item("cbtFormatItalic"), StateButtonTool).Checked = False
                CType(.Tools.Item("cbtFormatUnderline"), StateButtonTool).Checked = False
                CType(.Tools.Item("mnuFormatFontName"), FontListTool).Text = ""
                CType(.Tools.Item("mnuFormatFontSize"), ComboBoxTool).Text = ""
            Else
                CType(.Tools.Item("cbtFormatBold"), StateButtonTool).Checked = Cell.Font.Bold
                CType(.Tools.Item("cbtFormatItalic"), StateButtonTool).Checked = Cell.Font.Italic
                CType(.Tools.Item("cbtFormatUnderline"), StateButtonTool).Checked = Cell.Font.Underline
                CType(.Tools.Item("mnuFormatFontName"), FontListTool).Text = Cell.Font.Name
                CType(.Tools.Item("mnuFormatFontSize"), ComboBoxTool).Text = Cell.Font.Size.ToString
            End If
            CType(.Tools.Item("cbtFormatLeft"), StateButtonTool).Checked = Cell.HorizontalAlignment = CellHorizontalAlignment.Left
            CType(.Tools.Item("cbtFormatCenter"), StateButtonTool).Checked = Cell.HorizontalAlignment = CellHorizontalAlignment.Center
            CType(.Tools.Item("cbtFormatRight"), StateButtonTool).Checked = Cell.HorizontalAlignment = CellHorizontalAlignment.Right
            .EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.AfterToolDropdown, True)
            .EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.BeforeCheckChanged, True)

        End With

    End Function

	''' <summary>
	''' Entry point for refreshing the toolbar and property pane after the selection changes;
	''' exceptions are not raised to the caller but passed to VST.SetMessage.
	''' </summary>
	Private Function ResolveSelection() As Boolean

		Try

			Dim Range As CellRange

            ' When m_Exit is set, Exit Try skips all work, and the function falls through to its
            ' end and gives the default False.
            If Me.m_Exit Then Exit Try
            If vspBook.ActiveSheet Is Nothing Then Return False
            ' Only the first selection range is looked at; further ranges of a multiple selection
            ' have no effect.
            Range = vspBook.ActiveSheet.GetSelection(0)
			' No selection leaves the toolbar and pane as they are.
			If Range Is Nothing Then Return True

			' In a selection range, Row = -1 means whole columns and Column = -1 means whole rows.
			' The Xor is true only when exactly one is -1, so the formula text is refreshed for a
			' full row or full column but not for the whole sheet or a cell block. Selecting
			' column C gives Row -1 and Column 2, so it qualifies.
			If Range.Column = -1 Xor Range.Row = -1 Then
				Me.UpdateTextFormula(vspBook.ActiveSheet, False)
			End If

            With Me.tlbChildManager

                .EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.AfterToolDropdown, False)
                .EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.BeforeCheckChanged, False)

                ' Both indexes at -1 means the whole sheet is selected, so the sheet's
                ' DefaultStyle stands for the selection. Each overload called here switches the
                ' two events back on before returning, so they are already on again when
                ' UpdatePropertyPane runs.
                If Range.Row = -1 And Range.Column = -1 Then
                    Me.ResolveSelection(vspBook.ActiveSheet.DefaultStyle)
                    Me.UpdatePropertyPane(STAT.PropertyBookPaneIndex.SheetFormat, Nothing)
                ElseIf Range.Row = -1 Then
                    ' Whole column: Range.Column is the index of the first selected column, and
                    ' that column's settings are shown.
                    Me.ResolveSelection(vspBook.ActiveSheet.Columns.Item(Range.Column))
                    Me.UpdatePropertyPane(STAT.PropertyBookPaneIndex.ColumnFormat, Nothing)
                ElseIf Range.Column = -1 Then
                    ' Whole row: the first selected row is used in the same way.
                    Me.ResolveSelection(vspBook.ActiveSheet.Rows.Item(Range.Row))
                    Me.UpdatePropertyPane(STAT.PropertyBookPaneIndex.RowFormat, Nothing)
                Else
                    ' A normal cell block leaves the font and alignment tools unchanged and sets
                    ' the property pane to None.
                    Me.UpdatePropertyPane(STAT.PropertyBookPaneIndex.None, Nothing)
                End If

                .EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.AfterToolDropdown, True)
                .EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.BeforeCheckChanged, True)

            End With

        Catch ex As Exception

            VST.SetMessage(ex)

        End Try

    End Function

    ''' <summary>
    ''' Gives True when any other sheet in the workbook has the same name as ActiveSheet; with no
    ''' match the loop ends and the function gives the default False.
    ''' </summary>
    Private Function SheetNameDuplicated(ByVal ActiveSheet As FarPoint.Win.Spread.SheetView) As Boolean

        Dim i, SheetIndex As Integer
        Dim SheetName As String
        Dim Sheet As FarPoint.Win.Spread.SheetView

        ' The sheet's own position is needed so that its own name is not counted as a duplicate.
        SheetIndex = vspBook.Sheets.IndexOf(ActiveSheet)
        SheetName = ActiveSheet.SheetName
        ' i counts positions alongside the For Each, because Sheet alone does not give its index.
        ' Example: with sheets named A, B, A and the third sheet active, SheetIndex is 2; at i = 0
        ' the name A matches and 0 differs from 2, so the result is True.
        For Each Sheet In vspBook.Sheets
            If SheetName = Sheet.SheetName AndAlso SheetIndex <> i Then Return True
            i += 1
        Next

    End Function

#End Region

End Class

#End Region
