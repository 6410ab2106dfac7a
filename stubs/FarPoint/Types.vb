' Stands in for the FarPoint Spread for Windows Forms library's small types: the enums, borders, pictures,
' calc-engine errors and helpers, selection ranges and parse errors that the program names. Written from
' the program's callers.
Imports System.Drawing.Drawing2D

Namespace FarPoint.Excel
End Namespace
Namespace FarPoint.PluginCalendar.WinForms
End Namespace
Namespace FarPoint.Win.Spread.ChartSpread
End Namespace
Namespace FarPoint.Win.Spread.Printing
End Namespace

Namespace FarPoint.Win.SuperEdit
    Public Enum AcceptsArrowKeys
        None = 0
        AllArrows = 1
        LeftRight = 2
        UpDown = 3
    End Enum
End Namespace

Namespace FarPoint.Win
    ''' <summary>A cell border.</summary>
    Public Interface IBorder
    End Interface

    ''' <summary>One side of a ComplexBorder.</summary>
    <Serializable>
    Public Class ComplexBorderSide
        Public Property Color As Color
        Public Property Width As Integer
        Public Property DashStyle As DashStyle
        Public Sub New(color As Color, width As Integer, dashStyle As DashStyle)
            Me.Color = color : Me.Width = width : Me.DashStyle = dashStyle
        End Sub
        Public Overrides Function ToString() As String
            Return Color.Name & " " & Width & " " & DashStyle.ToString
        End Function
    End Class

    ''' <summary>A border given side by side; a side left Nothing is not drawn.</summary>
    <Serializable>
    Public Class ComplexBorder
        Implements IBorder
        Public Property Left As ComplexBorderSide
        Public Property Top As ComplexBorderSide
        Public Property Right As ComplexBorderSide
        Public Property Bottom As ComplexBorderSide
        Public Sub New(left As ComplexBorderSide, top As ComplexBorderSide, right As ComplexBorderSide, bottom As ComplexBorderSide)
            Me.Left = left : Me.Top = top : Me.Right = right : Me.Bottom = bottom
        End Sub
    End Class

    ''' <summary>A background picture of a cell type.</summary>
    Public Class Picture
        Public Property Image As Image
    End Class

    Public Enum TextOrientation
        TextHorizontal = 0
        TextVertical = 1
        TextTopDown = 2
        TextRotateLeft = 3
        TextRotateRight = 4
        VerticalLeftFacing = 5
        VerticalRightFacing = 6
        TextHorizontalFlipped = 7
    End Enum

    Public Enum ListAlignment
        Left = 0
        Right = 1
    End Enum

    Public Enum AutoSearch
        None = 0
        SingleCharacter = 1
        MultipleCharacter = 2
        SingleCharacterGreater = 3
    End Enum
End Namespace

