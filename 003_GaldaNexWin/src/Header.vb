' Wraps one FarPoint Spread cell as a header and exposes designer-categorized properties that read
' and write straight through to that cell. TextOrientation is the exception: it lives on a
' GeneralCellType that the constructor shares with the cell. Clone copies the cell's settings onto
' the active cell of a new SheetView and wraps that, so the copy is detached from the original
' sheet. ColumnHeader builds on this class and adds row height.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Design
Imports FarPoint.Win
Imports FarPoint.Win.Spread


Public Class Header

    Private m_owner As Cell
    ''' <summary>
    ''' Starts as a fresh GeneralCellType, but the constructor may replace it with the cell's own
    ''' type. Afterwards the field and the cell refer to the same object.
    ''' </summary>
    Private m_CellType As New CellType.GeneralCellType

    <Category("Misc") _
   , Description("Gets or sets how text orients itself when painting the cell.") _
       > Public Property TextOrientation() As TextOrientation
        Get
            Return m_CellType.TextOrientation
        End Get
        Set(ByVal Value As TextOrientation)
            ' Because this object is the cell's own CellType, changing orientation affects how the
            ' cell paints without reassigning CellType.
            m_CellType.TextOrientation = Value
        End Set
    End Property


    <Category("Misc") _
    , Description("Gets or sets the background color for a cell.") _
    > Public Property BackColor() As Color

        Get
            Return m_owner.BackColor
        End Get
        Set(ByVal Value As Color)
            m_owner.BackColor = Value
        End Set
    End Property

    ''' <summary>
    ''' Private, so it does not appear in the designer, yet Clone still copies the border.
    ''' </summary>
    Private Property Border() As IBorder
        Get
            Return m_owner.Border
        End Get
        Set(ByVal Value As IBorder)
            m_owner.Border = Value
        End Set
    End Property

    <Category("Misc") _
    , Description("Gets or sets the number of columns spanned by this cell.") _
    > Public Property ColumnSpan() As Integer

        Get
            Return m_owner.ColumnSpan
        End Get
        Set(ByVal Value As Integer)
            m_owner.ColumnSpan = Value
        End Set
    End Property

    <Category("Misc") _
     , Description("Gets or sets the default font for cells in this header.") _
     > Public Property Font() As Font
        Get
            Return m_owner.Font
        End Get
        Set(ByVal Value As Font)
            m_owner.Font = Value
        End Set
    End Property

    <Category("Misc") _
     , Description("Gets or sets the default text color for cells in this header.") _
     > Public Property ForeColor() As Color
        Get
            Return m_owner.ForeColor
        End Get
        Set(ByVal Value As Color)
            m_owner.ForeColor = Value
        End Set
    End Property

    <Category("Misc") _
     , Description("Gets or sets the default horizontal alignment for cells in this header.") _
     > Public Property HorizontalAlignment() As CellHorizontalAlignment
        Get
            Return m_owner.HorizontalAlignment
        End Get
        Set(ByVal Value As CellHorizontalAlignment)
            m_owner.HorizontalAlignment = Value
        End Set
    End Property

    <Category("Misc") _
     , Description("Gets or sets whether cells in this header are marked as locked.") _
    > Public Property Locked() As Boolean
        Get
            Return m_owner.Locked
        End Get
        Set(ByVal Value As Boolean)
            m_owner.Locked = Value
        End Set
    End Property

    <Category("Misc") _
    , Description("Gets or sets the note for a header.") _
   > Public Property Note() As String
        Get
            Return m_owner.Note
        End Get
        Set(ByVal Value As String)
            m_owner.Note = Value
        End Set
    End Property

    <Category("Misc") _
     , Description("Gets or sets the number of rows spanned by a cell.") _
    > Public Property RowSpan() As Integer
        Get
            Return m_owner.RowSpan
        End Get
        Set(ByVal Value As Integer)
            m_owner.RowSpan = Value
        End Set
    End Property

    <Category("Misc") _
     , Description("Gets or sets the formatted text in a header.") _
   > Public Property Text() As String
        Get
            Return m_owner.Text
        End Get
        Set(ByVal Value As String)
            m_owner.Text = Value
        End Set
    End Property

    <Category("Misc") _
     , Description("Gets or sets the default vertical alignment for cells in this column.") _
    > Public Property VerticalAlignment() As CellVerticalAlignment
        Get
            Return m_owner.VerticalAlignment
        End Get
        Set(ByVal Value As CellVerticalAlignment)
            m_owner.VerticalAlignment = Value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the wrapped cell; ColumnHeader uses it to reach the cell's row.
    ''' </summary>
    Public Function owner() As Cell
        Return m_owner
    End Function

    Public Function Clone() As Header
        ' A new SheetView supplies a cell on a separate sheet, so the copy can be changed without
        ' touching the original.
        Dim temp As New SheetView
        With temp.ActiveCell
            .BackColor = m_owner.BackColor
            .Border = m_owner.Border
            ' The cell type is cloned rather than shared, so orientation changes on the copy leave
            ' the original alone. The new Header's constructor then adopts this cloned type as its
            ' own.
            .CellType = CType(m_CellType.Clone(), CellType.ICellType)
            .ColumnSpan = m_owner.ColumnSpan
            .Font = m_owner.Font
            .ForeColor = m_owner.ForeColor
            .HorizontalAlignment = m_owner.HorizontalAlignment
            .Locked = m_owner.Locked
            .Note = m_owner.Note
            .RowSpan = m_owner.RowSpan
            .Tag = m_owner.Tag
            .Text = m_owner.Text
            .Value = m_owner.Value
            .VerticalAlignment = m_owner.VerticalAlignment
        End With

        Return New Header(temp.ActiveCell)
    End Function

    Public Sub New(ByVal Cell As Cell)
        MyBase.New()
        m_owner = Cell

        ' Either way the field and the cell's CellType end up as one object, which is what lets
        ' TextOrientation reach the cell.
        If m_owner.CellType Is Nothing Then
            m_owner.CellType = m_CellType
        Else
            ' The field is typed GeneralCellType, so this assignment requires the cell's existing
            ' type to be one; any other cell type fails the conversion.
            m_CellType = m_owner.CellType
        End If
    End Sub
End Class
