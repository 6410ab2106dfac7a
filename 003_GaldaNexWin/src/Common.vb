' Shared helper types for a statistics application built on WinForms and FarPoint Spread. XTimer
' blinks or toggles a control for a fixed number of ticks to draw attention to it, and XSheet
' pairs a form with one of its sheet views to give a display label. The option classes (XDataTest,
' XDataCoding and its nested value types) only store settings, each with a default, for later
' consumers. Variable wraps one spreadsheet column and reaches its data through the owner of its
' parent Sheet. Variable derives type flags from the column's cell type and caches the column's
' category levels on first use.
#Region " XTimer "
''' <summary>
''' Timer that alternates a control's appearance, enabled state or focus on each tick, then stops
''' itself. Set Control (which resets the tick count) and optionally LostFocus before calling Start.
''' </summary>
Public Class XTimer
    Inherits Timer

    Private m_Control As Control
    Private m_LostFocus As Control
    ''' <summary>
    ''' Ticks elapsed since Control was last assigned. The timer stops once this exceeds m_CountMax.
    ''' </summary>
    Private m_Count As Integer
    Private m_CountMax As Integer
    ''' <summary>
    ''' Alternation flag for the CheckBox and focus modes. It is not reset by the Control setter and
    ''' returns to its start value only because each run has an even number of ticks.
    ''' </summary>
    Private m_Switch As Boolean

    Public Property CountMax() As Integer
        Get
            Return Me.m_CountMax
        End Get
        Set(ByVal Value As Integer)
            ' Rounds any value up to an odd number: 4 gives 5, 5 stays 5, 0 gives 1. The timer
            ' runs CountMax + 1 ticks, so an odd value means an even number of toggles. Each
            ' blinked property therefore ends where it started: with the default 5 there are 6
            ' ticks, and the last one re-enables a CheckBox or focuses Control.
            Me.m_CountMax = 2 * (Value \ 2) + 1
        End Set
    End Property

    ''' <summary>
    ''' Control that receives focus on alternate ticks when the target is neither a ListBox nor a
    ''' CheckBox. Without it those ticks throw and are swallowed.
    ''' </summary>
    Public WriteOnly Property LostFocus() As Control
        Set(ByVal Value As Control)
            Me.m_LostFocus = Value
        End Set
    End Property

    Public WriteOnly Property Control() As Control
        Set(ByVal Value As Control)
            Me.m_Control = Value
            ' Restarts the tick budget so the next Start runs the full CountMax + 1 ticks.
            Me.m_Count = 0
            If TypeOf Me.m_Control Is ListBox Then
                ' Clears any selection so only the border blink is visible.
                CType(Me.m_Control, ListBox).SelectedIndex = -1
            End If
        End Set
    End Property

    Private Sub XTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Tick
        Try
            If TypeOf Me.m_Control Is ListBox Then
                Dim tmpListbox As ListBox = CType(Me.m_Control, ListBox)
                ' A ListBox blinks by flipping its border between Fixed3D and None on each tick.
                If tmpListbox.BorderStyle = BorderStyle.Fixed3D Then
                    tmpListbox.BorderStyle = BorderStyle.None
                Else
                    tmpListbox.BorderStyle = BorderStyle.Fixed3D
                End If
                tmpListbox = Nothing
            ElseIf TypeOf Me.m_Control Is CheckBox Then
                ' With m_Switch starting False, the first tick disables the CheckBox and the next
                ' re-enables it.
                If Me.m_Switch Then
                    CType(Me.m_Control, CheckBox).Enabled = True
                Else
                    CType(Me.m_Control, CheckBox).Enabled = False
                End If
                Me.m_Switch = Not Me.m_Switch
            Else
                ' Other controls blink by moving focus between m_LostFocus and the target.
                If Me.m_Switch Then
                    Me.m_Control.Focus()
                Else
                    Me.m_LostFocus.Focus()
                End If
                Me.m_Switch = Not Me.m_Switch
            End If
        Catch ex As Exception
        Finally
            Me.m_Count += 1
            ' The stop test is strict, so CountMax + 1 ticks fire before Stop.
            If Me.m_Count > Me.m_CountMax Then
                Me.Stop()
            End If
        End Try
    End Sub

    Public Sub New()
        ' Set through the field rather than the property. 5 is already odd, and with the 75 ms
        ' interval a run lasts about 6 × 75 = 450 ms.
        Me.m_CountMax = 5
        Me.Interval = 75
    End Sub
End Class
#End Region

#Region " XSheet "
''' <summary>
''' Identifies a sheet within a book form and builds a bracketed label for it. A Nothing form or
''' sheet view stands for a new book or a new sheet.
''' </summary>
Public Class XSheet
    Private m_Form As Form
    Private m_SheetView As FarPoint.Win.Spread.SheetView
    Private m_SheetIndex As Integer
    ''' <summary>
    ''' Defaults to True, and nothing here reads it. It is only stored for callers.
    ''' </summary>
    Private m_RandomChoice As Boolean = True
    ''' <summary>
    ''' Another XSheet that callers can attach. It is only stored here.
    ''' </summary>
    Private m_Sheet As XSheet

    Public Property ExpectedSheet() As XSheet
        Get
            Return m_Sheet
        End Get
        Set(ByVal Value As XSheet)
            m_Sheet = Value
        End Set
    End Property

    Public Property RandomChoice() As Boolean
        Get
            Return m_RandomChoice
        End Get
        Set(ByVal Value As Boolean)
            m_RandomChoice = Value
        End Set
    End Property

    Public ReadOnly Property SheetIndex() As Integer
        Get
            Return Me.m_SheetIndex
        End Get
    End Property
    Public ReadOnly Property SheetView() As FarPoint.Win.Spread.SheetView
        Get
            Return Me.m_SheetView
        End Get
    End Property

    Public ReadOnly Property Book() As frmBook
        Get
            ' Returns Nothing when no form is set, and throws InvalidCastException if the form is
            ' not a frmBook.
            Return CType(Me.m_Form, frmBook)
        End Get
    End Property

    Public ReadOnly Property Text() As String
        Get
            If Me.m_Form Is Nothing Then
                ' A missing form yields the resource text for a new book, for example "[<new
                ' book>] ".
                Return "[" & VST.mainres.GetString("getlist.book.new") & "] "
            ElseIf Me.m_SheetView Is Nothing Then
                ' Asterisks are removed from the form caption before it is used as the book name.
                Return "[" & Me.m_Form.Text.Replace("*", "") & "] " & VST.mainres.GetString("getlist.sheet.new")
            Else
                Return "[" & Me.m_Form.Text.Replace("*", "") & "] " & Me.m_SheetView.SheetName
            End If
        End Get
    End Property

    ''' <summary>
    ''' Index defaults to -1, and the stored SheetIndex is Index + 1. The default therefore gives 0,
    ''' and an index of 0 is stored as 1.
    ''' </summary>
    Public Sub New(ByVal XForm As Form, ByVal XView As FarPoint.Win.Spread.SheetView, Optional ByVal Index As Integer = -1)
        Me.m_Form = XForm
        Me.m_SheetView = XView
        Me.m_SheetIndex = Index + 1
    End Sub
End Class
#End Region

#Region " XException "
''' <summary>
''' Exception that wraps another one and carries a fixed Comment string for display alongside the
''' message.
''' </summary>
Public Class XException
    Inherits SystemException

    Private m_Comment As String

    Public ReadOnly Property Comment() As String
        Get
            Return Me.m_Comment
        End Get
    End Property
    Public Sub New(ByVal msg As String, ByVal ex As Exception)
        MyBase.New(msg, ex)
        Me.m_Comment = "*** GaldaNex Internal Exception ****"
    End Sub
    Public Sub New(ByVal ex As Exception)
        ' Takes its message from the inner exception, so a Nothing argument throws
        ' NullReferenceException here.
        MyBase.New(ex.Message, ex)
        Me.m_Comment = "*** GaldaNex Internal Exception ****"
    End Sub
End Class
#End Region

#Region " XEvent "
''' <summary>
''' Selectable entry that pairs a file path with a STAT.CommonEvent value. Its display text is
''' localized from resources.
''' </summary>
Public Class XEvent
    ''' <summary>
    ''' Resources are looked up by the XEvent type, so the resource file must hold a key for each
    ''' CommonEvent name that is displayed.
    ''' </summary>
    Dim localres As New System.Resources.ResourceManager(GetType(XEvent))

    Private m_Path As String
    Private m_Name As STAT.CommonEvent
    Private m_Selected As Boolean

    Public Property Selected() As Boolean
        Get
            Return Me.m_Selected
        End Get
        Set(ByVal Value As Boolean)
            Me.m_Selected = Value
        End Set
    End Property

    Public Property Name() As STAT.CommonEvent
        Get
            Return Me.m_Name
        End Get
        Set(ByVal Value As STAT.CommonEvent)
            Me.m_Name = Value
        End Set
    End Property

    Public ReadOnly Property Text() As String
        Get
            ' The enum member's name is the resource key. For a name with no entry, GetString
            ' returns Nothing.
            Return Me.localres.GetString(Me.m_Name.ToString)
        End Get
    End Property

    Public Property Path() As String
        Get
            Return Me.m_Path
        End Get
        Set(ByVal Value As String)
            Me.m_Path = Value
        End Set
    End Property

    Public Sub New(ByVal vPath As String, ByVal vName As STAT.CommonEvent, ByVal vSelect As Boolean)
        Me.m_Path = vPath
        Me.m_Name = vName
        Me.m_Selected = vSelect
        ' An entry without a path can never start selected. VB's string equality treats Nothing as
        ' "", so a Nothing path also clears the flag.
        If Me.m_Path = "" Then
            Me.m_Selected = False
        End If
    End Sub
End Class
#End Region

#Region " XDataTest "
''' <summary>
''' Settings for a hypothesis test, with defaults of two-sided, level 0.05, hypothesized mean 0, and
''' groups at indices 0 and 1.
''' </summary>
Public Class XDataTest
    Private m_Hypothesis As STAT.AlternativeHypothesis = STAT.AlternativeHypothesis.TwoSided
    Private m_Level As Double = 0.05
    Private m_Mean As Double = 0.0
    ''' <summary>
    ''' Optional second column for tests that compare two variables.
    ''' </summary>
    Private m_SecondVariable As Variable
    Private m_IndexOfGroup1 As Integer = 0
    Private m_IndexOfGroup2 As Integer = 1

    Public Sub New()
    End Sub

    Public Property IndexOfGroup1() As Integer
        Get
            Return Me.m_IndexOfGroup1
        End Get
        Set(ByVal Value As Integer)
            Me.m_IndexOfGroup1 = Value
        End Set
    End Property

    Public Property IndexOfGroup2() As Integer
        Get
            Return Me.m_IndexOfGroup2
        End Get
        Set(ByVal Value As Integer)
            Me.m_IndexOfGroup2 = Value
        End Set
    End Property

    Public Property SecondVariable() As Variable
        Get
            Return Me.m_SecondVariable
        End Get
        Set(ByVal Value As Variable)
            Me.m_SecondVariable = Value
        End Set
    End Property

    Public Property Mean() As Double
        Get
            Return Me.m_Mean
        End Get
        Set(ByVal Value As Double)
            Me.m_Mean = Value
        End Set
    End Property

    Public ReadOnly Property Tails() As STAT.Tails
        Get
            ' Left-sided and right-sided alternatives both map to one-tailed, and only two-sided
            ' maps to two-tailed.
            Select Case Me.m_Hypothesis
                Case STAT.AlternativeHypothesis.LeftSided
                    Return STAT.Tails.OneTailed
                Case STAT.AlternativeHypothesis.RightSided
                    Return STAT.Tails.OneTailed
                Case STAT.AlternativeHypothesis.TwoSided
                    Return STAT.Tails.TwoTailed
            End Select
        End Get
    End Property

    Public Property Hypothesis() As STAT.AlternativeHypothesis
        Get
            Return Me.m_Hypothesis
        End Get
        Set(ByVal Value As STAT.AlternativeHypothesis)
            Me.m_Hypothesis = Value
        End Set
    End Property

    Public Property Level() As Double
        Get
            Return Me.m_Level
        End Get
        Set(ByVal Value As Double)
            Me.m_Level = Value
        End Set
    End Property
