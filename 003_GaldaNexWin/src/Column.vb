Imports System.ComponentModel
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model

''' <summary>
''' Wraps a spreadsheet column. Each property reads and writes the underlying column, so changes
''' take effect on the sheet immediately and no state is cached here.
''' </summary>
Public Class Column

    ''' <summary>
    ''' The FarPoint type is written in full because this class is also named Column.
    ''' </summary>
    Private m_owner As FarPoint.Win.Spread.Column

    ''' <summary>
    ''' The Category and Description attributes only affect how a property grid groups and describes
    ''' this property. The getter and setter forward straight to m_owner, as every property in this
    ''' class does.
    ''' </summary>
    <Category("Misc") _
    , Description("Gets or sets whether this column allows automatic sorting.") _
    > Public Property AllowAutoSort() As Boolean
        Get
            Return m_owner.AllowAutoSort
        End Get
        Set(ByVal Value As Boolean)
            m_owner.AllowAutoSort = Value
        End Set
    End Property

    <Category("Misc") _
    , Description("Gets or sets the default background color for cells in this column.") _
    > Public Property BackColor() As Color
        Get
            Return m_owner.BackColor
        End Get
        Set(ByVal Value As Color)
            m_owner.BackColor = Value
        End Set
    End Property

    ''' <summary>
    ''' Border is Private, so callers outside this class cannot reach the border through the wrapper
    ''' and must go through owner(). Clone copies the border from m_owner directly, not through this
    ''' property.
    ''' </summary>
    <Category("Misc") _
     , Description("Gets or sets the default border for cells in this column.") _
    > Private Property Border() As IBorder
        Get
            Return m_owner.Border
        End Get
        Set(ByVal Value As IBorder)
            m_owner.Border = Value
        End Set
    End Property

    <Category("Misc") _
     , Description("Gets or sets the default font for cells in this column.") _
   > Public Property Font() As Font
        Get
            Return m_owner.Font
        End Get
        Set(ByVal Value As Font)
            m_owner.Font = Value
        End Set
    End Property

    <Category("Misc") _
     , Description("Gets or sets the default text color for cells in this column.") _
    > Public Property ForeColor() As Color
        Get
            Return m_owner.ForeColor
        End Get
        Set(ByVal Value As Color)
            m_owner.ForeColor = Value
        End Set
    End Property

    <Category("Misc") _
     , Description("Gets or sets the default horizontal alignment for cells in this column.") _
    > Public Property HorizontalAlignment() As CellHorizontalAlignment
        Get
            Return m_owner.HorizontalAlignment
        End Get
        Set(ByVal Value As CellHorizontalAlignment)
            m_owner.HorizontalAlignment = Value
        End Set
    End Property

    ''' <summary>
    ''' Label is the text shown in the column header, as opposed to cell contents, which this class
    ''' never touches.
    ''' </summary>
    <Category("Misc") _
        , Description("Gets or sets the header label for this column.") _
    > Public Property Label() As String
        Get
            Return m_owner.Label
        End Get
        Set(ByVal Value As String)
            m_owner.Label = Value
        End Set
    End Property

    <Category("Misc") _
    , Description("Gets or sets whether cells in this column are marked as locked.") _
    > Public Property Locked() As Boolean
        Get
            Return m_owner.Locked
        End Get
        Set(ByVal Value As Boolean)
            m_owner.Locked = Value
        End Set
    End Property

    ''' <summary>
    ''' Clone does not copy this setting.
    ''' </summary>
    <Category("Misc") _
        , Description("Gets or sets the whether to automatically merge adjacent identical cells in this column.") _
    > Public Property MergePolicy() As MergePolicy
        Get
            Return m_owner.MergePolicy
        End Get
        Set(ByVal Value As MergePolicy)
            m_owner.MergePolicy = Value
        End Set
    End Property

    <Category("Misc") _
        , Description("Gets or sets whether a page break is inserted before this column when printing.") _
        > Public Property PageBreak() As Boolean
        Get
            Return m_owner.PageBreak
        End Get
        Set(ByVal Value As Boolean)
            m_owner.PageBreak = Value
        End Set
    End Property

    <Category("Misc") _
     , Description("Gets or sets whether this column can be resized.") _
    > Public Property Resizable() As Boolean
        Get
            Return m_owner.Resizable
        End Get
        Set(ByVal Value As Boolean)
            m_owner.Resizable = Value
        End Set
    End Property

    <Category("Misc") _
     , Description("Gets or sets whether the column shows a sort indicator when automatically sorted.") _
   > Public Property ShowSortIndicator() As Boolean
        Get
            Return m_owner.ShowSortIndicator
        End Get
        Set(ByVal Value As Boolean)
            m_owner.ShowSortIndicator = Value
        End Set
    End Property

    <Category("Misc") _
     , Description("Gets or sets the sort indicator for this column.") _
    > Public Property SortIndicator() As SortIndicator
        Get
            Return m_owner.SortIndicator
        End Get
        Set(ByVal Value As SortIndicator)
            m_owner.SortIndicator = Value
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

    <Category("Misc") _
    , Description("Gets or sets whether this column is visible.") _
   > Public Property Visible() As Boolean
        Get
            Return m_owner.Visible
        End Get
        Set(ByVal Value As Boolean)
            m_owner.Visible = Value
        End Set
    End Property

    ''' <summary>
    ''' Width is a Single. It is passed through unchanged, so any range checking belongs to the
    ''' wrapped column.
    ''' </summary>
    <Category("Misc") _
     , Description("Gets or sets the width of cells in this column.") _
    > Public Property Width() As Single
        Get
            Return m_owner.Width
        End Get
        Set(ByVal Value As Single)
            m_owner.Width = Value
        End Set
    End Property

    ''' <summary>
    ''' Gives access to the wrapped FarPoint column for settings not exposed by this class.
    ''' </summary>
    Public Function owner() As FarPoint.Win.Spread.Column
        ' This returns the same instance the wrapper was built with, not a copy. Settings changed
        ' through it show up in this wrapper's properties and on the sheet at once.
        Return m_owner
    End Function

    ''' <summary>
    ''' Copies only the listed column settings onto the active column of a new SheetView. Cell
    ''' contents and MergePolicy are not carried over, and the clone is not tied to the original
    ''' sheet.
    ''' </summary>
    Public Function Clone() As Column
        ' The clone's column belongs to a brand-new SheetView that nothing else references. Apart
        ' from the shared reference objects noted below, later edits to either column do not reach
        ' the other.
        Dim temp As New SheetView
        With temp.ActiveColumn
            ' Each assignment captures the original's value at the moment Clone runs. For example,
            ' if the original Width is 80 and is later set to 120, the clone keeps 80.
            .AllowAutoSort = m_owner.AllowAutoSort
            .BackColor = m_owner.BackColor
            ' Border is read from m_owner rather than through the private Border property; both
            ' give the same object.
            .Border = m_owner.Border
            ' CellType, Border and Font are assigned as references, not rebuilt, so the clone
            ' shares those objects with the original.
            .CellType = m_owner.CellType
            .Font = m_owner.Font
            .ForeColor = m_owner.ForeColor
            .HorizontalAlignment = m_owner.HorizontalAlignment
            .Label = m_owner.Label
            .Locked = m_owner.Locked
            .PageBreak = m_owner.PageBreak
            .Resizable = m_owner.Resizable
            .ShowSortIndicator = m_owner.ShowSortIndicator
            .SortIndicator = m_owner.SortIndicator
            ' Tag is copied even though this wrapper exposes no Tag property. It is assigned as a
            ' reference like CellType, so a mutable Tag object is shared by both columns.
            .Tag = m_owner.Tag
            .VerticalAlignment = m_owner.VerticalAlignment
            ' Visible and Width are plain values, so the clone gets its own copies that can change
            ' independently.
            .Visible = m_owner.Visible
            .Width = m_owner.Width
        End With
        ' ActiveColumn is read again here. Nothing between the With block and this line changes
        ' temp's active column, so this is the column that just received the settings.
        Return New Column(temp.ActiveColumn)
    End Function

    ''' <summary>
    ''' owner must not be Nothing, because every property dereferences it without a check.
    ''' </summary>
    Public Sub New(ByVal owner As FarPoint.Win.Spread.Column)
        MyBase.New()
        ' The reference is stored as given, with no copy and no null check. The wrapper and any
        ' other holder of this FarPoint column act on the same object.
        m_owner = owner
    End Sub

End Class
