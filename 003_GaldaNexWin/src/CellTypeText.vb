' Wraps a Spread text cell type so its input rules (casing, allowed characters, length, line mode,
' masking and scroll bars) can be edited through properties, together with the inherited edit-base
' settings. Two properties invert the cell type's flags so that True means permission: Editable is
' the inverse of ReadOnly, and AllowEditMode is the inverse of Static. All properties declared
' here act on one held text cell type. That cell type is cloned from the constructor argument
' unless cloned is False, and owner() returns it.
Imports System.ComponentModel

Public Class CellTypeText

    Inherits CellTypeEditBase

    ''' <summary>
    ''' Either a clone of the argument or the caller's own text cell type, depending on the
    ''' constructor's cloned flag. The base class holds a different, separate clone.
    ''' </summary>
    Private m_owner As FarPoint.Win.Spread.CellType.TextCellType

    Public Shadows Function owner() As FarPoint.Win.Spread.CellType.TextCellType
        Return m_owner
    End Function

    <Description("Gets or sets the case of characters in the text cell."), Category("Misc")> _
    Public Property CharacterCasing() As System.Windows.Forms.CharacterCasing
        Get
            Return m_owner.CharacterCasing
        End Get
        Set(ByVal value As System.Windows.Forms.CharacterCasing)
            m_owner.CharacterCasing = value
        End Set
    End Property

    <Description("Gets or sets what characters to allow for the text cell."), Category("Misc")> _
    Public Property CharacterSet() As FarPoint.Win.Spread.CellType.CharacterSet
        Get
            Return m_owner.CharacterSet
        End Get
        Set(ByVal value As FarPoint.Win.Spread.CellType.CharacterSet)
            m_owner.CharacterSet = value
        End Set
    End Property

    <Description("Gets or sets whether the ampersand character underlines text."), Category("Misc")> _
    Public Property HotkeyPrefix() As System.Drawing.Text.HotkeyPrefix
        Get
            Return m_owner.HotkeyPrefix
        End Get
        Set(ByVal value As System.Drawing.Text.HotkeyPrefix)
            m_owner.HotkeyPrefix = value
        End Set
    End Property

    <Description("Gets or sets the maximum number of characters allowed in the text cell."), Category("Misc")> _
    Public Property MaxLength() As Integer
        Get
            Return m_owner.MaxLength
        End Get
        Set(ByVal value As Integer)
            m_owner.MaxLength = value
        End Set
    End Property

    <Description("Gets or sets whether multiple lines of text are allowed."), Category("Misc")> _
    Public Property Multiline() As Boolean
        Get
            Return m_owner.Multiline
        End Get
        Set(ByVal value As Boolean)
            m_owner.Multiline = value
        End Set
    End Property

    <Description("Gets or sets which character to use to mask data in the text cell."), Category("Misc")> _
    Public Property PasswordChar() As Char
        Get
            Return m_owner.PasswordChar
        End Get
        Set(ByVal value As Char)
            m_owner.PasswordChar = value
        End Set
    End Property

    ''' <summary>
    ''' An inverted view of ReadOnly. Setting Editable to False stores ReadOnly as True, and reading
    ''' it back gives Not True, which is False, so the two always stay opposite.
    ''' </summary>
    <Description("Gets or sets whether the cell can be edited."), Category("Misc")> _
    Public Property Editable() As Boolean
        Get
            Return Not m_owner.ReadOnly
        End Get
        Set(ByVal value As Boolean)
            m_owner.ReadOnly = Not value
        End Set
    End Property

    <Description("Gets or sets which scroll bars to display for the text cell."), Category("Misc")> _
    Public Property ScrollBars() As System.Windows.Forms.ScrollBars
        Get
            Return m_owner.ScrollBars
        End Get
        Set(ByVal value As System.Windows.Forms.ScrollBars)
            m_owner.ScrollBars = value
        End Set
    End Property

    ''' <summary>
    ''' An inverted view of Static, so setting AllowEditMode to True writes Static as False. It is
    ''' set independently of Editable, so a cell can allow edit mode and still be read-only.
    ''' </summary>
    <Description("Gets or sets whether the cell is static, which prohibits edit mode."), Category("Misc")> _
    Public Property AllowEditMode() As Boolean
        Get
            Return Not m_owner.Static
        End Get
        Set(ByVal value As Boolean)
            m_owner.Static = Not value
        End Set
    End Property

    ''' <summary>
    ''' The base constructor clones owner whatever cloned says, so a Nothing owner throws there.
    ''' With cloned False, the base and this class hold different objects.
    ''' </summary>
    Public Sub New(ByVal owner As FarPoint.Win.Spread.CellType.TextCellType, Optional ByVal cloned As Boolean = True)
        MyBase.New(owner)

        If cloned Then
            m_owner = owner.Clone()
        Else
            Me.m_owner = owner
        End If

    End Sub

    ''' <summary>
    ''' Requires a text cell type at run time. Any other type fails the cast in the base call with
    ''' InvalidCastException before the cloned flag is read.
    ''' </summary>
    Public Sub New(ByVal owner As FarPoint.Win.Spread.CellType.ICellType, Optional ByVal cloned As Boolean = True)

        MyBase.new(CType(owner, FarPoint.Win.Spread.CellType.TextCellType))
        If cloned Then
            m_owner = CType(owner, FarPoint.Win.Spread.CellType.TextCellType).Clone
        Else
            Me.m_owner = owner
        End If

    End Sub

End Class
