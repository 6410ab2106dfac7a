' Two wrappers over FarPoint Spread header cells with designer categories and descriptions.
' ColumnHeaderMain reads and writes a SheetView's column header settings. Resizeable writes every
' header row, while alignment and height touch only row 0. ColumnHeader extends Header, which
' wraps one Cell, and adds a Height tied to that cell's row. Its Clone uses Header.Clone and then
' copies the height.
Imports System.ComponentModel
Imports System.Drawing.Design
Imports FarPoint.Win
Imports FarPoint.Win.Spread

Public Class ColumnHeaderMain

    ''' <summary>
    ''' Every property reads through this sheet, so the constructor must set it before any property
    ''' is used.
    ''' </summary>
    Private m_owner As SheetView

    <Category("Misc") _
    , Description("Represents the column header portion of the DataSheet.") _
    , DefaultValue(False) _
    > Public ReadOnly Property Header() As FarPoint.Win.Spread.ColumnHeader
        Get
            Return m_owner.ColumnHeader
        End Get
    End Property

    <Category("Appearance") _
     , Description("Gets or sets whether the column header can be resized.") _
     , DefaultValue(False) _
    > Public Property Resizeable() As Boolean
        Get
            ' Reports only row 0, even though the setter writes every header row.
            Return m_owner.ColumnHeader.Rows(0).Resizable
        End Get
        Set(ByVal Value As Boolean)
            ' Loops over every header row, so a header with zero rows changes nothing.
            For I As Integer = 0 To m_owner.ColumnHeader.RowCount - 1
                m_owner.ColumnHeader.Rows(I).Resizable = Value
            Next
        End Set
    End Property

    <Category("Misc") _
    , Description("Gets or sets the default horizontal alignment for row header.") _
   > Public Property HorizontalAlignment() As CellHorizontalAlignment
        Get
            ' Both get and set touch only the first header row; any other header rows keep their
            ' own alignment, and the same holds for VerticalAlignment and Height below.
            Return m_owner.ColumnHeader.Rows(0).HorizontalAlignment
        End Get
        Set(ByVal Value As CellHorizontalAlignment)
            m_owner.ColumnHeader.Rows(0).HorizontalAlignment = Value
        End Set
    End Property

    <Category("Misc") _
      , Description("Gets or sets the default vertical alignment for row header.") _
      > Public Property VerticalAlignment() As CellVerticalAlignment
        Get
            Return m_owner.ColumnHeader.Rows(0).VerticalAlignment
        End Get
        Set(ByVal Value As CellVerticalAlignment)
            m_owner.ColumnHeader.Rows(0).VerticalAlignment = Value
        End Set
    End Property

    <Category("Appearance") _
    , Description("Gets or sets the height of this header in pixels.") _
    > Public Property Height() As Single
        Get
            Return m_owner.ColumnHeader.Rows(0).Height
        End Get
        Set(ByVal Value As Single)
            m_owner.ColumnHeader.Rows(0).Height = Value
        End Set
    End Property


    Public Sub New(ByVal owner As SheetView)
        m_owner = owner
    End Sub

End Class


Public Class ColumnHeader
    Inherits Header

    <Category("Misc") _
    , Description("Gets or sets the height of this header in pixels.") _
    > Public Property Height() As Single
        Get
            ' Reads and writes the height of the whole row that holds the wrapped cell, not a
            ' per-cell value.
            Return owner.Row.Height
        End Get
        Set(ByVal Value As Single)
            owner.Row.Height = Value
        End Set
    End Property

    Public Shadows Function Clone() As ColumnHeader
        ' MyBase.Clone copies the cell settings onto a cell of a new SheetView, and the new header
        ' wraps that cell. Header.Clone does not carry the row height, so it is copied here onto
        ' the new cell's row.
        Dim temp2 As New ColumnHeader(MyBase.Clone.owner)
        temp2.Height = owner.Row.Height
        Return temp2
    End Function

    Public Sub New(ByVal Cell As Cell)
        MyBase.New(Cell)
    End Sub

End Class