Namespace FarPoint.CalcEngine
    ''' <summary>A formula error value. Each kind is one shared instance, so callers compare with Is.</summary>
    <Serializable>
    Public NotInheritable Class CalcError
        Public Shared ReadOnly DivideByZero As New CalcError("#DIV/0!")
        Public Shared ReadOnly NotAvailable As New CalcError("#N/A")
        Public Shared ReadOnly Value As New CalcError("#VALUE!")
        Public Shared ReadOnly Number As New CalcError("#NUM!")
        Public Shared ReadOnly Reference As New CalcError("#REF!")
        Public Shared ReadOnly Name As New CalcError("#NAME?")
        Public Shared ReadOnly Null As New CalcError("#NULL!")
        Private ReadOnly m_Text As String
        Private Sub New(text As String)
            m_Text = text
        End Sub
        Public Overrides Function ToString() As String
            Return m_Text
        End Function
        ''' <summary>The error whose Excel text is given, or Nothing.</summary>
        Public Shared Function Parse(text As String) As CalcError
            For Each e In {DivideByZero, NotAvailable, Value, Number, Reference, Name, Null}
                If String.Equals(e.m_Text, text, StringComparison.OrdinalIgnoreCase) Then Return e
            Next
            Return Nothing
        End Function
    End Class

    ''' <summary>Base of a user formula function.</summary>
    Public MustInherit Class FunctionInfo
        Public MustOverride Function Evaluate(args() As Object) As Object
        Public MustOverride ReadOnly Property MaxArgs As Integer
        Public MustOverride ReadOnly Property MinArgs As Integer
        Public MustOverride ReadOnly Property Name As String
    End Class

    Public NotInheritable Class CalcConvert
        Private Sub New()
        End Sub
        Public Shared Function ToDouble(value As Object) As Double
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return 0
            If TypeOf value Is Boolean Then Return If(CBool(value), 1.0, 0.0)
            If TypeOf value Is Date Then Return CDate(value).ToOADate
            Return Convert.ToDouble(value)
        End Function
    End Class
End Namespace

Namespace FarPoint.Win.Spread.Model
    ''' <summary>A block of cells; -1 in Row/Column means whole columns/rows, -1 counts mean "all".</summary>
    <Serializable>
    Public Class CellRange
        Public ReadOnly Row As Integer
        Public ReadOnly Column As Integer
        Public ReadOnly RowCount As Integer
        Public ReadOnly ColumnCount As Integer
        Public Sub New(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            Me.Row = row : Me.Column = column : Me.RowCount = rowCount : Me.ColumnCount = columnCount
        End Sub
        Public Function Contains(r As Integer, c As Integer) As Boolean
            Return (Row = -1 OrElse (r >= Row AndAlso (RowCount = -1 OrElse r < Row + RowCount))) AndAlso
                   (Column = -1 OrElse (c >= Column AndAlso (ColumnCount = -1 OrElse c < Column + ColumnCount)))
        End Function
        Public Overrides Function ToString() As String
            Return String.Format("{0},{1},{2},{3}", Row, Column, RowCount, ColumnCount)
        End Function
    End Class

    ''' <summary>Which header texts a text or Excel file carries.</summary>
    Public Enum IncludeHeaders
        None = 0
        ColumnHeadersCustomOnly = 1
        RowHeadersCustomOnly = 2
        BothCustomOnly = 3
    End Enum

    ''' <summary>Thrown when formula text can't be parsed.</summary>
    <Serializable>
    Public Class ParseException
        Inherits Exception
        Public Sub New(message As String, inner As Exception)
            MyBase.New(message, inner)
        End Sub
    End Class
End Namespace

Namespace FarPoint.Win.Spread.CellType
    Public Enum CharacterSet
        Ascii = 0
        Alpha = 1
        AlphaNumeric = 2
        Numeric = 3
        AllIME = 4
        DoubleByte = 5
    End Enum
    Public Enum CurrencyNegativeFormat
        UseRegional = 0
        SignSymbolBefore = 1
        SymbolSignBefore = 2
        SymbolBeforeSignAfter = 3
        Parentheses = 4
    End Enum
    Public Enum CurrencyPositiveFormat
        UseRegional = 0
        CurrencySymbolBefore = 1
        CurrencySymbolAfter = 2
        CurrencySymbolBeforeWithSpace = 3
        CurrencySymbolAfterWithSpace = 4
    End Enum
    Public Enum DateTimeFormat
        ShortDate = 0
        LongDate = 1
        ShortDateWithTime = 2
        TimeOnly = 3
        UserDefined = 4
    End Enum
    Public Enum EditorValue
        [String] = 0
        Index = 1
        ItemData = 2
        Value = 3
    End Enum
    Public Enum LeadingZero
        UseRegional = 0
        No = 1
        Yes = 2
        [Optional] = 3
    End Enum
    Public Enum NegativeFormat
        UseRegional = 0
        ShowRed = 1
        Parenthesis = 2
        ParenthesisShowRed = 3
        ParenthesisShowRedShowSeparator = 4
        ParenthesisShowSeparator = 5
        Unsigned = 6
    End Enum
    Public Enum PercentNegativeFormat
        UseRegional = 0
        Minus = 1
        RedColor = 2
        SeparateSign = 3
        SignSpace = 4
    End Enum
    Public Enum PercentPositiveFormat
        UseRegional = 0
        PercentAfter = 1
        PercentBefore = 2
        PercentAfterWithSpace = 3
    End Enum
End Namespace

Namespace FarPoint.Win.Spread
    Public Enum ButtonDrawModes
        Always = 0
        CurrentCell = 1
        CurrentColumn = 2
    End Enum
    Public Enum CellHorizontalAlignment
        General = 0
        Left = 1
        Center = 2
        Right = 3
    End Enum
    Public Enum CellVerticalAlignment
        General = 0
        Top = 1
        Center = 2
        Bottom = 3
    End Enum
    Public Enum ClipboardPasteOptions
        All = 0
        Values = 1
        Formatting = 2
        Formulas = 3
        AsLink = 4
        AsString = 5
    End Enum
    Public Enum EditError
        CellLocked = 0
        InvalidValue = 1
    End Enum
    Public Enum GridLineType
        None = 0
        Flat = 1
        Raised = 2
        Lowered = 3
    End Enum
    Public Enum HorizontalPosition
        Nearest = 0
        Left = 1
        Center = 2
        Right = 3
    End Enum
    Public Enum VerticalPosition
        Nearest = 0
        Top = 1
        Center = 2
        Bottom = 3
    End Enum
    Public Enum InputMapMode
        WhenFocused = 0
        WhenAncestorOfFocused = 1
    End Enum
    Public Enum MergePolicy
        None = 0
        Always = 1
        Restricted = 2
    End Enum
    Public Enum NonEmptyItemFlag
        Data = 1
        Style = 2
        Tag = 4
    End Enum
    Public Enum PrintOrientation
        Auto = 0
        Portrait = 1
        Landscape = 2
    End Enum
    Public Enum ScrollBarPolicy
        AsNeeded = 0
        Always = 1
        Never = 2
    End Enum
    Public Enum ScrollBarTrackPolicy
        Off = 0
        Vertical = 1
        Horizontal = 2
        Both = 3
    End Enum
    Public Enum ScrollTipPolicy
        Off = 0
        Vertical = 1
        Horizontal = 2
        Both = 3
    End Enum
    Public Enum SortIndicator
        None = 0
        Ascending = 1
        Descending = 2
    End Enum
    Public Enum SplitBoxAlignment
        Leading = 0
        Trailing = 1
    End Enum
    Public Enum SplitBoxPolicy
        Always = 0
        AsNeeded = 1
        Never = 2
    End Enum
    Public Enum TabStripButtonPolicy
        Always = 0
        AsNeeded = 1
        Never = 2
    End Enum
    Public Enum TabStripPolicy
        Always = 0
        AsNeeded = 1
        Never = 2
    End Enum
    Public Enum TextTipPolicy
        Off = 0
        Fixed = 1
        Floating = 2
        FloatingFocus = 4
    End Enum

    ''' <summary>A grid line style.</summary>
    <Serializable>
    Public Class GridLine
        Public ReadOnly Property Type As GridLineType
        Public ReadOnly Property Color As Color
        Public Sub New(type As GridLineType)
            Me.New(type, Color.LightGray)
        End Sub
        Public Sub New(type As GridLineType, color As Color)
            Me.Type = type : Me.Color = color
        End Sub
    End Class

    ''' <summary>A key with its modifiers; equal keystrokes are one key of an InputMap.</summary>
    Public Class Keystroke
        Public ReadOnly Property KeyCode As Keys
        Public ReadOnly Property Modifiers As Keys
        Public Sub New(keyCode As Keys, modifiers As Keys)
            Me.KeyCode = keyCode : Me.Modifiers = modifiers
        End Sub
        Public Overrides Function Equals(obj As Object) As Boolean
            Dim k = TryCast(obj, Keystroke)
            Return k IsNot Nothing AndAlso k.KeyCode = KeyCode AndAlso k.Modifiers = Modifiers
        End Function
        Public Overrides Function GetHashCode() As Integer
            Return CInt(KeyCode) Xor (CInt(Modifiers) >> 8)
        End Function
    End Class

    ''' <summary>The actions a key can be mapped to; each is one shared instance.</summary>
    Public NotInheritable Class SpreadActions
        Public ReadOnly Property Name As String
        Private Sub New(name As String)
            Me.Name = name
        End Sub
        Public Overrides Function ToString() As String
            Return Name
        End Function
        Public Shared ReadOnly MoveToNextColumn As Object = New SpreadActions("MoveToNextColumn")
        Public Shared ReadOnly MoveToNextColumnFirstRow As Object = New SpreadActions("MoveToNextColumnFirstRow")
        Public Shared ReadOnly MoveToNextColumnWrap As Object = New SpreadActions("MoveToNextColumnWrap")
        Public Shared ReadOnly MoveToNextRow As Object = New SpreadActions("MoveToNextRow")
        Public Shared ReadOnly MoveToNextRowFirstColumn As Object = New SpreadActions("MoveToNextRowFirstColumn")
        Public Shared ReadOnly MoveToNextRowWrap As Object = New SpreadActions("MoveToNextRowWrap")
        Public Shared ReadOnly MoveToPreviousColumn As Object = New SpreadActions("MoveToPreviousColumn")
        Public Shared ReadOnly MoveToPreviousColumnFirstRow As Object = New SpreadActions("MoveToPreviousColumnFirstRow")
        Public Shared ReadOnly MoveToPreviousColumnWrap As Object = New SpreadActions("MoveToPreviousColumnWrap")
        Public Shared ReadOnly MoveToPreviousRow As Object = New SpreadActions("MoveToPreviousRow")
        Public Shared ReadOnly MoveToPreviousRowWrap As Object = New SpreadActions("MoveToPreviousRowWrap")
        Public Shared ReadOnly StartEditing As Object = New SpreadActions("StartEditing")
        Public Shared ReadOnly StopEditing As Object = New SpreadActions("StopEditing")
    End Class

    ''' <summary>Key-to-action map of a spread.</summary>
    Public Class InputMap
        Private ReadOnly m_Map As New Dictionary(Of Keystroke, Object)
        Public Sub Put(key As Keystroke, action As Object)
            If action Is Nothing Then m_Map.Remove(key) Else m_Map(key) = action
        End Sub
        Public Function [Get](key As Keystroke) As Object
            Dim a As Object = Nothing
            m_Map.TryGetValue(key, a)
            Return a
        End Function
    End Class

    ''' <summary>Default look of a sheet's cells.</summary>
    Public Class StyleInfo
        Public Property Font As Font
        Public Property HorizontalAlignment As CellHorizontalAlignment
        Public Property VerticalAlignment As CellVerticalAlignment
        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
    End Class

    ''' <summary>Page margins in hundredths of an inch.</summary>
    <Serializable>
    Public Class PrintMargin
        Public Property Top As Integer = 50
        Public Property Bottom As Integer = 50
        Public Property Left As Integer = 50
        Public Property Right As Integer = 50
        Public Property Header As Integer
        Public Property Footer As Integer
        Public Overrides Function ToString() As String
            Return String.Format("{0}; {1}; {2}; {3}", Left, Top, Right, Bottom)
        End Function
    End Class

    ''' <summary>How a sheet is printed.</summary>
    <Serializable>
    Public Class PrintInfo
        Implements ICloneable
        Public Property Preview As Boolean
        Public Property ShowPrintDialog As Boolean
        Public Property Printer As String
        Public Property Margin As New PrintMargin
        Public Property Orientation As PrintOrientation = PrintOrientation.Auto
        Public Property Header As String = ""
        Public Property Footer As String = ""
        Public Property JobName As String = ""
        Public Property ShowGrid As Boolean = True
        Public Property ShowColumnHeaders As Boolean = True
        Public Property ShowRowHeaders As Boolean = True
        Public Function Clone() As Object Implements ICloneable.Clone
            Dim p = DirectCast(MemberwiseClone(), PrintInfo)
            p.Margin = New PrintMargin With {.Top = Margin.Top, .Bottom = Margin.Bottom, .Left = Margin.Left, .Right = Margin.Right, .Header = Margin.Header, .Footer = Margin.Footer}
            Return p
        End Function
    End Class

    ' Event arguments and delegates of FpSpread.
    Public Class ActiveSheetChangingEventArgs
        Inherits EventArgs
        Public ReadOnly Property ActivatedSheetIndex As Integer
        Public Property Cancel As Boolean
        Public Sub New(index As Integer)
            ActivatedSheetIndex = index
        End Sub
    End Class
    Public Class AdvanceEventArgs
        Inherits EventArgs
        Public ReadOnly Property AdvanceNext As Boolean
        Public ReadOnly Property Row As Boolean
        Public Sub New(row As Boolean, advanceNext As Boolean)
            Me.Row = row : Me.AdvanceNext = advanceNext
        End Sub
    End Class
    Public Class CellClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property View As Object
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property X As Integer
        Public ReadOnly Property Y As Integer
        Public ReadOnly Property Button As MouseButtons
        Public ReadOnly Property ColumnHeader As Boolean
        Public ReadOnly Property RowHeader As Boolean
        Public Property Cancel As Boolean
        Public Sub New(view As Object, row As Integer, column As Integer, x As Integer, y As Integer, button As MouseButtons, columnHeader As Boolean, rowHeader As Boolean)
            Me.View = view : Me.Row = row : Me.Column = column : Me.X = x : Me.Y = y : Me.Button = button
            Me.ColumnHeader = columnHeader : Me.RowHeader = rowHeader
        End Sub
    End Class
    Public Class ChangeEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public Sub New(row As Integer, column As Integer)
            Me.Row = row : Me.Column = column
        End Sub
    End Class
    Public Class ColumnWidthChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Column As Integer
        Public Sub New(column As Integer)
            Me.Column = column
        End Sub
    End Class
    Public Class RowHeightChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As Integer
        Public Sub New(row As Integer)
            Me.Row = row
        End Sub
    End Class
    Public Class DragDropBlockEventArgs
        Inherits EventArgs
        Public ReadOnly Property ColumnBegin As Integer
        Public ReadOnly Property DestinationRowBegin As Integer
        Public ReadOnly Property DestinationColumnBegin As Integer
        Public ReadOnly Property DestinationColumnEnd As Integer
        Public ReadOnly Property Action As DragDropEffects
        Public Property Cancel As Boolean
        Public Sub New(columnBegin As Integer, destRowBegin As Integer, destColumnBegin As Integer, destColumnEnd As Integer, action As DragDropEffects)
            Me.ColumnBegin = columnBegin
            DestinationRowBegin = destRowBegin : DestinationColumnBegin = destColumnBegin
            DestinationColumnEnd = destColumnEnd : Me.Action = action
        End Sub
    End Class
    Public Class EditErrorEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property EditError As EditError
        Public Sub New(row As Integer, column As Integer, editError As EditError)
            Me.Row = row : Me.Column = column : Me.EditError = editError
        End Sub
    End Class
    Public Class EditorNotifyEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public Sub New(row As Integer, column As Integer)
            Me.Row = row : Me.Column = column
        End Sub
    End Class
    Public Class EnterCellEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public Sub New(row As Integer, column As Integer)
            Me.Row = row : Me.Column = column
        End Sub
    End Class
    Public Class LeaveCellEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property NewRow As Integer
        Public ReadOnly Property NewColumn As Integer
        Public Property Cancel As Boolean
        Public Sub New(row As Integer, column As Integer, newRow As Integer, newColumn As Integer)
            Me.Row = row : Me.Column = column : Me.NewRow = newRow : Me.NewColumn = newColumn
        End Sub
    End Class
    Public Class SelectionChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Range As Model.CellRange
        Public Sub New(range As Model.CellRange)
            Me.Range = range
        End Sub
    End Class
    Public Class SheetTabClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property SheetTabIndex As Integer
        Public Property Cancel As Boolean
        Public Sub New(index As Integer)
            SheetTabIndex = index
        End Sub
    End Class
    Public Class SheetTabDoubleClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property SheetTabIndex As Integer
        Public Property Cancel As Boolean
        Public Sub New(index As Integer)
            SheetTabIndex = index
        End Sub
    End Class

    Public Delegate Sub ActiveSheetChangingEventHandler(sender As Object, e As ActiveSheetChangingEventArgs)
    Public Delegate Sub AdvanceEventHandler(sender As Object, e As AdvanceEventArgs)
    Public Delegate Sub CellClickEventHandler(sender As Object, e As CellClickEventArgs)
    Public Delegate Sub ChangeEventHandler(sender As Object, e As ChangeEventArgs)
    Public Delegate Sub ColumnWidthChangedEventHandler(sender As Object, e As ColumnWidthChangedEventArgs)
    Public Delegate Sub RowHeightChangedEventHandler(sender As Object, e As RowHeightChangedEventArgs)
    Public Delegate Sub DragDropBlockEventHandler(sender As Object, e As DragDropBlockEventArgs)
    Public Delegate Sub EditErrorEventHandler(sender As Object, e As EditErrorEventArgs)
    Public Delegate Sub EditorNotifyEventHandler(sender As Object, e As EditorNotifyEventArgs)
    Public Delegate Sub EnterCellEventHandler(sender As Object, e As EnterCellEventArgs)
    Public Delegate Sub LeaveCellEventHandler(sender As Object, e As LeaveCellEventArgs)
    Public Delegate Sub SelectionChangedEventHandler(sender As Object, e As SelectionChangedEventArgs)
    Public Delegate Sub SheetTabClickEventHandler(sender As Object, e As SheetTabClickEventArgs)
    Public Delegate Sub SheetTabDoubleClickEventHandler(sender As Object, e As SheetTabDoubleClickEventArgs)
End Namespace
