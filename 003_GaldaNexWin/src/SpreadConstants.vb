' Wraps FarPoint Spread cell types so that their settings can be read and changed through a
' wrapper object. CellTypeDateTime fronts a DateTimeCellType, and CellTypeCurrency fronts a
' CurrencyCellType. Each wrapper keeps the wrapped cell type in a private field and passes every
' property get and set straight to it. Each constructor either clones the cell type it is given or
' adopts it as is, so edits made through a wrapper reach the caller's object only when cloning is
' turned off. The date wrapper also pulls the wrapped cell type's date limits back inside a fixed
' range of years, and a flags enum for drop line positions closes the file.
Option Strict Off
Option Explicit On 
Imports FarPoint.Win.Spread.CellType
Imports System.Windows.Forms
Imports System.Globalization
Imports System.ComponentModel

''' <summary>
''' Exposes the settings of a DateTimeCellType as its own properties. The Category and Description
''' attributes on each property are what a PropertyGrid uses to group and describe it. Reading or
''' writing a property acts directly on m_owner, so this class keeps no state of its own beyond that
''' reference.
''' </summary>
Public Class CellTypeDateTime
    Inherits CellTypeEditBase
    ''' <summary>
    ''' The cell type that every property reads and writes. It is set once, in a constructor, either
    ''' to a clone or to the caller's own instance.
    ''' </summary>
    Private m_owner As DateTimeCellType
    ''' <summary>
    ''' Returns the held cell type itself, so changes made through the returned object show up in
    ''' this wrapper's properties, and changes made through the wrapper show up in the returned
    ''' object.
    ''' </summary>
    Public Function owner() As DateTimeCellType
        Return m_owner
    End Function
    <Category("Misc"), _
  Description("Gets or sets the string to indicate morning for 12-hour time format.")> _
    Public Property AMString() As String
        Get
            Return m_owner.AMString
        End Get
        Set(ByVal Value As String)
            m_owner.AMString = Value
        End Set
    End Property
    ''' <summary>
    ''' Declared Private, so unlike the other properties it cannot be reached by callers, and a
    ''' PropertyGrid will not list it even though it carries the same attributes.
    ''' </summary>
    <Category("Misc"), Description("Gets or sets the calendar to use for formatting date values.")> _
    Private Property Calendar() As System.Globalization.Calendar
        Get
            Return m_owner.Calendar
        End Get
        Set(ByVal Value As System.Globalization.Calendar)
            m_owner.Calendar = Value
        End Set
    End Property
    <Category("Misc"), _
     Description("Gets or sets the string used to separate the portions of a date value.")> _
    Public Property DateSeparator() As String
        Get
            Return m_owner.DateSeparator
        End Get
        Set(ByVal Value As String)
            m_owner.DateSeparator = Value
        End Set
    End Property
    <Category("Misc"), _
   Description("Gets or sets the format for displaying dates and times.")> _
    Public Property DateTimeFormat() As DateTimeFormat
        Get
            Return m_owner.DateTimeFormat
        End Get
        Set(ByVal Value As DateTimeFormat)
            m_owner.DateTimeFormat = Value
        End Set
    End Property
    <Category("Misc"), _
     Description("Gets or sets alternate day names for the control. (Use with UserDefinedFormat.)")> _
    Public Property DayNames() As String()
        Get
            Return m_owner.DayNames
        End Get
        Set(ByVal Value As String())
            m_owner.DayNames = Value
        End Set
    End Property
    <Category("Misc"), _
 Description("Gets or sets the maximum time value allowed for user entry.")> _
    Public Property MaximumTime() As TimeSpan
        Get
            Return m_owner.MaximumTime
        End Get
        Set(ByVal Value As TimeSpan)
            m_owner.MaximumTime = Value
        End Set
    End Property
    <Category("Misc"), _
    Description("Gets or sets the maximum date value allowed for user entry.")> _
    Public Property MaximumDate() As Date
        Get
            Return m_owner.MaximumDate
        End Get
        Set(ByVal Value As Date)
            m_owner.MaximumDate = Value
        End Set
    End Property
    <Category("Misc"), _
   Description("Gets or sets the minimum date value allowed for user entry.")> _
    Public Property MinimumDate() As Date
        Get
            Return m_owner.MinimumDate
        End Get
        Set(ByVal Value As Date)
            m_owner.MinimumDate = Value
        End Set
    End Property
    <Category("Misc"), _
 Description("Gets or sets the minimum time value allowed for user entry.")> _
    Public Property MinimumTime() As TimeSpan
        Get
            Return m_owner.MinimumTime
        End Get
        Set(ByVal Value As TimeSpan)
            m_owner.MinimumTime = Value
        End Set
    End Property
    <Category("Misc"), _
    Description("Gets or sets alternate month names for the control. (Use with UserDefinedFormat.)")> _
    Public Property MonthNames() As String()
        Get
            Return m_owner.MonthNames
        End Get
        Set(ByVal Value As String())
            m_owner.MonthNames = Value
        End Set
    End Property
    <Category("Misc"), _
  Description("Gets or sets the string to indicate afternoon and evening for 12-hour time format.")> _
    Public Property PMString() As String
        Get
            Return m_owner.PMString
        End Get
        Set(ByVal Value As String)
            m_owner.PMString = Value
        End Set
    End Property
    <Category("Misc"), _
    Description("Gets or sets alternate short day names for the control. (Use with UserDefinedFormat.)")> _
    Public Property ShortDayNames() As String()
        Get
            Return m_owner.ShortDayNames
        End Get
        Set(ByVal Value As String())
            m_owner.ShortDayNames = Value
        End Set
    End Property
    <Category("Misc"), _
   Description("Gets or sets alternate short month names for the control. (Use with UserDefinedFormat.)")> _
    Public Property ShortMonthNames() As String()
        Get
            Return m_owner.ShortMonthNames
        End Get
        Set(ByVal Value As String())
            m_owner.ShortMonthNames = Value
        End Set
    End Property
    <Category("Misc"), Description("Gets or sets whether a spin button is displayed while editing.")> _
    Public Property SpinButton() As Boolean
        Get
            Return m_owner.SpinButton
        End Get
        Set(ByVal Value As Boolean)
            m_owner.SpinButton = Value
        End Set
    End Property
    <Category("Misc"), _
    Description("Gets or ses the string to use for the time separator")> _
    Public Property TimeSeparator() As String
        Get
            Return m_owner.TimeSeparator
        End Get
        Set(ByVal Value As String)
            m_owner.TimeSeparator = Value
        End Set
    End Property
    ''' <summary>
    ''' By the attribute's description, a value of 2029 makes the range 1930 to 2029, so a typed 30
    ''' means 1930 and a typed 29 means 2029.
    ''' </summary>
    <Category("Misc"), _
 Description("Gets or sets the last year of a 100-year range that can be represented by a 2-digit year.")> _
    Public Property TwoDigitYearMax() As Integer
        Get
            Return m_owner.TwoDigitYearMax
        End Get
        Set(ByVal Value As Integer)
            m_owner.TwoDigitYearMax = Value
        End Set
    End Property
    <Category("Misc"), _
    Description("Gets or sets the format used when date-time format is user-defined.")> _
    Public Property UserDefinedFormat() As String
        Get
            Return m_owner.UserDefinedFormat
        End Get
        Set(ByVal Value As String)
            m_owner.UserDefinedFormat = Value
        End Set
    End Property
    ''' <summary>
    ''' Because cloned defaults to True, the wrapper normally works on its own copy, and edits reach
    ''' the passed cell type only if the caller takes that copy back through owner(). Passing False
    ''' makes the wrapper edit the given instance in place.
    ''' </summary>
    Public Sub New(ByVal owner As DateTimeCellType, _
                   Optional ByVal cloned As Boolean = True)
        MyBase.New(owner)
        If cloned = True Then
            m_owner = owner.Clone()
        Else
            m_owner = owner
        End If
        ' Once m_owner has been chosen, its date limits are brought inside a fixed window of
        ' years. A maximum whose year is above 9998 is replaced by a fixed date built from a tick
        ' count, so a year of 9999 is replaced and a year of 9998 is kept. When cloned is False,
        ' these writes also change the caller's cell type.
        If m_owner.MaximumDate.Year > 9998 Then
            m_owner.MaximumDate = New Date(3155062752000000000L)
        End If
        ' A minimum whose year is 1752 or earlier is replaced by a fixed date built from a tick
        ' count, while a year of 1753 is kept.
        If m_owner.MinimumDate.Year < 1753 Then
            m_owner.MinimumDate = New Date(552877920000000000L)
        End If
    End Sub 'New
    ''' <summary>
    ''' Overload for callers that hold the cell type only as an ICellType. The CType in the base
    ''' constructor call runs first, so an object that is not a DateTimeCellType throws
    ''' InvalidCastException before any field is set.
    ''' </summary>
    Public Sub New(ByVal owner As ICellType, _
                   Optional ByVal cloned As Boolean = True)
        MyBase.New(CType(owner, DateTimeCellType))
        If cloned = True Then
            m_owner = (CType(owner, DateTimeCellType)).Clone()
        Else
            ' This line depends on Option Strict Off, which lets the ICellType reference be
            ' converted to DateTimeCellType implicitly at run time.
            m_owner = owner
        End If
        ' Applies the same date clamping as the other constructor, so both construction paths
        ' leave m_owner with limits inside the same window.
        If m_owner.MaximumDate.Year > 9998 Then
            m_owner.MaximumDate = New Date(3155062752000000000L)
        End If
        If m_owner.MinimumDate.Year < 1753 Then
            m_owner.MinimumDate = New Date(552877920000000000L)
        End If
    End Sub 'New
End Class

''' <summary>
''' Exposes the settings of a CurrencyCellType as PropertyGrid-visible properties, each of which
''' reads or writes the held cell type directly, in the same way as CellTypeDateTime.
''' </summary>
Public Class CellTypeCurrency
    Inherits CellTypeEditBase
    ''' <summary>
    ''' The currency cell type that every property forwards to. It is assigned only in the
    ''' constructors.
    ''' </summary>
    Private m_owner As CurrencyCellType
    ''' <summary>
    ''' Returns the held cell type itself rather than a wrapper copy, so callers can hand it back to
    ''' a cell after editing it through this class.
    ''' </summary>
    Public Function owner() As CurrencyCellType
        Return m_owner
    End Function
    <Category("Misc"), _
   Description("Gets or sets the string to use as the currency symbol in currency values.")> _
    Public Property CurrencySymbol() As String
        Get
            Return m_owner.CurrencySymbol
        End Get
        Set(ByVal Value As String)
            m_owner.CurrencySymbol = Value
        End Set
    End Property
    <Category("Misc"), Description("Gets or sets the number of decimal places.")> _
    Public Property DecimalPlaces() As Integer
        Get
            Return m_owner.DecimalPlaces
        End Get
        Set(ByVal Value As Integer)
            m_owner.DecimalPlaces = Value
        End Set
    End Property
    <Category("Misc"), _
    Description("Gets or sets the decimal character.")> _
    Public Property DecimalSeparator() As String
        Get
            Return m_owner.DecimalSeparator
        End Get
        Set(ByVal Value As String)
            m_owner.DecimalSeparator = Value
        End Set
    End Property
    ''' <summary>
    ''' By the attribute's description, the decimal portion keeps its trailing zeros, so with two
    ''' decimal places a value of 5 would show the zeros after the decimal separator instead of
    ''' dropping them.
    ''' </summary>
    <Category("Misc"), _
    Description("Gets or sets whether the value displays placeholder zeros in the decimal portion of the number.")> _
    Public Property FixedPoint() As Boolean
        Get
            Return m_owner.FixedPoint
        End Get
        Set(ByVal Value As Boolean)
            m_owner.FixedPoint = Value
        End Set
    End Property
    <Category("Misc"), _
     Description("Gets or sets whether leading zeros are displayed.")> _
    Public Property LeadingZero() As LeadingZero
        Get
            Return m_owner.LeadingZero
        End Get
        Set(ByVal Value As LeadingZero)
            m_owner.LeadingZero = Value
        End Set
    End Property
    <Category("Misc"), _
    Description("Gets or sets the maximum value allowed for user entry.")> _
    Public Property MaximumValue() As Decimal
        Get
            Return m_owner.MaximumValue
        End Get
        Set(ByVal Value As Decimal)
            m_owner.MaximumValue = Value
        End Set
    End Property
    <Category("Misc"), _
   Description("Gets or sets the minimum value allowed for user entry.")> _
    Public Property MinimumValue() As Decimal
        Get
            Return m_owner.MinimumValue
        End Get
        Set(ByVal Value As Decimal)
            m_owner.MinimumValue = Value
        End Set
    End Property
    <Category("Misc"), _
   Description("Gets or sets the format for displaying a negative value.")> _
    Public Property NegativeFormat() As CurrencyNegativeFormat
        Get
            Return m_owner.NegativeFormat
        End Get
        Set(ByVal Value As CurrencyNegativeFormat)
            m_owner.NegativeFormat = Value
        End Set
    End Property
    <Category("Misc"), _
   Description("Gets or sets whether negative numeric values are displayed in red.")> _
    Public Property NegativeRed() As Boolean
        Get
            Return m_owner.NegativeRed
        End Get
        Set(ByVal Value As Boolean)
            m_owner.NegativeRed = Value
        End Set
    End Property
    <Category("Misc"), _
    Description("Gets or sets the format for displaying a positive value.")> _
    Public Property PositiveFormat() As CurrencyPositiveFormat
        Get
            Return m_owner.PositiveFormat
        End Get
        Set(ByVal Value As CurrencyPositiveFormat)
            m_owner.PositiveFormat = Value
        End Set
    End Property
    <Category("Misc"), _
   Description("Gets or sets the string used to separate thousands in a numeric value.")> _
    Public Property Separator() As String
        Get
            Return m_owner.Separator
        End Get
        Set(ByVal Value As String)
            m_owner.Separator = Value
        End Set
    End Property
    <Category("Misc"), _
  Description("Gets or sets whether to display the currency symbol.")> _
    Public Property ShowCurrencySymbol() As Boolean
        Get
            Return m_owner.ShowCurrencySymbol
        End Get
        Set(ByVal Value As Boolean)
            m_owner.ShowCurrencySymbol = Value
        End Set
    End Property
    <Category("Misc"), _
    Description("Gets or sets whether to display the thousands separator string.")> _
    Public Property ShowSeparator() As Boolean
        Get
            Return m_owner.ShowSeparator
        End Get
        Set(ByVal Value As Boolean)
            m_owner.ShowSeparator = Value
        End Set
    End Property
    <Category("Misc"), _
   Description("Gets or sets whether a spin button is displayed when editing.")> _
    Public Property SpinButton() As Boolean
        Get
            Return m_owner.SpinButton
        End Get
        Set(ByVal Value As Boolean)
            m_owner.SpinButton = Value
        End Set
    End Property
    ''' <summary>
    ''' Which of the two increments a spin step uses depends on whether the cursor sits in the
    ''' decimal portion or the integer portion of the value. Both are Single, while the value limits
    ''' above are Decimal.
    ''' </summary>
    <Category("Misc"), _
    Description("Gets or sets the amount by which the value increments when using the spin buttons and the cursor is in the decimal portion.")> _
    Public Property SpinDecimalIncrement() As Single
        Get
            Return m_owner.SpinDecimalIncrement
        End Get
        Set(ByVal Value As Single)
            m_owner.SpinDecimalIncrement = Value
        End Set
    End Property
    <Category("Misc"), _
    Description("Gets or sets the amount by which the value increments when using the spin buttons and the cursor is in the integer portion.")> _
    Public Property SpinIntegerIncrement() As Single
        Get
            Return m_owner.SpinIntegerIncrement
        End Get
        Set(ByVal Value As Single)
            m_owner.SpinIntegerIncrement = Value
        End Set
    End Property
    <Category("Misc"), _
    Description("Gets or sets whether the value wraps when the minimum or maximum is reached.")> _
    Public Property SpinWrap() As Boolean
        Get
            Return m_owner.SpinWrap
        End Get
        Set(ByVal Value As Boolean)
            m_owner.SpinWrap = Value
        End Set
    End Property
    ''' <summary>
    ''' Uses the same cloning choice as CellTypeDateTime but adjusts no limits, so MinimumValue and
    ''' MaximumValue are taken from the passed cell type exactly as they are.
    ''' </summary>
    Public Sub New(ByVal owner As CurrencyCellType, _
                   Optional ByVal cloned As Boolean = True)
        MyBase.New(owner)
        If cloned = True Then
            m_owner = owner.Clone()
        Else
            m_owner = owner
        End If
    End Sub 'New
    ''' <summary>
    ''' Overload for callers that hold an ICellType. If the object is not a CurrencyCellType, the
    ''' cast in the base constructor call throws InvalidCastException first.
    ''' </summary>
    Public Sub New(ByVal owner As ICellType, _
                   Optional ByVal cloned As Boolean = True)
        MyBase.New(CType(owner, CurrencyCellType))
        If cloned = True Then
            m_owner = (CType(owner, CurrencyCellType)).Clone()
        Else
            ' With Option Strict Off, the ICellType reference is narrowed to CurrencyCellType
            ' implicitly at run time, without a CType.
            m_owner = owner
        End If
    End Sub 'New
End Class

''' <summary>
''' Each named position is a single bit, so positions can be combined with Or and tested with And.
''' None (0) means no position, and All is 7, which is OnNode (1), AboveNode (2) and BelowNode (4)
''' together. For example, AboveNode Or BelowNode gives 6, and 6 And OnNode gives 0, showing that
''' OnNode is not included.
''' </summary>
<Flags()> _
Public Enum DropLinePositionEnum As Integer
    None = 0
    OnNode = 1
    AboveNode = 2
    BelowNode = 4
    All = 7
End Enum
