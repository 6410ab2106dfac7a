Imports System.ComponentModel
Imports System.Drawing.Design
Imports System.Drawing

''' <summary>
''' Settings for printed header or footer text. The defaults are Arial 8, black, left aligned,
''' horizontal, and Location (0, 0).
''' </summary>
Public Class PageHeaderFooter

    ''' <summary>
    ''' Text starts as an empty string rather than Nothing, which matches the DefaultValue("")
    ''' declared on the Text property.
    ''' </summary>
    Private m_Text As String = ""
    ''' <summary>
    ''' Each new instance builds its own Arial 8 Font here. That font stays unshared only until
    ''' Clone or the Font setter replaces it with a reference held elsewhere.
    ''' </summary>
    Private m_Font As Font = New Font("Arial", 8.0!)
    ''' <summary>
    ''' Point is a structure, so without an initialiser Location starts at (0, 0). The DefaultValue
    ''' of "0, 0" on the property relies on that.
    ''' </summary>
    Private m_Location As Point
    Private m_HorizontalAlignment As HorizontalAlignment = HorizontalAlignment.Left
    ''' <summary>
    ''' Orientation uses the ChartTools.Orientation type, not the WinForms one, so values must come
    ''' from that enumeration.
    ''' </summary>
    Private m_Orientation As ChartTools.Orientation = ChartTools.Orientation.Horizontal
    Private m_ForeColor As Color = Color.Black

    ''' <summary>
    ''' DefaultValue attributes in this class only guide the designer. The field initialisers
    ''' above set the real starting values.
    ''' </summary>
    <Category("Misc") _
     , Description("Gets or sets the foreground color of the text.") _
     , DefaultValue(GetType(Color), "Black") _
     > Public Property ForeColor() As Color
        Get
            Return m_ForeColor
        End Get
        Set(ByVal Value As Color)
            m_ForeColor = Value
        End Set
    End Property

    <Category("Misc") _
     , Description("Returns or sets whether the flow layout flows items in vertical direction or horizontal direction.") _
     , DefaultValue(ChartTools.Orientation.Horizontal) _
     > Public Property Orientation() As ChartTools.Orientation
        Get
            Return m_Orientation
        End Get
        Set(ByVal Value As ChartTools.Orientation)
            m_Orientation = Value
        End Set
    End Property

    ''' <summary>
    ''' Location is a Point value, so reading it returns a copy. Changing X or Y on that copy does
    ''' not change this object until it is assigned back.
    ''' </summary>
    <Category("Misc") _
     , Description("Gets or sets the coordinates of the upper-left corner of the control relative to the upper-left corner of its container.") _
     , DefaultValue(GetType(Point), "0, 0") _
     > Public Property Location() As Point
        Get
            Return m_Location
        End Get
        Set(ByVal Value As Point)
            m_Location = Value
        End Set
    End Property

    <Category("Misc") _
    , Description("Gets or sets the horizontal text alignment.") _
    , DefaultValue(HorizontalAlignment.Left) _
    > Public Property HorizontalAlignment() As HorizontalAlignment
        Get
            Return m_HorizontalAlignment
        End Get
        Set(ByVal Value As HorizontalAlignment)
            m_HorizontalAlignment = Value
        End Set
    End Property

    <Category("Misc") _
     , Description("Gets or sets the font used to render text.") _
     , DefaultValue(GetType(Font), "Arial, 8pt") _
    > Public Property Font() As Font
        Get
            Return m_Font
        End Get
        Set(ByVal Value As Font)
            ' The setter takes any Font, including Nothing, without a check. The assigned object
            ' is kept by reference.
            m_Font = Value
        End Set
    End Property

    <Category("Misc") _
     , Description("provide header and footer text that appears on the printed pages.") _
     , DefaultValue("") _
    > Public Property Text() As String
        Get
            Return m_Text
        End Get
        Set(ByVal Value As String)
            m_Text = Value
        End Set
    End Property

    ''' <summary>
    ''' The constructor has no body, so every starting value comes from the field initialisers. A
    ''' new instance always begins with empty text, Arial 8, black, left alignment, horizontal
    ''' orientation and Location (0, 0).
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' The Font reference is assigned, not duplicated, so the clone and the original share one
    ''' Font object.
    ''' </summary>
    Public Function Clone() As PageHeaderFooter
        ' obj starts with its own default Font from the field initialiser. The next With block
        ' then overwrites every stored setting.
        Dim obj As New PageHeaderFooter
        With obj
            ' After this assignment obj stops using its freshly built Arial 8 Font and refers to
            ' this instance's Font instead.
            .Font = Font
            .ForeColor = ForeColor
            .HorizontalAlignment = HorizontalAlignment
            ' Location is copied by value, so moving the clone's Location later leaves this
            ' instance's Location unchanged.
            .Location = Location
            .Orientation = Orientation
            ' Strings are immutable, so sharing the Text reference behaves the same as copying it.
            .Text = Text
        End With

        ' The result carries all six stored settings, and only Font is shared with the original.
        Return obj
    End Function
End Class
