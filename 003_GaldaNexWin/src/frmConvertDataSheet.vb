' Converts a spreadsheet file saved by the older spread control vspOld, whose settings use
' FPSpreadADO constants, into a .NET FarPoint SheetView. GetSheet loads the file into vspOld and
' sizes the target sheet. For each data column it copies the header label, then reads alignment
' and cell-type settings from row 1 and rebuilds them as FarPoint cell types. It then copies the
' column's values across as clip text. Throughout, the main form's status bar shows progress, and
' a Finally block restores the bar. VDate and VTime parse the fixed-width limit strings that the
' old control returns for date and time cells.
Option Strict Off
Option Explicit On

Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Public Class frmConvertDataSheet
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Resource manager bound to this form's type; it supplies the localized "open.error" text used
    ''' when loading fails.
    ''' </summary>
    Dim localres As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager(GetType(frmConvertDataSheet))
    ''' <summary>
    ''' Topic name that the HelpRequested handler passes to STAT.ShowHelpTopic.
    ''' </summary>
    Dim m_HelpTopic As String = "index.html"

	'================================================================================
	' Public Methods & Propertys
	'================================================================================

    Public Function GetSheet(ByVal OldFile As String, ByVal SheetView As Spread.SheetView) As Boolean
        ' GetSheet returns True only after every data column has been converted. It returns False
        ' when the file cannot be loaded. After an exception it falls out of the Try without a
        ' Return, so the function yields the default value False.
        Try
            ' Lets pending window messages be handled before the long conversion starts and the
            ' wait cursor is set.
            System.Windows.Forms.Application.DoEvents()
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            Dim Summary As New Summary(True)

            ' Resets the progress bar to 0, shows it and hides the message panel; the Finally
            ' block reverses the visibility on every exit path.
            With VST.fMainForm.stbMain
                .Panels.Item("cbtStatusProgressBar").ProgressBarInfo.Value = 0
                .Panels.Item("cbtStatusProgressBar").Visible = True
                .Panels.Item("cbtStatusMsg").Visible = False
                .Refresh()
            End With

            With vspOld
                ' A failed load is reported both in a message box and on the status line; the
                ' Finally block still restores the status bar after this early return.
                If .LoadFromFile(OldFile) = False Then
                    MsgBox(localres.GetString("open.error"), MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                    Call VST.SetMessage(localres.GetString("open.error"))
                    Return False
                End If

                Dim intCol As Integer
                Dim Column As Spread.Column

                Dim strDecimal As String

                Dim intItem As Integer
                Dim strList() As String

                ' The target is sized from MaxCols and MaxRows, which can exceed the filled area;
                ' only the first DataColCnt columns are converted below.
                SheetView.ColumnCount = .MaxCols
                SheetView.RowCount = .MaxRows

                ' Columns in the old control are 1-based, with row 0 holding the headers; target
                ' columns are 0-based, hence intCol - 1. If DataColCnt is 0 the loop never runs,
                ' so the division below cannot hit zero.
                For intCol = 1 To .DataColCnt
                    ' Percentage of columns done. With 3 data columns, column 1 gives 33.33, which
                    ' is converted to 33 on assignment; column 3 gives 100.
                    VST.fMainForm.stbMain.Panels.Item("cbtStatusProgressBar").ProgressBarInfo.Value = 100 * intCol / .DataColCnt
                    VST.fMainForm.stbMain.Refresh()

                    'Get the row 0 (col header) setting for column and setup SSheet column
                    .Row = 0
                    ' The old control exposes one current cell through Row and Col, so every
                    ' property read afterwards refers to that cell. After the header is read, row
                    ' 1 serves as the template for the whole column's formatting.
                    .Col = intCol
                    Column = SheetView.Columns.Item(intCol - 1)
                    Column.Label = .Text

                    'Get the row 1 setting for column and setup SSheet column
                    .Row = 1

                    'Lets convert the Horizontal Alignment
                    Select Case .TypeHAlign
                        ' Alignment values that match none of these cases leave the target column
                        ' at its default alignment.
                        Case FPSpreadADO.TypeHAlignConstants.TypeHAlignCenter
                            Column.HorizontalAlignment = CellHorizontalAlignment.Center
                        Case FPSpreadADO.TypeHAlignConstants.TypeHAlignLeft
                            Column.HorizontalAlignment = CellHorizontalAlignment.Left
                        Case FPSpreadADO.TypeHAlignConstants.TypeHAlignRight
                            Column.HorizontalAlignment = CellHorizontalAlignment.Right
                    End Select

                    'Lets convert the Vertical Alignment
                    Select Case .TypeVAlign
                        Case FPSpreadADO.TypeVAlignConstants.TypeVAlignBottom
                            Column.VerticalAlignment = CellVerticalAlignment.Bottom
                        Case FPSpreadADO.TypeVAlignConstants.TypeVAlignCenter
                            Column.VerticalAlignment = CellVerticalAlignment.Center
                        Case FPSpreadADO.TypeVAlignConstants.TypeVAlignTop
                            Column.VerticalAlignment = CellVerticalAlignment.Top
                    End Select

                    'Lets setup the CellType
                    Select Case .CellType
                        Case FPSpreadADO.CellTypeConstants.CellTypeComboBox
                            ' Combo items are read by stepping TypeComboBoxIndex and reading
                            ' TypeComboBoxString each time. With a count of 0, ReDim strList(-1)
                            ' gives an empty array and the loop does not run.
                            Column.CellType = New ComboBoxCellType ' === Type Combobox ===
                            ReDim strList(.TypeComboBoxCount - 1)
                            For intItem = 0 To (.TypeComboBoxCount - 1)
                                .TypeComboBoxIndex = intItem
                                strList(intItem) = .TypeComboBoxString
                            Next intItem
                            With CType(Column.CellType, ComboBoxCellType)
                                .Items = strList
                                .Editable = True
                            End With

                        Case FPSpreadADO.CellTypeConstants.CellTypeCurrency
                            ' === Type Currency ===
                            strDecimal = .TypeCurrencyDecimal

                            ' The separator is saved in strDecimal first because the block write
                            ' below clears it on this column of the old control. Row and Row2 are
                            ' then reset to 1 so that the following Type* reads come from row 1
                            ' again.
                            .BlockMode = True
                            .Col = intCol
                            .Col2 = intCol
                            .Row = -1
                            .Row2 = -1
                            .TypeCurrencyDecimal = ""
                            .BlockMode = False
                            .Row = 1

                            ' Under Option Strict Off, CInt and CDec convert whatever the old
                            ' control returns; text that is not numeric throws, and the Catch
                            ' below turns that into a False result.
                            Dim celCellType As New CurrencyCellType
                            celCellType.CurrencySymbol = .TypeCurrencySymbol
                            celCellType.ShowCurrencySymbol = .TypeCurrencyShowSymbol
                            celCellType.DecimalPlaces = CInt(.TypeCurrencyDecPlaces)
                            celCellType.DecimalSeparator = strDecimal
                            celCellType.MaximumValue = CDec(.TypeCurrencyMax)
                            celCellType.MinimumValue = CDec(.TypeCurrencyMin)
                            celCellType.Separator = .TypeCurrencySeparator
                            celCellType.ShowSeparator = .TypeCurrencyShowSep
                            Column.CellType = celCellType

                        ' Minimum and maximum dates are parsed by VDate. The short-date display
                        ' format is always set here, whatever format the old cell used.
                        Case FPSpreadADO.CellTypeConstants.CellTypeDate
                            ' === Type Date ===
                            Dim CellType As New DateTimeCellType
                            CellType.MaximumDate = VDate(.TypeDateMax)
                            CellType.MinimumDate = VDate(.TypeDateMin)
                            CellType.DateTimeFormat = DateTimeFormat.ShortDate
                            Column.CellType = CellType

                        ' The old cell's show-seconds flag decides whether VTime reads the seconds
                        ' digits of each limit.
                        Case FPSpreadADO.CellTypeConstants.CellTypeTime
                            ' === Type Time ===
                            Dim CellType As New DateTimeCellType
                            CellType.DateTimeFormat = DateTimeFormat.TimeOnly
                            CellType.MaximumTime = VTime(.TypeTimeMax, .TypeTimeSeconds)
                            CellType.MinimumTime = VTime(.TypeTimeMin, .TypeTimeSeconds)
                            Column.CellType = CellType

                        ' Edit cells become text cells. Casing or character-set values that match
                        ' no case keep the TextCellType defaults.
                        Case FPSpreadADO.CellTypeConstants.CellTypeEdit
                            ' === Type Edit ===
                            Dim CellType As New TextCellType
                            CellType.MaxLength = .TypeEditLen
                            CellType.Multiline = .TypeEditMultiLine

                            Select Case .TypeEditCharCase
                                Case FPSpreadADO.TypeEditCharCaseConstants.TypeEditCharCaseLower
                                    CellType.CharacterCasing = CharacterCasing.Lower
                                Case FPSpreadADO.TypeEditCharCaseConstants.TypeEditCharCaseUpper
                                    CellType.CharacterCasing = CharacterCasing.Upper
                                Case FPSpreadADO.TypeEditCharCaseConstants.TypeEditCharCaseNoChange
                                    CellType.CharacterCasing = CharacterCasing.Normal
                            End Select

                            Select Case .TypeEditCharSet
                                Case FPSpreadADO.TypeEditCharSetConstants.TypeEditCharSetAlpha
                                    CellType.CharacterSet = CharacterSet.Alpha
                                Case FPSpreadADO.TypeEditCharSetConstants.TypeEditCharSetNumeric
                                    CellType.CharacterSet = CharacterSet.Numeric
                                Case FPSpreadADO.TypeEditCharSetConstants.TypeEditCharSetASCII
                                    CellType.CharacterSet = CharacterSet.ASCII
                                Case FPSpreadADO.TypeEditCharSetConstants.TypeEditCharSetDBCS
                                    CellType.CharacterSet = CharacterSet.DoubleByte
                            End Select
                            Column.CellType = CellType

                        ' Float and Integer columns both become GeneralCellType, so their limits
                        ' and formats are not carried over.
                        Case FPSpreadADO.CellTypeConstants.CellTypeFloat
                            ' === Type Float ===
                            Column.CellType = New GeneralCellType

                        Case FPSpreadADO.CellTypeConstants.CellTypeInteger
                            ' === Type Integer ===
                            Column.CellType = New GeneralCellType

                        ' Same save-then-clear sequence for the decimal separator as in the
                        ' currency case; strDecimal is what reaches the new cell type.
                        Case FPSpreadADO.CellTypeConstants.CellTypeNumber
                            ' === Type Number ===
                            strDecimal = .TypeNumberDecimal

                            .BlockMode = True
                            .Col = intCol
                            .Col2 = intCol
                            .Row = -1
                            .Row2 = -1
                            .TypeNumberDecimal = ""
                            .BlockMode = False

                            .Row = 1

                            Dim celCellType As New NumberCellType
                            celCellType.DecimalPlaces = CInt(.TypeNumberDecPlaces)
                            celCellType.DecimalSeparator = strDecimal
                            ' Maps the old leading-zero option: Blank becomes No, Yes becomes Yes,
                            ' and No becomes Optional.
                            Select Case .TypeNumberLeadingZero
                                Case FPSpreadADO.TypeLeadingZeroConstants.TypeLeadingZeroBlank
                                    celCellType.LeadingZero = LeadingZero.No
                                Case FPSpreadADO.TypeLeadingZeroConstants.TypeLeadingZeroYes
                                    celCellType.LeadingZero = LeadingZero.Yes
                                Case FPSpreadADO.TypeLeadingZeroConstants.TypeLeadingZeroNo
                                    celCellType.LeadingZero = LeadingZero.Optional
                            End Select
                            celCellType.MaximumValue = .TypeNumberMax
                            celCellType.MinimumValue = .TypeNumberMin
                            ' Negative styles not listed here leave NegativeFormat at the
                            ' NumberCellType default.
                            Select Case .TypeNumberNegStyle
                                Case FPSpreadADO.TypeNumberNegStyleConstants.TypeNumberNegStyleDisplayedAsRed
                                    celCellType.NegativeFormat = NegativeFormat.ShowRed
                                Case FPSpreadADO.TypeNumberNegStyleConstants.TypeNumberNegStyleLeftParens
                                    celCellType.NegativeFormat = NegativeFormat.Parenthesis
                                Case FPSpreadADO.TypeNumberNegStyleConstants.TypeNumberNegStyleLeftParensRed
                                    celCellType.NegativeFormat = NegativeFormat.ParenthesisShowRed
                                Case FPSpreadADO.TypeNumberNegStyleConstants.TypeNumberNegStyleLeftParensRedSep
                                    celCellType.NegativeFormat = NegativeFormat.ParenthesisShowRedShowSeparator
                                Case FPSpreadADO.TypeNumberNegStyleConstants.TypeNumberNegStyleLeftParensSep
                                    celCellType.NegativeFormat = NegativeFormat.ParenthesisShowSeparator
                                Case FPSpreadADO.TypeNumberNegStyleConstants.TypeNumberNegStyleSignedSep
                                    celCellType.NegativeFormat = NegativeFormat.Unsigned
                            End Select
                            celCellType.Separator = .TypeNumberSeparator
                            celCellType.ShowSeparator = .TypeNumberShowSep
                            Column.CellType = celCellType

                        Case FPSpreadADO.CellTypeConstants.CellTypePercent
                            ' === Type Percent ===
                            strDecimal = .TypePercentDecimal

                            .BlockMode = True
                            .Col = intCol
                            .Col2 = intCol
                            .Row = -1
                            .Row2 = -1
                            .TypePercentDecimal = ""
                            .BlockMode = False
                            .Row = 1

                            Dim celCellType As New PercentCellType
                            celCellType.DecimalPlaces = CInt(.TypePercentDecPlaces)
                            celCellType.DecimalSeparator = strDecimal
                            Select Case .TypePercentLeadingZero
                                Case FPSpreadADO.TypeLeadingZeroConstants.TypeLeadingZeroBlank
                                    celCellType.LeadingZero = LeadingZero.No
                                Case FPSpreadADO.TypeLeadingZeroConstants.TypeLeadingZeroYes
                                    celCellType.LeadingZero = LeadingZero.Yes
                                Case FPSpreadADO.TypeLeadingZeroConstants.TypeLeadingZeroNo
                                    celCellType.LeadingZero = LeadingZero.Optional
                            End Select

                            celCellType.MaximumValue = .TypePercentMax
                            celCellType.MinimumValue = .TypePercentMin
                            ' Several old percent styles collapse onto each of the four new
                            ' formats. For example, LeftParens, TrailingSign and UnSigned all
                            ' become Minus.
                            Select Case .TypePercentNegStyle
                                Case _
                                  FPSpreadADO.TypePercentNegStyleConstants.TypePercentNegStyleLeftParens, _
                                  FPSpreadADO.TypePercentNegStyleConstants.TypePercentNegStyleTrailingSign, _
                                  FPSpreadADO.TypePercentNegStyleConstants.TypePercentNegStyleUnSigned
                                    celCellType.NegativeFormat = PercentNegativeFormat.Minus
                                Case _
                                  FPSpreadADO.TypePercentNegStyleConstants.TypePercentNegStyleLeadingSignRed, _
                                  FPSpreadADO.TypePercentNegStyleConstants.TypePercentNegStyleLeftParensRed
                                    celCellType.NegativeFormat = PercentNegativeFormat.RedColor
                                Case _
                                  FPSpreadADO.TypePercentNegStyleConstants.TypePercentNegStyleLeadingSign, _
                                  FPSpreadADO.TypePercentNegStyleConstants.TypePercentNegStyleTrailingSignRed
                                    celCellType.NegativeFormat = PercentNegativeFormat.SeparateSign
                                Case _
                                  FPSpreadADO.TypePercentNegStyleConstants.TypePercentNegStyleLeadingSignSpace, _
                                  FPSpreadADO.TypePercentNegStyleConstants.TypePercentNegStyleTrailingSignSpace
                                    celCellType.NegativeFormat = PercentNegativeFormat.SignSpace
                            End Select
                            Column.CellType = celCellType
                    End Select

                    ' === We need to fetch the valus and place them into the columns ===
                    If .CellType = FPSpreadADO.CellTypeConstants.CellTypeCurrency Then
                        ' Current Row is still 1 and Col is intCol, so Col2 and Row2 select rows 1
                        ' through DataRowCnt of this column. That block is pasted into target
                        ' column intCol - 1 as a single-column clip.
                        .Col2 = intCol
                        .Row2 = .DataRowCnt
                        ' Currency columns are copied with ClipValue, while every other type is
                        ' copied with Clip on the lines below.
                        SheetView.SetClipValue(-1, intCol - 1, -1, 1, vspOld.ClipValue)
                    Else
                        .Col2 = intCol
                        .Row2 = .DataRowCnt
                        SheetView.SetClipValue(-1, intCol - 1, -1, 1, vspOld.Clip)
                    End If
                Next intCol
            End With

            ' Reached only after every data column has been converted and copied.
            Return True

        Catch ex As Exception
            ' Any failure during conversion is reported on the status line, and the function then
            ' returns its default False.
            Call VST.SetMessage(ex)
        Finally
            ' Runs on every exit path, including the early False return, to hide the progress bar
            ' and show the message panel again.
            With VST.fMainForm.stbMain
                .Panels.Item("cbtStatusProgressBar").Visible = False
                .Panels.Item("cbtStatusMsg").Visible = True
            End With
        End Try
    End Function

	'================================================================================
	' Private Methods & Propertys
	'================================================================================

    Private Function VDate(ByVal str As String) As Date
        ' Expects a fixed-width MMDDYYYY string: characters 0–1 hold the month, 2–3 the day, and
        ' everything from index 4 on the year. DateSerial rolls out-of-range parts over rather
        ' than failing, for example month 13 becomes the first month of the next year. Strings
        ' shorter than five characters make Substring throw.
        Return DateSerial(CInt(str.Substring(4)), CInt(str.Substring(0, 2)), CInt(str.Substring(2, 2)))
    End Function

    Private Function VTime(ByVal str As String, ByVal ShowSecond As Boolean) As TimeSpan
        ' Reads a fixed-width HHMMSS string; "134502" gives 13 hours, 45 minutes and 2 seconds.
        If ShowSecond Then
            Return New System.TimeSpan(CInt(str.Substring(0, 2)), CInt(str.Substring(2, 2)), CInt(str.Substring(4, 2)))
        Else
            ' Without seconds, only the first four characters are read and the seconds are set to
            ' 0, so "1345" is enough.
            Return New System.TimeSpan(CInt(str.Substring(0, 2)), CInt(str.Substring(2, 2)), 0)
        End If
    End Function

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Marking the event handled keeps it from passing on to parent controls before this form's
        ' own help topic is shown.
        hlpevent.Handled = True
        Call STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub

End Class
