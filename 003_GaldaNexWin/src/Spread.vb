' Wraps FarPoint Spread sheets, row headers, rows and print options in classes whose properties
' carry System.ComponentModel Category, Description and DefaultValue attributes, so a property
' grid can show and edit them while each change goes straight to the wrapped Spread object. Sheet
' pairs a SheetView with its owning frmBook and a Summary object. Whenever a summary field is set,
' Sheet copies that Summary into the SheetView's Tag, so the metadata travels with the sheet. The
' Clone methods build copies: Sheet saves and reopens through an in-memory stream, and Row copies
' fields onto a fresh SheetView's row. PrintSetting keeps print layout values and reads or appends
' them as a VSTPrintSetting element inside an existing XML file, with Option Strict Off letting
' LoadFile assign XML text straight to integer and enum fields.
Option Strict Off
Option Explicit On 
Imports Microsoft.VisualBasic
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win

''' <summary>
''' Every property below reads or writes the wrapped SheetView, except the summary group, which
''' reads m_Summary and writes it back to the SheetView's Tag.
''' </summary>
Public Class Sheet

    ''' <summary>
    ''' Initializers run before the constructor body, and the single constructor reassigns both this
    ''' field and m_Summary, so these default objects never outlive construction.
    ''' </summary>
    Private m_owner As SheetView = New SheetView()

    Private m_Summary As New Summary(True)
    ''' <summary>
    ''' The book form whose vspBook control holds this sheet; SheetIndex and Parent depend on it.
    ''' </summary>
    Private m_Parent As frmBook

    Public Function SheetIndex() As Integer
        ' IndexOf looks up the wrapped SheetView by reference in the parent book's vspBook.Sheets
        ' collection.
        Return m_Parent.vspBook.Sheets.IndexOf(m_owner)
    End Function

    ''' <summary>
    ''' True only when neither a column nor a row holds data: GetLastNonEmptyColumn and
    ''' GetLastNonEmptyRow must both return -1 with the Data flag. A single value in the first cell
    ''' gives 0 for both, so that sheet is not empty.
    ''' </summary>
    Public Function IsEmpty() As Boolean
        Return Not _
            (owner().GetLastNonEmptyColumn(NonEmptyItemFlag.Data) <> -1 OrElse _
           owner().GetLastNonEmptyRow(NonEmptyItemFlag.Data) <> -1)
    End Function

    Public Function owner() As SheetView
        Return m_owner
    End Function

    ''' <summary>
    ''' Makes an independent copy by round-tripping the sheet through Spread's own file format. The
    ''' sheet is added to a throwaway FpSpread and saved into a MemoryStream, then that stream is
    ''' opened in a second FpSpread whose first sheet is returned. Any failure is reported via
    ''' VST.SetMessage and yields Nothing, and the wait cursor is reset in Finally either way.
    ''' </summary>
    Public Function Clone() As SheetView
        Try
            Cursor.Current = Cursors.WaitCursor
            Dim mem As New IO.MemoryStream
            Dim fps As New FpSpread
            ' Save works on a whole FpSpread, so the sheet must belong to one before it can be
            ' serialised.
            fps.Sheets.Add(m_owner)
            ' Save reports failure by returning False; raising here routes it into the Catch block
            ' so callers see a single Nothing result.
            If Not fps.Save(mem, False) Then Err.Raise(-2147221503, , "Clone error")
            ' A fresh control is used so the opened copy is the sheet at index 0.
            fps = New FpSpread
            ' Rewind after writing; otherwise Open would start reading at the end of the stream.
            mem.Position = 0
            If Not fps.Open(mem) Then Err.Raise(-2147221503, , "Clone error")
            ' Puts this sheet's m_Summary on the copy's Tag, matching what the summary setters
            ' store in m_owner.Tag.
            fps.Sheets(0).Tag = m_Summary
            Return fps.Sheets(0)
        Catch ex As Exception
            VST.SetMessage(ex)
            Return Nothing
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Function

    Public Function Parent() As frmBook
        Return m_Parent
    End Function

    ''' <summary>
    ''' Replaces the book consulted by SheetIndex and Parent; the wrapped SheetView and m_Summary
    ''' are left as they are.
    ''' </summary>
    Public Function SetParent(Book As frmBook) As Boolean
        m_Parent = Book
    End Function

    ''' <summary>
    ''' Swaps the wrapped SheetView but keeps m_Summary, so the summary reaches the new SheetView's
    ''' Tag only on the next summary property set.
    ''' </summary>
    Public Function SetOwner(owner As SheetView) As Boolean
        m_owner = owner
    End Function