End Class
#End Region

#Region " XDataCoding "
''' <summary>
''' Settings for recoding a column, plus small nested types that give display text for individual
''' mapping entries. RecodeType starts at the enum's first member, Cat2NumFuzzy.
''' </summary>
Public Class XDataCoding
    Private m_RecodeType As CodingMethod
    Private m_BinningType As BinningMethod = BinningMethod.EqualOnCount
    ''' <summary>
    ''' Bin count used by Num2CatBinning, defaulting to 3.
    ''' </summary>
    Private m_Num2CatNumberofBins As Integer = 3
    Private m_UniqueValueType As UniqueValueMethod = UniqueValueMethod.Automatic

    Public Sub New()
    End Sub

    ''' <summary>
    ''' One mapping rule: either a single old value, or an inclusive lower/upper range when
    ''' TwoValued is set, mapped to a new value.
    ''' </summary>
    Public Class Old2NewValue
        Private m_LowerValue As String
        Private m_UpperValue As String
        Private m_NewValue As String
        Private m_DataType As FarPoint.Win.Spread.CellType.ICellType
        Private m_Text As String
        Private m_TwoValued As Boolean

        Public Property TwoValued() As Boolean
            Get
                Return Me.m_TwoValued
            End Get
            Set(ByVal Value As Boolean)
                Me.m_TwoValued = Value
            End Set
        End Property
        Public ReadOnly Property Text() As String
            Get
                ' An empty bound is shown as the culture's infinity text, so lower "" and upper
                ' "10" with new "A" read as an open range below 10 mapped to A.
                If Me.m_TwoValued Then
                    Dim LeftValue As String = IIf(Me.m_LowerValue = "", System.Double.NegativeInfinity.ToString, Me.m_LowerValue).ToString
                    Dim RightValue As String = IIf(Me.m_UpperValue = "", System.Double.PositiveInfinity.ToString, Me.m_UpperValue).ToString
                    Return "[" & LeftValue & "; " & RightValue & "] --> " & Me.m_NewValue
                Else
                    Dim LeftValue As String = Me.m_LowerValue
                    ' Single-value rules show only LowerValue, and UpperValue is ignored.
                    Return LeftValue & " --> " & Me.m_NewValue
                End If
            End Get
        End Property

        Public Property DataType() As FarPoint.Win.Spread.CellType.ICellType
            Get
                Return Me.m_DataType
            End Get
            Set(ByVal Value As FarPoint.Win.Spread.CellType.ICellType)
                Me.m_DataType = Value
            End Set
        End Property

        Public Property NewValue() As String
            Get
                Return Me.m_NewValue
            End Get
            Set(ByVal Value As String)
                ' Property setters trim whitespace, but the constructors store their arguments
                ' exactly as passed.
                Me.m_NewValue = Trim(Value)
            End Set
        End Property

        Public Property UpperValue() As String
            Get
                Return Me.m_UpperValue
            End Get
            Set(ByVal Value As String)
                Me.m_UpperValue = Trim(Value)
            End Set
        End Property

        Public Property LowerValue() As String
            Get
                Return Me.m_LowerValue
            End Get
            Set(ByVal Value As String)
                Me.m_LowerValue = Trim(Value)
            End Set
        End Property

        Public Sub New(ByVal vLower As String, ByVal vUpper As String, ByVal vNew As String, ByVal vType As FarPoint.Win.Spread.CellType.ICellType)
            Me.m_LowerValue = vLower
            Me.m_UpperValue = vUpper
            Me.m_NewValue = vNew
            Me.m_DataType = vType
        End Sub

        ''' <summary>
        ''' TwoValued is set only by this overload; the four-argument constructor leaves it False.
        ''' </summary>
        Public Sub New(ByVal vLower As String, ByVal vUpper As String, ByVal vNew As String, ByVal vType As FarPoint.Win.Spread.CellType.ICellType, ByVal vTwoValued As Boolean)
            Me.m_LowerValue = vLower
            Me.m_UpperValue = vUpper
            Me.m_NewValue = vNew
            Me.m_DataType = vType
            Me.m_TwoValued = vTwoValued
        End Sub
    End Class

    ''' <summary>
    ''' Pairs a numeric score with a category label. Text shows the score to two decimals, so 1.5
    ''' and "low" give "1.50  ---&gt; low".
    ''' </summary>
    Public Class FuzzyValue
        Private m_Number As Double
        Private m_Label As String
        Private m_Text As String
        Public ReadOnly Property Text() As String
            Get
                ' Format follows the current culture, so the decimal separator may be a comma.
                Return Format(Me.m_Number, "0.00") & "  ---> " & Me.m_Label
            End Get
        End Property

        Public Property Number() As Double
            Get
                Return Me.m_Number
            End Get
            Set(ByVal Value As Double)
                Me.m_Number = Value
            End Set
        End Property

        Public Property Label() As String
            Get
                Return Me.m_Label
            End Get
            Set(ByVal Value As String)
                Me.m_Label = Value
            End Set
        End Property

        Public Sub New(ByVal vNumber As Double, ByVal vLabel As String)
            Me.m_Number = vNumber
            Me.m_Label = vLabel
        End Sub
    End Class

    ''' <summary>
    ''' Pairs an integer code with a category label. Index 3 and label "B" display as "3  ---&gt;
    ''' B".
    ''' </summary>
    Public Class IndexValue
        Private m_Index As Integer
        Private m_Label As String
        Private m_Text As String
        Public ReadOnly Property Text() As String
            Get
                Return Me.m_Index.ToString & "  ---> " & Me.m_Label
            End Get
        End Property

        Public Property Index() As Integer
            Get
                Return Me.m_Index
            End Get
            Set(ByVal Value As Integer)
                Me.m_Index = Value
            End Set
        End Property

        Public Property Label() As String
            Get
                Return Me.m_Label
            End Get
            Set(ByVal Value As String)
                Me.m_Label = Value
            End Set
        End Property

        Public Sub New(ByVal vIndex As Integer, ByVal vLabel As String)
            Me.m_Index = vIndex
            Me.m_Label = vLabel
        End Sub
    End Class

    Public Enum CodingMethod
        Cat2NumFuzzy
        Cat2NumBoole
        Cat2NumIndex
        Num2CatCutPoint
        Num2CatBinning
        Num2CatUniqueValues
        Old2New
    End Enum

    Public Enum UniqueValueMethod
        Automatic
        Manual
    End Enum

    Public Enum BinningMethod
        EqualOnCount
        EqualOnRange
    End Enum

    Public Property UniqueValueType() As UniqueValueMethod
        Get
            Return Me.m_UniqueValueType
        End Get
        Set(ByVal Value As UniqueValueMethod)
            Me.m_UniqueValueType = Value
        End Set
    End Property

    Public Property BinningType() As BinningMethod
        Get
            Return Me.m_BinningType
        End Get
        Set(ByVal Value As BinningMethod)
            Me.m_BinningType = Value
        End Set
    End Property

    Public Property RecodeType() As CodingMethod
        Get
            Return Me.m_RecodeType
        End Get
        Set(ByVal Value As CodingMethod)
            Me.m_RecodeType = Value
        End Set
    End Property

    Public Property Num2CatNumberofBins() As Integer
        Get
            Return Me.m_Num2CatNumberofBins
        End Get
        Set(ByVal Value As Integer)
            Me.m_Num2CatNumberofBins = Value
        End Set
    End Property
