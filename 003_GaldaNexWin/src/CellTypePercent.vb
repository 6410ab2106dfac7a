' Wraps a Spread percent cell type, giving property access to its percent sign, positive and
' negative formats, range, separators and spin-button settings, plus the inherited edit-base
' settings. It follows the number wrapper closely, but its NegativeFormat and PositiveFormat use
' the percent-specific enum types. Every property here passes straight to one held percent cell
' type, either a clone of the constructor argument or the argument itself. Inherited settings go
' to the base class's separate clone. The owner function returns the held percent cell type.
Imports System.ComponentModel

Public Class CellTypePercent
    Inherits CellTypeEditBase

    ''' <summary>
    ''' Private to this class and separate from the base field of the same name. Only the two
    ''' constructors set it.
    ''' </summary>
    Dim m_owner As FarPoint.Win.Spread.CellType.PercentCellType

    ''' <summary>
    ''' Returns the held instance rather than a copy, so a caller who edits it changes what these
    ''' properties report.
    ''' </summary>
    Public Shadows Function owner() As FarPoint.Win.Spread.CellType.PercentCellType
        Return m_owner
    End Function

    <Description("Gets or sets the number of decimal places."), Category("Misc")> _
    Public Property DecimalPlaces() As Integer
        Get
            Return m_owner.DecimalPlaces
        End Get
        Set(ByVal value As Integer)
            m_owner.DecimalPlaces = value
        End Set
    End Property

    <Description("Gets or sets the decimal character."), Category("Misc")> _
    Public Property DecimalSeparator() As String
        Get
            Return m_owner.DecimalSeparator
        End Get
        Set(ByVal value As String)
            m_owner.DecimalSeparator = value
        End Set
    End Property

    <Description("Gets or sets whether the value displays placeholder zeros in the decimal portion of the number."), Category("Misc")> _
    Public Property FixedPoint() As Boolean
        Get
            Return m_owner.FixedPoint
        End Get
        Set(ByVal value As Boolean)
            m_owner.FixedPoint = value
        End Set
    End Property

    <Description("Gets or sets whether leading zeros are displayed."), Category("Misc")> _
    Public Property LeadingZero() As FarPoint.Win.Spread.CellType.LeadingZero
        Get
            Return m_owner.LeadingZero
        End Get
        Set(ByVal value As FarPoint.Win.Spread.CellType.LeadingZero)
            m_owner.LeadingZero = value
        End Set
    End Property

    ''' <summary>
    ''' The range bounds are forwarded one at a time and are not compared here. The order in which
    ''' callers set them makes no difference to this wrapper.
    ''' </summary>
    <Description("Gets or sets the maximum value allowed for user entry."), Category("Misc")> _
    Public Property MaximumValue() As Double
        Get
            Return m_owner.MaximumValue
        End Get
        Set(ByVal value As Double)
            m_owner.MaximumValue = value
        End Set
    End Property

    <Description("Gets or sets the minimum value allowed for user entry."), Category("Misc")> _
    Public Property MinimumValue() As Double
        Get
            Return m_owner.MinimumValue
        End Get
        Set(ByVal value As Double)
            m_owner.MinimumValue = value
        End Set
    End Property

    ''' <summary>
    ''' Typed with the percent-specific enum rather than the enum the number wrapper uses for its
    ''' NegativeFormat.
    ''' </summary>
    <Description("Gets or sets the format for displaying a negative value."), Category("Misc")> _
    Public Property NegativeFormat() As FarPoint.Win.Spread.CellType.PercentNegativeFormat
        Get
            Return m_owner.NegativeFormat
        End Get
        Set(ByVal value As FarPoint.Win.Spread.CellType.PercentNegativeFormat)
            m_owner.NegativeFormat = value
        End Set
    End Property

    <Description("Gets or sets whether negative numeric values are displayed in red."), Category("Misc")> _
    Public Property NegativeRed() As Boolean
        Get
            Return m_owner.NegativeRed
        End Get
        Set(ByVal value As Boolean)
            m_owner.NegativeRed = value
        End Set
    End Property

    ''' <summary>
    ''' Forwarded unchanged. Unlike the properties around it, it carries no Description or Category
    ''' attribute.
    ''' </summary>
    Public Property PercentSign() As String
        Get
            Return m_owner.PercentSign
        End Get
        Set(ByVal value As String)
            m_owner.PercentSign = value
        End Set
    End Property

    ''' <summary>
    ''' Has no counterpart in the number wrapper, which exposes only a negative format.
    ''' </summary>
    <Description("Gets or sets the format for displaying a positive value."), Category("Misc")> _
    Public Property PositiveFormat() As FarPoint.Win.Spread.CellType.PercentPositiveFormat
        Get
            Return m_owner.PositiveFormat
        End Get
        Set(ByVal value As FarPoint.Win.Spread.CellType.PercentPositiveFormat)
            m_owner.PositiveFormat = value
        End Set
    End Property

    <Description("Gets or sets the string used to separate thousands in a numeric value."), Category("Misc")> _
    Public Property Separator() As String
        Get
            Return m_owner.Separator
        End Get
        Set(ByVal value As String)
            m_owner.Separator = value
        End Set
    End Property

    <Description("Gets or sets whether to display the thousands separator string."), Category("Misc")> _
    Public Property ShowSeparator() As Boolean
        Get
            Return m_owner.ShowSeparator
        End Get
        Set(ByVal value As Boolean)
            m_owner.ShowSeparator = value
        End Set
    End Property

    <Description("Gets or sets whether a spin button is displayed when editing."), Category("Misc")> _
    Public Property SpinButton() As Boolean
        Get
            Return m_owner.SpinButton
        End Get
        Set(ByVal value As Boolean)
            m_owner.SpinButton = value
        End Set
    End Property

    ''' <summary>
    ''' Single, like SpinIntegerIncrement, so an increment such as 0.1 is stored at Single precision
    ''' even though the range bounds are Double.
    ''' </summary>
    <Description("Gets or sets the amount by which the value increments when using the spin buttons and the cursor is in the decimal portion."), Category("Misc")> _
    Public Property SpinDecimalIncrement() As Single
        Get
            Return m_owner.SpinDecimalIncrement
        End Get
        Set(ByVal value As Single)
            m_owner.SpinDecimalIncrement = value
        End Set
    End Property

    <Description("Gets or sets the amount by which the value increments when using the spin buttons and the cursor is in the integer portion."), Category("Misc")> _
    Public Property SpinIntegerIncrement() As Single
        Get
            Return m_owner.SpinIntegerIncrement
        End Get
        Set(ByVal value As Single)
            m_owner.SpinIntegerIncrement = value
        End Set
    End Property

    <Description("Gets or sets whether the value wraps when the minimum or maximum is reached."), Category("Misc")> _
    Public Property SpinWrap() As Boolean
        Get
            Return m_owner.SpinWrap
        End Get
        Set(ByVal value As Boolean)
            m_owner.SpinWrap = value
        End Set
    End Property


    ''' <summary>
    ''' The base constructor clones owner regardless of the cloned flag, so a Nothing owner throws
    ''' there before this branch runs.
    ''' </summary>
    Public Sub New(ByVal owner As FarPoint.Win.Spread.CellType.PercentCellType, Optional ByVal cloned As Boolean = True)
        MyBase.New(owner)

        If cloned Then
            m_owner = owner.Clone
        Else
            Me.m_owner = owner
        End If
    End Sub

    ''' <summary>
    ''' Requires a percent cell type at run time. Any other type fails the cast in the base call
    ''' with InvalidCastException.
    ''' </summary>
    Public Sub New(ByVal owner As FarPoint.Win.Spread.CellType.ICellType, Optional ByVal cloned As Boolean = True)

        MyBase.new(CType(owner, FarPoint.Win.Spread.CellType.PercentCellType))
        If cloned Then
            m_owner = CType(owner, FarPoint.Win.Spread.CellType.PercentCellType).Clone
        Else
            Me.m_owner = owner
        End If

    End Sub

End Class