#Region "Summary Information"
    ''' <summary>
    ''' Each summary setter below follows the same two steps: it updates m_Summary, then stores it
    ''' in m_owner.Tag so the SheetView itself carries the metadata. The constructor reads it back
    ''' from that Tag. Getters read m_Summary only, never the Tag.
    ''' </summary>
    <Category("Summary"), DefaultValue(True), DescriptionAttribute("Displays the title that is associated with the object.")> Public Property Title() As String
        Get
            Return m_Summary.Title
        End Get
        Set(ByVal value As String)
            m_Summary.Title = value
            m_owner.Tag = m_Summary
        End Set
    End Property
    <Category("Summary"), DefaultValue(True), DescriptionAttribute("Displays the source that is associated with the object.")> Public Property Source() As String
        Get
            Return m_Summary.Source
        End Get
        Set(ByVal value As String)
            m_Summary.Source = value
            m_owner.Tag = m_Summary
        End Set
    End Property
    <Category("Summary"), DefaultValue(True), DescriptionAttribute("Displays the subject that is associated with the object.")> Public Property Subject() As String
        Get
            Return m_Summary.Subject
        End Get
        Set(ByVal value As String)
            m_Summary.Subject = value
            m_owner.Tag = m_Summary
        End Set
    End Property
    <Category("Summary"), DefaultValue(True), DescriptionAttribute("Displays the author that is associated with the object.")> Public Property Author() As String
        Get
            Return m_Summary.Author
        End Get
        Set(ByVal value As String)
            m_Summary.Author = value
            m_owner.Tag = m_Summary
        End Set
    End Property
    <Category("Summary"), DefaultValue(True), DescriptionAttribute("Displays the category that is associated with the object.")> Public Property Category() As String
        Get
            Return m_Summary.Category
        End Get
        Set(ByVal value As String)
            m_Summary.Category = value
            m_owner.Tag = m_Summary
        End Set
    End Property
    <Category("Summary"), DefaultValue(True), DescriptionAttribute("Displays the keyword that is associated with the object.")> Public Property Keyword() As String
        Get
            Return m_Summary.Keyword
        End Get
        Set(ByVal value As String)
            m_Summary.Keyword = value
            m_owner.Tag = m_Summary
        End Set
    End Property
    <Category("Summary"), DefaultValue(True), DescriptionAttribute("Displays the comment that is associated with the object.")> Public Property Comment() As String
        Get
            Return m_Summary.Comment
        End Get
        Set(ByVal value As String)
            m_Summary.Comment = value
            m_owner.Tag = m_Summary
        End Set
    End Property
    ''' <summary>
    ''' Maps to Summary.Modified; the property name and the Summary field name differ, as with
    ''' DateCreated and Created.
    ''' </summary>
    <Category("Summary"), DefaultValue(True), DescriptionAttribute("Displays the date that the information in this file or folder was last changed.")> Public Property DateModified() As Date
        Get
            Return m_Summary.Modified
        End Get
        Set(ByVal value As Date)
            m_Summary.Modified = value
            m_owner.Tag = m_Summary
        End Set
    End Property
    <Category("Summary"), DefaultValue(True), DescriptionAttribute("Displays the date that the file or folder was created.")> Public Property DateCreated() As Date
        Get
            Return m_Summary.Created
        End Get
        Set(ByVal value As Date)
            m_Summary.Created = value
            m_owner.Tag = m_Summary
        End Set
    End Property
#End Region

#Region "Calculation"
    ''' <summary>
    ''' The calculation properties are direct pass-throughs to the SheetView; no value is checked or
    ''' clamped here.
    ''' </summary>
    <Category("Calculation"), DefaultValue(True), DescriptionAttribute("Gets or sets whether the control recalculates each formula when the contents of dependent cells change.")> Public Property AutoCalculation() As Boolean
        Get
            Return m_owner.AutoCalculation
        End Get
        Set(ByVal value As Boolean)
            m_owner.AutoCalculation = value
        End Set
    End Property
    <Category("Calculation"), DefaultValue(False), DescriptionAttribute("Gets or sets whether circular references are evaluated.")> Public Property Iteration() As Boolean
        Get
            Return m_owner.Iteration
        End Get
        Set(ByVal value As Boolean)
            m_owner.Iteration = value
        End Set
    End Property
    <Category("Calculation"), DefaultValue(0.001), DescriptionAttribute("Gets or sets the maximum amount of change below which iterations stop when circular references are evaluated.")> Public Property MaximumChange() As Double
        Get
            Return m_owner.MaximumChange
        End Get
        Set(ByVal value As Double)
            m_owner.MaximumChange = value
        End Set
    End Property
    <Category("Calculation"), DefaultValue(1), DescriptionAttribute("Gets or sets the maximum number of iterations for calculating circular references.")> Public Property MaximumIterations() As Integer
        Get
            Return m_owner.MaximumIterations
        End Get
        Set(ByVal value As Integer)
            m_owner.MaximumIterations = value
        End Set
    End Property

#End Region

#Region "Appearance"
    <Category("Appearance"), DescriptionAttribute("Gets the ColumnHeader object for the sheet.")> Public ReadOnly Property ColumnHeader() As FarPoint.Win.Spread.ColumnHeader
        Get
            Return m_owner.ColumnHeader
        End Get
    End Property
    ''' <summary>
    ''' The getter reports only header row 0, while the setter applies the value to every
    ''' column-header row, so after a set all rows agree and row 0 is representative.
    ''' </summary>
    <Category("Appearance"), DefaultValue(False), DescriptionAttribute("Gets or sets whether the column header can be resized.")> Public Property ColumnHeaderResizeable() As Boolean
        Get
            Return m_owner.ColumnHeader.Rows(0).Resizable
        End Get
        Set(ByVal value As Boolean)
            Dim r As Integer
            For r = 0 To m_owner.ColumnHeader.RowCount - 1
                m_owner.ColumnHeader.Rows(r).Resizable = value
            Next
        End Set
    End Property


    <Category("Appearance"), DescriptionAttribute("Gets the RowHeader object for the sheet.")> Public ReadOnly Property RowHeader() As FarPoint.Win.Spread.RowHeader
        Get
            Return m_owner.RowHeader
        End Get
    End Property

    ''' <summary>
    ''' Same pattern for the row header: the getter reads column 0, and the setter loops over every
    ''' row-header column.
    ''' </summary>
    <Category("Appearance"), DefaultValue(False), DescriptionAttribute("Gets or sets whether the row header can be resized.")> Public Property RowHeaderResizeable() As Boolean
        Get
            Return m_owner.RowHeader.Columns(0).Resizable
        End Get
        Set(ByVal value As Boolean)
            Dim c As Integer
            For c = 0 To m_owner.RowHeader.ColumnCount - 1
                m_owner.RowHeader.Columns(c).Resizable = value
            Next
        End Set
    End Property
    <Category("Appearance"), DescriptionAttribute("Gets or sets the color in the area between the sheet and the edge of the control.")> Public Property GrayAreaBackColor() As System.Drawing.Color
        Get
            Return m_owner.GrayAreaBackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            m_owner.GrayAreaBackColor = value
        End Set
    End Property
    <Category("Appearance"), DescriptionAttribute("Gets or sets the background color of locked cells.")> Public Property LockBackColor() As System.Drawing.Color
        Get
            Return m_owner.LockBackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            m_owner.LockBackColor = value
        End Set
    End Property
    <Category("Appearance"), DescriptionAttribute("Gets or sets the background color of selections.")> Public Property SelectionBackColor() As System.Drawing.Color
        Get
            Return m_owner.SelectionBackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            m_owner.SelectionBackColor = value
        End Set
    End Property
    <Category("Appearance"), DescriptionAttribute("Gets or sets the foreground color of selections.")> Public Property SelectionForeColor() As System.Drawing.Color
        Get
            Return m_owner.SelectionForeColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            m_owner.SelectionForeColor = value
        End Set
    End Property
    <Category("Appearance"), DescriptionAttribute("Gets or sets the name of the sheet.")> Public Property SheetName() As String
        Get
            Return m_owner.SheetName
        End Get
        Set(ByVal value As String)
            m_owner.SheetName = value
        End Set
    End Property
    <Category("Appearance"), DefaultValue(1), DescriptionAttribute("Gets or sets the current zoom level for viewing the sheet.")> Public Property ZoomFactor() As Single
        Get
            Return m_owner.ZoomFactor
        End Get
        Set(ByVal value As Single)
            m_owner.ZoomFactor = value
        End Set
    End Property

#End Region

#Region " Misc "

    <Category("Misc"), DescriptionAttribute("Represents the information to use when printing.")> Public Property PrintInfo() As FarPoint.Win.Spread.PrintInfo
        Get
            Return m_owner.PrintInfo
        End Get
        Set(ByVal value As FarPoint.Win.Spread.PrintInfo)
            m_owner.PrintInfo = value
        End Set
    End Property
    <Category("Misc"), DefaultValue(True), DescriptionAttribute("Gets or sets whether cells that are marked as locked are uneditable.")> Public Property Protect() As Boolean
        Get
            Return m_owner.Protect
        End Get
        Set(ByVal value As Boolean)
            m_owner.Protect = value
        End Set
    End Property
    <Category("Misc"), DescriptionAttribute("Gets or sets the number of columns in the sheet.")> Public Property ColumnCount() As Integer
        Get
            Return m_owner.ColumnCount
        End Get
        Set(ByVal value As Integer)
            m_owner.ColumnCount = value
        End Set
    End Property
    <Category("Misc"), DescriptionAttribute("Gets or sets the number of rows in the sheet.")> Public Property RowCount() As Integer
        Get
            Return m_owner.RowCount
        End Get
        Set(ByVal value As Integer)
            m_owner.RowCount = value
        End Set
    End Property

#End Region

#Region "Horizontal GridLine"
    ''' <summary>
    ''' Setting the type builds a new GridLine from the type alone, so a color chosen earlier
    ''' through HorizontalGridLineColor is not carried over; set the type before the color. A value
    ''' outside the four listed cases leaves the current grid line untouched.
    ''' </summary>
    <DefaultValue(1), Category("Appearance"), Description("Gets or sets whether to display horizontal grid lines and the type of grid lines to display.")> Public Property HorizontalGridLineType() As GridLineType
        Get
            Return m_owner.HorizontalGridLine.Type
        End Get
        Set(ByVal value As GridLineType)
            Select Case value
                Case GridLineType.Flat
                    m_owner.HorizontalGridLine = New GridLine(GridLineType.Flat)
                Case GridLineType.Raised
                    m_owner.HorizontalGridLine = New GridLine(GridLineType.Raised)
                Case GridLineType.None
                    m_owner.HorizontalGridLine = New GridLine(GridLineType.None)
                Case GridLineType.Lowered
                    m_owner.HorizontalGridLine = New GridLine(GridLineType.Lowered)
            End Select
        End Set
    End Property
    <Category("Appearance"), Description("Gets or sets the color of the horizontal grid lines.")> Public Property HorizontalGridLineColor() As System.Drawing.Color
        Get
            Return m_owner.HorizontalGridLine.Color
        End Get
        Set(ByVal value As System.Drawing.Color)
            ' The GridLine is rebuilt rather than edited: the current Type is read back and paired
            ' with the new color.
            m_owner.HorizontalGridLine = New GridLine(m_owner.HorizontalGridLine.Type, value)
        End Set
    End Property
