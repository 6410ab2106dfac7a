' Wraps a Spread combo-box cell type so its drop-down settings can be read and changed through
' plain properties, with the list items exposed as factor levels. Each property passes straight
' through to one held cell type, chosen by a constructor. That cell type is either a clone of the
' argument (the default) or the argument itself. The owner function returns the held instance,
' which is how a caller gets the edited cell type back when a clone was made.
Imports System.ComponentModel
Imports FarPoint.Win.SuperEdit

Public Class CellTypeFactor

    ''' <summary>
    ''' Holds the edited combo-box cell type. When built with cloned set to False it is the caller's
    ''' own object, so property changes show up there too.
    ''' </summary>
    Private m_owner As FarPoint.Win.Spread.CellType.ComboBoxCellType

    ''' <summary>
    ''' Returns the held instance itself, not a copy, so later changes to it also change what this
    ''' wrapper reports.
    ''' </summary>
    Public Function owner() As FarPoint.Win.Spread.CellType.ComboBoxCellType
        Return m_owner
    End Function

    <Description("Gets or sets how arrow keys are processed by the combo box control."), Category("Misc")> _
    Public Property AcceptsArrowKeys() As FarPoint.Win.SuperEdit.AcceptsArrowKeys
        Get
            Return m_owner.AcceptsArrowKeys
        End Get
        Set(ByVal value As FarPoint.Win.SuperEdit.AcceptsArrowKeys)
            m_owner.AcceptsArrowKeys = value
        End Set
    End Property

    <Description("Gets or sets how a list of items in a combo box is searched based on input of a character key."), Category("Misc")> _
    Public Property AutoSearch() As FarPoint.Win.AutoSearch
        Get
            Return m_owner.AutoSearch
        End Get
        Set(ByVal value As FarPoint.Win.AutoSearch)
            m_owner.AutoSearch = value
        End Set
    End Property

    <Description("Gets or sets the image to paint in the background of the combo box edit portion."), Category("Misc")> _
    Public Property BackgroundImage() As FarPoint.Win.Picture
        Get
            Return m_owner.BackgroundImage
        End Get
        Set(ByVal value As FarPoint.Win.Picture)
            m_owner.BackgroundImage = value
        End Set
    End Property


    <Description("Gets or sets whether you can type into the edit portion of the combo box."), Category("Misc")> _
    Public Property Editable() As Boolean
        Get
            Return m_owner.Editable
        End Get

        Set(ByVal value As Boolean)
            m_owner.Editable = value
        End Set
    End Property

    ''' <summary>
    ''' Private, so only code inside this class can reach it, whatever its attributes say.
    ''' </summary>
    <Description("Gets or sets what value is written to the DataModel."), Category("Misc")> _
    Private Property EditorValue() As FarPoint.Win.Spread.CellType.EditorValue
        Get
            Return m_owner.EditorValue
        End Get

        Set(ByVal value As FarPoint.Win.Spread.CellType.EditorValue)
            m_owner.EditorValue = value
        End Set
    End Property


    ''' <summary>
    ''' Levels map onto the combo box's Items. The getter hands back a shallow copy, so changing
    ''' element 0 of a returned three-level array leaves the cell type's items as they were. The
    ''' setter passes the given array on without copying it here.
    ''' </summary>
    <Description("Gets or sets the levels to use for the factor."), Category("Misc")> _
    Public Property Levels() As String()
        Get
            ' Clone returns Object, so the copy is cast back to a string array.
            Return CType(m_owner.Items.Clone, String())
        End Get

        Set(ByVal value As String())
            m_owner.Items = value
        End Set
    End Property

    <Description("Gets or sets the side of the cell on which the list aligns."), Category("Misc")> _
    Public Property ListAlignment() As FarPoint.Win.ListAlignment
        Get
            Return m_owner.ListAlignment
        End Get

        Set(ByVal value As FarPoint.Win.ListAlignment)
            m_owner.ListAlignment = value
        End Set
    End Property


    <Description("Gets or sets how many pixels to offset the list from the aligned edge of the cell."), Category("Misc")> _
    Public Property ListOffset() As Integer
        Get
            Return m_owner.ListOffset
        End Get

        Set(ByVal value As Integer)
            m_owner.ListOffset = value
        End Set
    End Property


    <Description("Gets or sets the width (in pixels) of the drop-down list."), Category("Misc")> _
    Public Property ListWidth() As Integer
        Get
            Return m_owner.ListWidth
        End Get

        Set(ByVal value As Integer)
            m_owner.ListWidth = value
        End Set
    End Property


    <Description("Gets or sets the number of items to display at one time in the list portion."), Category("Misc")> _
    Public Property MaxDrop() As Integer
        Get
            Return m_owner.MaxDrop
        End Get

        Set(ByVal value As Integer)
            m_owner.MaxDrop = value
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

    ''' <summary>
    ''' Chosen when the argument is statically typed as a combo-box cell type. With cloned left True
    ''' the wrapper edits a private copy, and with False it edits the argument directly. A Nothing
    ''' owner fails at once only on the cloning path; otherwise it fails at the first property
    ''' access.
    ''' </summary>
    Public Sub New(ByVal owner As FarPoint.Win.Spread.CellType.ComboBoxCellType, Optional ByVal cloned As Boolean = True)
        If cloned Then
            m_owner = owner.Clone
        Else
            Me.m_owner = owner
        End If
    End Sub

    ''' <summary>
    ''' Accepts any cell type, but at run time it must be a combo-box cell type. Any other type
    ''' raises InvalidCastException on either branch, and the False branch relies on the implicit
    ''' narrowing conversion.
    ''' </summary>
    Public Sub New(ByVal owner As FarPoint.Win.Spread.CellType.ICellType, Optional ByVal cloned As Boolean = True)
        If cloned Then
            m_owner = CType(owner, FarPoint.Win.Spread.CellType.ComboBoxCellType).Clone
        Else
            Me.m_owner = owner
        End If
    End Sub

End Class