End Class
#End Region

#Region " XData "

''' <summary>
''' Pairs an arbitrary object with the text to show for it, for use in lists.
''' </summary>
Public Class XData
    Private m_Data As Object
    Private m_Text As String

    Public Property Text() As String
        Get
            Return Me.m_Text
        End Get
        Set(ByVal Value As String)
            Me.m_Text = Value
        End Set
    End Property

    Public Property Data() As Object
        Get
            Return Me.m_Data
        End Get
        Set(ByVal Value As Object)
            Me.m_Data = Value
        End Set
    End Property
    Public Sub New(ByVal Data As Object, ByVal Text As String)
        Me.m_Data = Data
        Me.m_Text = Text
    End Sub
End Class
#End Region

#Region " Variable Object "

''' <summary>
''' Wraps one spreadsheet column as a statistical variable. It classifies the column by cell type,
''' keeps its label unique among sibling columns, and serves category levels by index or by text.
''' Data is read through Parent.owner, so Parent must be set before Size, IsEmpty or the level
''' lookups are used.
''' </summary>
Public Class Variable

    Private m_Text As String
    Private m_ColumnTypeName As String
    Private m_DataObject As Object
    Private m_Column As FarPoint.Win.Spread.Column
    Private m_IsNumeric As Boolean
    Private m_IsCategory As Boolean
    Private m_IsComputable As Boolean
    Private m_ColumnType As STAT.ColumnType
    Private m_ColumnIndex As Integer
    Private m_ColumnLabel As String
    ''' <summary>
    ''' Category levels. They are filled from the combo items for Factor columns, otherwise computed
    ''' from the column data on first request. Once set they are never refreshed, so later edits to
    ''' the data are not seen by this instance.
    ''' </summary>
    Private m_Levels() As String
    Private m_CellType As FarPoint.Win.Spread.CellType.ICellType
    Private m_Parent As Sheet

    ''' <summary>
    ''' Reports whether another column of the same parent already has this column's current label;
    ''' the column itself is skipped by index. The Label argument is not read, so callers must
    ''' assign the label to the column first. It returns False when no match is found.
    ''' </summary>
    Private Function LabelExist(ByVal Label As String) As Boolean
        With Me.m_Column
            Dim c As FarPoint.Win.Spread.Column
            For Each c In .Parent
                If c.Label = .Label AndAlso c.Index <> Me.m_Column.Index Then
                    Return True
                End If
            Next
        End With
    End Function

    ''' <summary>
    ''' Builds sorted distinct levels from rows 0 through the last row that holds data. Nothing
    ''' cells are skipped. Values are compared and sorted as objects before conversion to text, so
    ''' 3, 1, 10, Nothing, 3 gives {"1","3","10"} in numeric order. An empty column makes the last
    ''' row -1, which skips the loop, and ReDim to -1 returns an empty array.
    ''' </summary>
    Private Function GetLevels() As String()
        Dim arrLevels As New ArrayList
        With Me.m_Parent.owner
            Dim curRowIndex As Integer
            Dim value As String
            Dim values() As String
            Dim dataObj As Object
            For curRowIndex = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                dataObj = .GetValue(curRowIndex, Me.m_ColumnIndex)
                If Not dataObj Is Nothing Then
                    If Not arrLevels.Contains(dataObj) Then
                        arrLevels.Add(dataObj)
                    End If
                End If
            Next
            arrLevels.Sort()
            ReDim values(arrLevels.Count - 1)
            Dim i As Integer
            For i = 0 To arrLevels.Count - 1
                values(i) = arrLevels(i).ToString
            Next
            Return values
        End With
    End Function

    Private Function GetTextFromType() As String
        ' Computable means Currency, Number or Percent. Numeric also admits General, Empty and
        ' None. Because = binds tighter than Or, each comparison is evaluated separately and then
        ' combined.
        Me.m_Text = STAT.GetColumnText(Me.m_Column, Me.m_ColumnType)
        Me.m_IsComputable = Me.m_ColumnType = STAT.ColumnType.Currency Or Me.m_ColumnType = STAT.ColumnType.Number Or Me.m_ColumnType = STAT.ColumnType.Percent
        Me.m_IsNumeric = (Me.m_ColumnType = STAT.ColumnType.Currency Or Me.m_ColumnType = STAT.ColumnType.Number Or Me.m_ColumnType = STAT.ColumnType.Percent Or _
                Me.m_ColumnType = STAT.ColumnType.General Or Me.m_ColumnType = STAT.ColumnType.Empty Or Me.m_ColumnType = STAT.ColumnType.None)
        Me.m_IsCategory = (Me.m_ColumnType = STAT.ColumnType.Factor)
        ' The cast assumes a ComboBoxCellType, which is the only cell type GetColumnType maps to
        ' Factor.
        If Me.m_IsCategory Then
            Me.m_Levels = CType(Me.m_CellType, FarPoint.Win.Spread.CellType.ComboBoxCellType).Items
        End If
        Return Me.m_Text
    End Function

    ''' <summary>
    ''' Maps the column's FarPoint cell type class to a STAT.ColumnType, then recomputes the same
    ''' flags as GetTextFromType. A missing cell type maps to None, and any unlisted type maps to
    ''' Other.
    ''' </summary>
    Private Function GetColumnType() As Boolean
        With Me.m_Column
            If .CellType Is Nothing Then
                Me.m_ColumnType = STAT.ColumnType.None
            ElseIf TypeOf .CellType Is FarPoint.Win.Spread.CellType.TextCellType Then
                Me.m_ColumnType = STAT.ColumnType.Text
            ElseIf TypeOf .CellType Is FarPoint.Win.Spread.CellType.NumberCellType Then
                Me.m_ColumnType = STAT.ColumnType.Number
            ElseIf TypeOf .CellType Is FarPoint.Win.Spread.CellType.ComboBoxCellType Then
                Me.m_ColumnType = STAT.ColumnType.Factor
            ElseIf TypeOf .CellType Is FarPoint.Win.Spread.CellType.DateTimeCellType Then
                Me.m_ColumnType = STAT.ColumnType.DateTime
            ElseIf TypeOf .CellType Is FarPoint.Win.Spread.CellType.PercentCellType Then
                Me.m_ColumnType = STAT.ColumnType.Percent
            ElseIf TypeOf .CellType Is FarPoint.Win.Spread.CellType.CurrencyCellType Then
                Me.m_ColumnType = STAT.ColumnType.Currency
            ElseIf TypeOf .CellType Is FarPoint.Win.Spread.CellType.GeneralCellType Then
                Me.m_ColumnType = STAT.ColumnType.General
            ElseIf TypeOf .CellType Is FarPoint.Win.Spread.CellType.EmptyCellType Then
                Me.m_ColumnType = STAT.ColumnType.Empty
            Else
                Me.m_ColumnType = STAT.ColumnType.Other
            End If
        End With
        Me.m_IsComputable = Me.m_ColumnType = STAT.ColumnType.Currency Or Me.m_ColumnType = STAT.ColumnType.Number Or Me.m_ColumnType = STAT.ColumnType.Percent
        Me.m_IsNumeric = (Me.m_ColumnType = STAT.ColumnType.Currency Or Me.m_ColumnType = STAT.ColumnType.Number Or Me.m_ColumnType = STAT.ColumnType.Percent Or _
            Me.m_ColumnType = STAT.ColumnType.General Or Me.m_ColumnType = STAT.ColumnType.Empty Or Me.m_ColumnType = STAT.ColumnType.None)
        Me.m_IsCategory = (Me.m_ColumnType = STAT.ColumnType.Factor)
        If Me.m_IsCategory Then
            Me.m_Levels = CType(Me.m_CellType, FarPoint.Win.Spread.CellType.ComboBoxCellType).Items
        End If
    End Function

    Public ReadOnly Property Size() As Integer
        Get
            ' Copies the whole column as clipboard text, all rows and one column, into a
            ' one-column scratch sheet. There it can find the last filled row. Using the text
            ' length as the row count gives the scratch sheet room for every pasted line.
            Dim tmpColumn As String = Me.m_Parent.owner.GetClipValue(-1, Me.m_ColumnIndex, -1, 1)
            Dim tmpView As New FarPoint.Win.Spread.SheetView
            tmpView.ColumnCount = 1
            tmpView.RowCount = tmpColumn.Length
            tmpView.SetClipValue(-1, 0, -1, 1, tmpColumn)
            ' The count runs to the last filled row and includes blanks before it: data in rows 0,
            ' 1 and 4 gives 5. An empty column gives -1 + 1 = 0.
            Return tmpView.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
        End Get
    End Property

    Public ReadOnly Property IsEmpty() As Boolean
        Get
            Dim sheet As FarPoint.Win.Spread.SheetView = Me.Parent.owner
            Dim tmpColumn As String = sheet.GetClipValue(-1, Me.m_ColumnIndex, -1, 1)
            ' True only when the clip text is exactly two characters per row, meaning it holds
            ' nothing but the row separators.
            Return tmpColumn.Length = 2 * sheet.RowCount
        End Get
    End Property

    Public Property Parent() As Sheet
        Get
            Return Me.m_Parent
        End Get
        Set(ByVal Value As Sheet)
            Me.m_Parent = Value
        End Set
    End Property

    Public ReadOnly Property ColumnTypeName() As String
        Get
            Return STAT.GetColumnTypeName(Me.m_CellType)
        End Get
    End Property

    Public ReadOnly Property ColumnLabels() As String()
        Get
            ' Exposes the single label as a one-element array.
            Dim lbl(0) As String
            lbl(0) = Me.m_ColumnLabel
            Return lbl
        End Get
    End Property

    Public ReadOnly Property IsComputable() As Boolean
        Get
            Return Me.m_IsComputable
        End Get
    End Property
    Public ReadOnly Property Owner() As Variable
        Get
            Return Me
        End Get
    End Property

    Public ReadOnly Property ColumnType() As STAT.ColumnType
        Get
            Return Me.m_ColumnType
        End Get
    End Property

    Default Public Overloads ReadOnly Property Item(ByVal i As Integer) As String
        Get
            Try
                ' A missing level array shows up as NullReferenceException. Levels are then
                ' computed and the lookup is retried. An index outside the levels still throws.
                Return Me.m_Levels(i)
            Catch ex As NullReferenceException
                Me.m_Levels = GetLevels()
                Return Me.m_Levels(i)
            End Try
        End Get
    End Property
    Default Public Overloads ReadOnly Property Item(ByVal txt As String) As Integer
        Get
            If Me.m_Levels Is Nothing Then
                Me.m_Levels = GetLevels()
            End If
            ' Returns the zero-based position of the level text, or -1 when the text is not a
            ' level.
            Return Array.IndexOf(Me.m_Levels, txt)
        End Get
    End Property
    ''' <summary>
    ''' Covers arguments that are neither Integer nor String. Nothing gives -1, and other values are
    ''' converted to String before the search, so a number is matched by its text.
    ''' </summary>
    Default Public Overloads ReadOnly Property Item(ByVal obj As Object) As Integer
        Get
            If obj Is Nothing Then
                Return -1
            Else
                If Me.m_Levels Is Nothing Then
                    Me.m_Levels = GetLevels()
                End If
                Return Array.IndexOf(Me.m_Levels, CType(obj, String))
            End If
        End Get
    End Property
    Public ReadOnly Property Levels() As String()
        Get
            If Me.m_Levels Is Nothing Then
                Me.m_Levels = GetLevels()
            End If
            Return Me.m_Levels
        End Get
    End Property

    Public ReadOnly Property IsNumeric() As Boolean
        Get
            Return Me.m_IsNumeric
        End Get
    End Property

    Public ReadOnly Property IsCategory() As Boolean
        Get
            Return Me.m_IsCategory
        End Get
    End Property

    Public ReadOnly Property ColumnIndex() As Integer
        Get
            Return Me.m_ColumnIndex
        End Get
    End Property

    Public Property ColumnLabel() As String
        Get
            Return Me.m_ColumnLabel
        End Get
        Set(ByVal Value As String)
            ' The label is written to the column before the duplicate check, because LabelExist
            ' compares against the column's current label. When the label is taken, STAT supplies
            ' a suffix, and the cached label is read back from the column so that it holds the
            ' final text.
            Me.m_Column.Label = Value
            If Me.LabelExist(Value) Then
                Me.m_Column.Label &= STAT.ColumnGetFreeSuffixe(Me.m_Parent.owner)
            End If
            Me.m_ColumnLabel = Me.m_Column.Label
        End Set
    End Property


    Public ReadOnly Property CellType() As FarPoint.Win.Spread.CellType.ICellType
        Get
            Return Me.m_CellType
        End Get
    End Property

    Public ReadOnly Property Column() As FarPoint.Win.Spread.Column
        Get
            Return Me.m_Column
        End Get
    End Property
    Public Property DataObject() As Object
        Get
            Return Me.m_DataObject
        End Get
        Set(ByVal Value As Object)
            Me.m_DataObject = Value
        End Set
    End Property
    Public Property Text() As String
        Get
            Return Me.m_Text
        End Get
        Set(ByVal Value As String)
            Me.m_Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Calls Add on the wrapped column. It then wraps that same column object in a new Variable
    ''' with the same parent, whose index, label and type are read at that moment.
    ''' </summary>
    Public Function Add() As Variable
        With Me.m_Column
            .Add()
            Add = New Variable(Me.m_Column, Me.m_Parent)
        End With
    End Function

    Public Sub New(ByVal vColumn As FarPoint.Win.Spread.Column, ByVal vParent As Sheet)
        With Me
            Me.m_Column = vColumn
            ' The cell type must be cached before GetTextFromType, which casts it for Factor
            ' columns. GetTextFromType runs before m_Parent is assigned, so it reads only the
            ' column.
            Me.m_CellType = Me.m_Column.CellType
            Me.m_ColumnIndex = Me.m_Column.Index
            Me.m_ColumnLabel = Me.m_Column.Label
            Me.m_Text = .GetTextFromType()
            Me.m_Parent = vParent
        End With
    End Sub

    ''' <summary>
    ''' Same setup as the two-argument constructor, but it also keeps a caller-supplied data object.
    ''' </summary>
    Public Sub New(ByVal vColumn As FarPoint.Win.Spread.Column, ByVal vDataObject As Object, ByVal vParent As Sheet)
        With Me
            Me.m_Column = vColumn
            Me.m_DataObject = vDataObject
            Me.m_CellType = Me.m_Column.CellType
            Me.m_ColumnIndex = Me.m_Column.Index
            Me.m_ColumnLabel = Me.m_Column.Label
            Me.m_Text = .GetTextFromType()
            Me.m_Parent = vParent
        End With
    End Sub
End Class

#End Region