#End Region

#Region "Vertical GridLine"
    ''' <summary>
    ''' Same rules as the horizontal pair: setting the type drops the stored color, and unlisted
    ''' values change nothing.
    ''' </summary>
    <DefaultValue(1), Category("Appearance"), Description("Gets or sets whether to display vertical grid lines and the type of grid lines to display.")> Public Property VerticalGridLineType() As GridLineType
        Get
            Return m_owner.VerticalGridLine.Type
        End Get
        Set(ByVal value As GridLineType)
            Select Case value
                Case GridLineType.Flat
                    m_owner.VerticalGridLine = New GridLine(GridLineType.Flat)
                Case GridLineType.Raised
                    m_owner.VerticalGridLine = New GridLine(GridLineType.Raised)
                Case GridLineType.None
                    m_owner.VerticalGridLine = New GridLine(GridLineType.None)
                Case GridLineType.Lowered
                    m_owner.VerticalGridLine = New GridLine(GridLineType.Lowered)
            End Select
        End Set
    End Property
    <Category("Appearance"), Description("Gets or sets the color of the vertical grid lines.")> Public Property VerticalGridLineColor() As System.Drawing.Color
        Get
            Return m_owner.VerticalGridLine.Color
        End Get
        Set(ByVal value As System.Drawing.Color)
            ' Keeps the current vertical Type and combines it with the new color in a fresh
            ' GridLine.
            m_owner.VerticalGridLine = New GridLine(m_owner.VerticalGridLine.Type, value)
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Builds m_Summary from the SheetView's current Tag, which the summary setters and Clone fill
    ''' with a Summary. This replaces the Summary(True) default made by the field initializer.
    ''' </summary>
    Public Sub New(owner As SheetView, Parent As frmBook)
        m_owner = owner
        m_Parent = Parent

        m_Summary = New Summary(m_owner.Tag)
    End Sub

