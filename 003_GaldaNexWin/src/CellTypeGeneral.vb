' Wraps a Spread general cell type, adding format-string, date-or-number and negative-red settings
' to the inherited edit-base properties. The properties declared here act on this class's own held
' cell type, which is a clone or the argument itself depending on the cloned flag. The inherited
' properties act on the separate clone that the base constructor makes. The owner function returns
' the former, so it is the object that carries FormatString and the other settings declared here.
Imports System.ComponentModel
Imports System.Globalization

Public Class CellTypeGeneral

    Inherits CellTypeEditBase

    ''' <summary>
    ''' Either a clone of the constructor argument or the argument itself. The owner function hands
    ''' out this instance.
    ''' </summary>
    Private m_owner As FarPoint.Win.Spread.CellType.GeneralCellType

    Public Shadows Function owner() As FarPoint.Win.Spread.CellType.GeneralCellType
        Return m_owner
    End Function

    ''' <summary>
    ''' Private, like NumberFormat below, so the culture format objects can be reached only from
    ''' inside this class.
    ''' </summary>
    <Description("Gets or sets a DateTimeFormatInfo object that defines the format for displaying dates and times."), Category("Misc")> _
    Private Property DateTimeFormat() As System.Globalization.DateTimeFormatInfo
        Get
            Return m_owner.DateTimeFormat
        End Get
        Set(ByVal value As System.Globalization.DateTimeFormatInfo)
            m_owner.DateTimeFormat = value
        End Set
    End Property

    <Description("Gets or sets the format string used to format the value."), Category("Misc")> _
    Public Property FormatString() As String
        Get
            Return m_owner.FormatString
        End Get
        Set(ByVal value As String)
            m_owner.FormatString = value
        End Set
    End Property


    ''' <summary>
    ''' Decides how FormatString is read. True treats a pattern such as yyyy-MM-dd as a date format,
    ''' and False treats a pattern such as 0.00 as a number format.
    ''' </summary>
    <Description("Gets or sets whether the format string should be interpreted as a date-time format (true) or a number format (false)."), Category("Misc")> _
    Public Property IsDateFormat() As Boolean
        Get
            Return m_owner.IsDateFormat
        End Get
        Set(ByVal value As Boolean)
            m_owner.IsDateFormat = value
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


    <Description("Gets or sets a NumberFormatInfo object that defines the format for displaying a numeric value."), Category("Misc")> _
    Private Property NumberFormat() As System.Globalization.NumberFormatInfo
        Get
            Return m_owner.NumberFormat
        End Get
        Set(ByVal value As System.Globalization.NumberFormatInfo)
            m_owner.NumberFormat = value
        End Set
    End Property


    Public Sub New(ByVal owner As FarPoint.Win.Spread.CellType.GeneralCellType, Optional ByVal cloned As Boolean = True)

        ' The base constructor clones owner whatever cloned says, so a Nothing owner throws here
        ' even when no clone is requested.
        MyBase.New(owner)
        If cloned Then
            m_owner = CType(owner, FarPoint.Win.Spread.CellType.GeneralCellType).Clone
        Else
            Me.m_owner = owner
        End If

    End Sub

    ''' <summary>
    ''' The argument must be a general cell type at run time. Otherwise the cast in the base call
    ''' throws InvalidCastException before the cloned flag is even read.
    ''' </summary>
    Public Sub New(ByVal owner As FarPoint.Win.Spread.CellType.ICellType, Optional ByVal cloned As Boolean = True)

        MyBase.new(CType(owner, FarPoint.Win.Spread.CellType.GeneralCellType))
        If cloned Then
            m_owner = CType(owner, FarPoint.Win.Spread.CellType.GeneralCellType).Clone
        Else
            Me.m_owner = owner
        End If

    End Sub

End Class
