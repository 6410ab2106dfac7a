' Exposes five edit-related display settings of a Spread edit-base cell type (arrow-key handling,
' background image, trimming, text orientation and word wrap) through properties that read and
' write a private copy of that cell type. The constructor always clones the object it receives, so
' changes made here never reach the caller's instance. The text, number, percent and general
' wrappers inherit these properties and pass their own cell type up to this constructor.
Imports System.ComponentModel
Imports FarPoint.Win.SuperEdit

Public Class CellTypeEditBase
    ''' <summary>
    ''' Set once, in the constructor, to a clone. Every property below reads and writes this copy,
    ''' and a subclass's own cell-type field refers to a different object.
    ''' </summary>
    Dim m_owner As FarPoint.Win.Spread.CellType.EditBaseCellType

    <Description("Gets or sets how arrow keys are processed by the combo box control."), Category("Misc")> _
    Public Property AcceptsArrowKeys() As FarPoint.Win.SuperEdit.AcceptsArrowKeys
        Get
            Return m_owner.AcceptsArrowKeys
        End Get
        Set(ByVal value As FarPoint.Win.SuperEdit.AcceptsArrowKeys)
            m_owner.AcceptsArrowKeys = value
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


    <Description("Gets or sets how to trim characters that do not fit into the cell."), Category("Misc")> _
    Public Property StringTrim() As System.Drawing.StringTrimming
        Get
            Return m_owner.StringTrim
        End Get
        Set(ByVal value As System.Drawing.StringTrimming)
            m_owner.StringTrim = value
        End Set
    End Property


    <Description("Gets or sets how text orients itself when painting the cell."), Category("Misc")> _
    Public Property TextOrientation() As FarPoint.Win.TextOrientation
        Get
            Return m_owner.TextOrientation
        End Get
        Set(ByVal value As FarPoint.Win.TextOrientation)
            m_owner.TextOrientation = value
        End Set
    End Property

    <Description("Gets or sets whether text that is too long to fit in the cell wraps to additional lines."), Category("Misc")> _
    Public Property WordWrap() As Boolean
        Get
            Return m_owner.WordWrap
        End Get
        Set(ByVal value As Boolean)
            m_owner.WordWrap = value
        End Set
    End Property

    ''' <summary>
    ''' Owner must not be Nothing, because Clone is called on it at once. The clone is made even
    ''' when a subclass was built with cloned set to False, since each subclass passes its argument
    ''' straight to this constructor.
    ''' </summary>
    Public Sub New(ByVal owner As FarPoint.Win.Spread.CellType.EditBaseCellType)
        Me.m_owner = owner.Clone
    End Sub
End Class