End Class
''' <summary>
''' Exposes a sheet's row header as one unit. Resizing applies to every row-header column, but
''' alignment and width are read from and written to column 0 alone, so any extra header columns
''' keep their own settings.
''' </summary>
Public Class RowHeaderMain
    Private m_owner As SheetView

    <Category("Misc"), DefaultValue(False), Description("Represents the row header portion of the DataSheet.")> Public ReadOnly Property Header() As FarPoint.Win.Spread.RowHeader
        Get
            Return m_owner.RowHeader
        End Get
    End Property
    ''' <summary>
    ''' The getter reads column 0 only; the setter loops over all row-header columns, so with no
    ''' columns a set does nothing.
    ''' </summary>
    <Category("Appearance"), DefaultValue(False), Description("Gets or sets whether the column header can be resized.")> Public Property Resizeable() As Boolean
        Get
            Return m_owner.RowHeader.Columns(0).Resizable
        End Get
        Set(ByVal value As Boolean)
            Dim c As Integer
            For c = 0 To m_owner.RowHeader.ColumnCount - 1
                m_owner.RowHeader.Columns(c).Resizable = value
            Next
        End Set
    End Property
    <Category("Misc"), Description("Gets or sets the default horizontal alignment for row header.")> Public Property HorizontalAlignment() As CellHorizontalAlignment
        Get
            Return m_owner.RowHeader.Columns(0).HorizontalAlignment
        End Get
        Set(ByVal value As CellHorizontalAlignment)
            m_owner.RowHeader.Columns(0).HorizontalAlignment = value
        End Set
    End Property
    <Category("Misc"), Description("Gets or sets the default vertical alignment for row header.")> Public Property VerticalAlignment() As CellVerticalAlignment
        Get
            Return m_owner.RowHeader.Columns(0).VerticalAlignment
        End Get
        Set(ByVal value As CellVerticalAlignment)
            m_owner.RowHeader.Columns(0).VerticalAlignment = value
        End Set
    End Property
    <Category("Appearance"), Description("Gets or sets the width of this header in pixels.")> Public Property Width() As Single
        Get
            Return m_owner.RowHeader.Columns(0).Width
        End Get
        Set(ByVal value As Single)
            m_owner.RowHeader.Columns(0).Width = value
        End Set
    End Property
    Public Sub New(ByVal owner As SheetView)
        m_owner = owner
    End Sub
End Class
''' <summary>
''' Extends Header, whose Owner() gives the wrapped cell. Width goes through that cell's Column, so
''' it sets the width of the cell's whole column.
''' </summary>
Public Class RowHeader
    Inherits Header
    <Category("Misc"), Description("Gets or sets the width of cells in this header.")> Public Property Width() As Single
        Get
            Return Owner().Column.Width
        End Get
        Set(ByVal value As Single)
            Owner().Column.Width = value
        End Set
    End Property
    ''' <summary>
    ''' Builds the copy from the cell returned by the base Clone's Owner(), then copies Width from
    ''' this instance's column onto it.
    ''' </summary>
    Public Overloads Function Clone() As RowHeader
        Dim x As New RowHeader(MyBase.Clone().Owner())
        x.Width = Owner().Column.Width
        Return x
    End Function
    Public Sub New(ByVal Cell As FarPoint.Win.Spread.Cell)
        MyBase.New(Cell)
    End Sub
End Class
''' <summary>
''' Wraps one FarPoint row, with each property passing straight through. Border is private, so only
''' code inside this class reads it, as Clone does.
''' </summary>
Public Class Row
    Private m_owner As FarPoint.Win.Spread.Row

    <Category("Misc"), Description("Gets or sets the default background color for cells in this row.")> Public Property BackColor() As System.Drawing.Color
        Get
            Return m_owner.BackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            m_owner.BackColor = value
        End Set
    End Property
    <Category("Misc"), Description("Gets or sets the default border for cells in this row.")> Private Property Border() As FarPoint.Win.IBorder
        Get
            Return m_owner.Border
        End Get
        Set(ByVal Value As FarPoint.Win.IBorder)
            m_owner.Border = Value
        End Set
    End Property
    <Category("Misc"), Description("Gets or sets the default font for cells in this row.")> Public Property Font() As System.Drawing.Font
        Get
            Return m_owner.Font
        End Get
        Set(ByVal Value As System.Drawing.Font)
            m_owner.Font = Value
        End Set
    End Property
    <Category("Misc"), Description("Gets or sets the default text color for cells in this row.")> Public Property ForeColor() As System.Drawing.Color
        Get
            Return m_owner.ForeColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            m_owner.ForeColor = value
        End Set
    End Property
    <Category("Misc"), Description("Gets or sets the height of this row in pixels.")> Public Property Height() As Single
        Get
            Return m_owner.Height
        End Get
        Set(ByVal value As Single)
            m_owner.Height = value
        End Set
    End Property
    <Category("Misc"), Description("Gets or sets the default horizontal alignment for cells in this row.")> Public Property HorizontalAlignment() As CellHorizontalAlignment
        Get
            Return m_owner.HorizontalAlignment
        End Get
        Set(ByVal Value As CellHorizontalAlignment)
            m_owner.HorizontalAlignment = Value
        End Set
    End Property
    <Category("Misc"), Description("Gets or sets the header label for this row.")> Public Property Label() As String
        Get
            Return m_owner.Label
        End Get
        Set(ByVal value As String)
            m_owner.Label = value
        End Set
    End Property
    <Category("Misc"), Description("Gets or sets whether cells in this row are marked as locked.")> Public Property Locked() As Boolean
        Get
            Return m_owner.Locked
        End Get
        Set(ByVal Value As Boolean)
            m_owner.Locked = Value
        End Set
    End Property
    <Category("Misc"), Description("Gets or sets the whether to automatically merge adjacent identical cells in this row.")> Public Property MergePolicy() As MergePolicy
        Get
            Return m_owner.MergePolicy
        End Get
        Set(ByVal value As MergePolicy)
            m_owner.MergePolicy = value
        End Set
    End Property
    <Category("Misc"), Description("Gets or sets whether a page break is inserted before this row when printing.")> Public Property PageBreak() As Boolean
        Get
            Return m_owner.PageBreak
        End Get
        Set(ByVal Value As Boolean)
            m_owner.PageBreak = Value
        End Set
    End Property
    <Category("Misc"), Description("Gets or sets whether this row can be resized.")> Public Property Resizable() As Boolean
        Get
            Return m_owner.Resizable
        End Get
        Set(ByVal Value As Boolean)
            m_owner.Resizable = Value
        End Set
    End Property
    <Category("Misc"), Description("Gets or sets the default vertical alignment for cells in this row.")> Public Property VerticalAlignment() As CellVerticalAlignment
        Get
            Return m_owner.VerticalAlignment
        End Get
        Set(ByVal Value As CellVerticalAlignment)
            m_owner.VerticalAlignment = Value
        End Set
    End Property
    <Category("Misc"), Description("Gets or sets whether this row is visible.")> Public Property Visible() As Boolean
        Get
            Return m_owner.Visible
        End Get
        Set(ByVal Value As Boolean)
            m_owner.Visible = Value
        End Set
    End Property
    ''' <summary>
    ''' Copies the row's settings onto the active row of a new, standalone SheetView and wraps that
    ''' row, so the result belongs to a different sheet than the source. CellType, Border and Tag
    ''' are copied too, although no public property of this class exposes them.
    ''' </summary>
    Public Function Clone() As Row
        Dim s As New SheetView
        With s.ActiveRow
            .BackColor = m_owner.BackColor
            .Border = m_owner.Border
            .CellType = m_owner.CellType
            .Font = m_owner.Font
            .ForeColor = m_owner.ForeColor
            .Height = m_owner.Height
            .HorizontalAlignment = m_owner.HorizontalAlignment
            .Label = m_owner.Label
            .Locked = m_owner.Locked
            .MergePolicy = m_owner.MergePolicy
            .PageBreak = m_owner.PageBreak
            .Resizable = m_owner.Resizable
            .Tag = m_owner.Tag
            .VerticalAlignment = m_owner.VerticalAlignment
            .Visible = m_owner.Visible
        End With
        Return New Row(s.ActiveRow)
    End Function
    Public Sub New(ByVal owner As FarPoint.Win.Spread.Row)
        m_owner = owner
    End Sub
End Class

#Region "Printing"
''' <summary>
''' Holds print layout options. Size and Location start at zero, ScaleMethod at FitToPage and
''' ImagePosition at CenterOfPage until set or loaded.
''' </summary>
Public Class PrintSetting
    Private m_Size As System.Drawing.Size
    Private m_Location As System.Drawing.Point
    Private m_ScaleMethod As PrintScaleMethod = PrintScaleMethod.FitToPage
    Private m_ImagePosition As PrintImagePosition = PrintImagePosition.CenterOfPage

    ''' <summary>
    ''' Saved and loaded as integers, running from CenterOfPage at 0 to BottomRightCorner at 8, so
    ''' reordering members changes how existing files are read.
    ''' </summary>
    Public Enum PrintImagePosition
        CenterOfPage
        TopCenter
        LeftCenter
        RightCenter
        BottomCenter
        TopLeftCorner
        TopRightCorner
        BottomLeftCorner
        BottomRightCorner
    End Enum

    ''' <summary>
    ''' Also stored as integers: AsInDocument 0, FitToPage 1, ScaleToHeight 2, ScaleToWidth 3.
    ''' </summary>
    Public Enum PrintScaleMethod
        AsInDocument
        FitToPage
        ScaleToHeight
        ScaleToWidth
    End Enum

    <DefaultValue(True), Category("General"), Description("Gets or sets the height and width of the chart in pixel.")> Public Property Size() As System.Drawing.Size
        Get
            Return m_Size
        End Get
        Set(ByVal Value As System.Drawing.Size)
            m_Size = Value
        End Set
    End Property
    <DefaultValue(True), Category("General"), Description("Gets or sets the coordinates of the upper-left corner of this Document in hundredth of a unit.")> Public Property Location() As System.Drawing.Point
        Get
            Return m_Location
        End Get
        Set(ByVal Value As System.Drawing.Point)
            m_Location = Value
        End Set
    End Property
    <DefaultValue(True), Category("General"), Description("Gets or sets the scaling method used when printing chart.")> Public Property ScaleMethod() As PrintScaleMethod
        Get
            Return m_ScaleMethod
        End Get
        Set(ByVal Value As PrintScaleMethod)
            m_ScaleMethod = Value
        End Set
    End Property
    <DefaultValue(True), Category("General"), Description("Gets or sets the position of a print job.")> Public Property ImagePosition() As PrintImagePosition
        Get
            Return m_ImagePosition
        End Get
        Set(ByVal Value As PrintImagePosition)
            m_ImagePosition = Value
        End Set
    End Property
    ''' <summary>
    ''' Reads the first VSTPrintSetting element and fills the matching fields. Child elements with
    ''' other names are ignored, and absent ones keep their current values. It returns OK after a
    ''' read, or NoPrintSetting when the file has no such element.
    ''' </summary>
    Public Function LoadFile(FileName As String) As VST.VSTResult
        Try
            ' Files not recognised by STAT.IsGaldaNexFile return NoPrintSetting before any
            ' parsing. Exceptions are reported through VST.SetMessage and return Abort.
            If Not STAT.IsGaldaNexFile(FileName) Then
                Return VST.VSTResult.NoPrintSetting
            End If
            Dim xmlDoc As New System.Xml.XmlDocument
            ' With no resolver, external DTDs and entities referenced by the file are not fetched
            ' while loading.
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(FileName)
            Dim PrintSettingElements As Xml.XmlNodeList
            PrintSettingElements = xmlDoc.GetElementsByTagName("VSTPrintSetting")
            If PrintSettingElements.Count = 0 Then Return VST.VSTResult.NoPrintSetting
            Dim FirstNode As Xml.XmlNode
            With PrintSettingElements
                ' Only item 0 is read, so when a file holds several VSTPrintSetting elements, the
                ' later ones are ignored.
                For Each FirstNode In .Item(0).ChildNodes
                    Select Case FirstNode.Name
                        Case "ScaleMethod"
                            ' With Option Strict Off the text is converted as a number to the
                            ' enum, matching what ToXML writes, so "1" gives FitToPage.
                            ' Non-numeric text throws, which the Catch turns into Abort. An
                            ' integer outside the enum, such as 7, is stored unchecked.
                            m_ScaleMethod = CType(FirstNode.InnerText, PrintScaleMethod)
                        Case "ImagePosition"
                            m_ImagePosition = CType(FirstNode.InnerText, PrintImagePosition)
                        Case "LocationX"
                            ' Implicit string-to-Integer conversion. Point is a structure held in
                            ' a field, so X is updated in place.
                            m_Location.X = FirstNode.InnerText
                        Case "LocationY"
                            m_Location.Y = FirstNode.InnerText
                        Case "SizeWidth"
                            m_Size.Width = FirstNode.InnerText
                        Case "SizeHeight"
                            m_Size.Height = FirstNode.InnerText
                    End Select
                Next
            End With
            Return VST.VSTResult.OK
        Catch ex As Exception
            VST.SetMessage(ex)
            Return VST.VSTResult.Abort
        End Try
    End Function

    ''' <summary>
    ''' FileName must already exist as well-formed XML, because it is loaded first. The settings are
    ''' added as a new VSTPrintSetting element under the root, and the file is rewritten. On any
    ''' exception the message goes to VST.SetMessage and the Boolean default False is returned.
    ''' </summary>
    Public Function SaveFile(FileName As String) As Boolean
        Try
            Dim xmlDoc As New System.Xml.XmlDocument
            xmlDoc.XmlResolver = Nothing
            xmlDoc.Load(FileName)
            Dim rNode As System.Xml.XmlNode
            ' The empty namespace URI keeps the element name unqualified, so
            ' GetElementsByTagName("VSTPrintSetting") in LoadFile finds it.
            rNode = xmlDoc.CreateNode(System.Xml.XmlNodeType.Element, "VSTPrintSetting", "")
            ' Prefix is False because rNode is already the VSTPrintSetting element; only its
            ' children are needed.
            rNode.InnerXml = ToXML(False)


            Dim root As System.Xml.XmlElement = xmlDoc.DocumentElement
            ' Each call appends another element rather than replacing an earlier one, and LoadFile
            ' reads only the first found in document order.
            root.AppendChild(rNode)

            xmlDoc.Save(FileName)
            Return True
        Catch ex As Exception
            VST.SetMessage(ex)
        End Try
    End Function

    ''' <summary>
    ''' Produces the six child elements in a fixed order, writing enums as integers. For example,
    ''' ScaleToWidth, TopLeftCorner, Location (10, 20) and Size 300 by 200 give
    ''' &lt;ScaleMethod&gt;3&lt;/ScaleMethod&gt;&lt;ImagePosition&gt;5&lt;/ImagePosition&gt;&lt;LocationX&gt;10&lt;/LocationX&gt;&lt;LocationY&gt;20&lt;/LocationY&gt;&lt;SizeWidth&gt;300&lt;/SizeWidth&gt;&lt;SizeHeight&gt;200&lt;/SizeHeight&gt;.
    ''' </summary>
    Private Function ToXML(Optional ByVal Prefix As Boolean = False) As String
        ToXML = "<ScaleMethod>" & CInt(m_ScaleMethod).ToString _
            & "</ScaleMethod><ImagePosition>" & CInt(m_ImagePosition).ToString _
            & "</ImagePosition><LocationX>" & m_Location.X.ToString _
            & "</LocationX><LocationY>" & m_Location.Y.ToString _
            & "</LocationY><SizeWidth>" & m_Size.Width.ToString _
            & "</SizeWidth><SizeHeight>" & m_Size.Height.ToString & "</SizeHeight>"
        ' ToXML is the function's own implicit return variable, reused as the string being built;
        ' Prefix wraps the children in a VSTPrintSetting element.
        If Prefix Then ToXML = "<VSTPrintSetting>" & ToXML & "</VSTPrintSetting>"
        Return ToXML
    End Function

End Class

#End Region
