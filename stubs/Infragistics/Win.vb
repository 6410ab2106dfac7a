' Stands in for Infragistics.Win / Infragistics.Shared (Infragistics NetAdvantage): appearances, value
' lists, the shared enums and the resource customizer, written from the program's calls.
Imports System.ComponentModel

Namespace Infragistics.Shared
    ''' <summary>Base of the objects that carry a Tag (tree nodes, tabs, groups).</summary>
    Public Class SubObjectBase
        Private m_Tag As Object
        Public Property Tag As Object
            Get
                Return m_Tag
            End Get
            Set(value As Object)
                m_Tag = value
            End Set
        End Property
    End Class

    ''' <summary>Keeps customised strings by name (the replacement's own dialogs are plain).</summary>
    Public Class ResourceCustomizer
        Private ReadOnly m_Strings As New Dictionary(Of String, String)
        Public Sub SetCustomizedString(name As String, text As String)
            m_Strings(name) = text
        End Sub
        Public Function GetCustomizedString(name As String) As String
            Dim s As String = Nothing
            If m_Strings.TryGetValue(name, s) Then Return s
            Return Nothing
        End Function
    End Class
End Namespace

Namespace Infragistics.Win
    Public Enum DefaultableBoolean
        [Default] = 0
        [True] = 1
        [False] = 2
    End Enum
    Public Enum DropDownStyle
        [Default] = 0
        DropDownList = 2
    End Enum
    Public Enum GradientStyle
        [Default] = 0
        None = 1
        Vertical = 2
    End Enum
    Public Enum HAlign
        [Default] = 0
        Left = 1
        Center = 2
        Right = 3
    End Enum
    Public Enum VAlign
        [Default] = 0
        Top = 1
        Middle = 2
        Bottom = 3
    End Enum
    Public Enum TextTrimming
        [Default] = 0
        EllipsisCharacter = 4
    End Enum
    ''' <summary>The program uses 1 by number (frmNonParamRhoS): 1 = None, 2 = Raised here is not
    ''' assumed; the names the code writes are None and Raised.</summary>
    Public Enum UIElementBorderStyle
        [Default] = 0
        None = 1
        Raised = 4
    End Enum

    Public Class FontData
        Public Property Bold As DefaultableBoolean
        Public Property Underline As DefaultableBoolean
    End Class

    ''' <summary>Colours, image and alignment of an element.</summary>
    Public Class Appearance
        Public Property BackColor As Color
        Public Property ForeColor As Color
        ''' <summary>An Image, or an index into the owning control's ImageList.</summary>
        Public Property Image As Object
        Public Property ImageHAlign As HAlign
        Public Property ImageVAlign As VAlign
        Public Property TextHAlign As HAlign
        Public Property TextVAlign As VAlign
        Public Property BackGradientStyle As GradientStyle
        Public Property TextTrimming As TextTrimming
        Public ReadOnly Property FontData As New FontData
        ''' <summary>The image itself: Image as is, an index/key looked up in the list given.</summary>
        Public Function GetImage(list As ImageList) As Image
            If TypeOf Image Is Image Then Return CType(Image, Image)
            If list Is Nothing OrElse Image Is Nothing Then Return Nothing
            If TypeOf Image Is String Then
                If list.Images.ContainsKey(CStr(Image)) Then Return list.Images(CStr(Image))
                Return Nothing
            End If
            Try
                Dim i As Integer = CInt(Image)
                If i >= 0 AndAlso i < list.Images.Count Then Return list.Images(i)
            Catch ex As InvalidCastException
            End Try
            Return Nothing
        End Function
    End Class

    ''' <summary>Holder of the appearances of one element (AppearancesSmall, GroupSettings...).</summary>
    Public Class AppearancesHolder
        Public Property Appearance As New Appearance
        Public Property HotTrackAppearance As New Appearance
    End Class

    Public Class ValueListItem
        Inherits Infragistics.Shared.SubObjectBase
        Public Property DataValue As Object
        Private m_Text As String
        Public Property DisplayText As String
            Get
                If m_Text Is Nothing AndAlso DataValue IsNot Nothing Then Return DataValue.ToString()
                Return m_Text
            End Get
            Set(value As String)
                m_Text = value
            End Set
        End Property
        Public Sub New()
        End Sub
        Public Sub New(dataValue As Object)
            Me.DataValue = dataValue
        End Sub
        Public Overrides Function ToString() As String
            Return DisplayText
        End Function
    End Class

    Public Class ValueListItemsCollection
        Inherits System.Collections.ObjectModel.Collection(Of ValueListItem)
        Friend Changed As Action
        Public Overloads Function Add(item As ValueListItem) As ValueListItem
            MyBase.Add(item)
            Return item
        End Function
        Public Overloads Function Add(dataValue As Object) As ValueListItem
            If TypeOf dataValue Is ValueListItem Then Return Add(CType(dataValue, ValueListItem))
            Return Add(New ValueListItem(dataValue))
        End Function
        Protected Overrides Sub InsertItem(index As Integer, item As ValueListItem)
            MyBase.InsertItem(index, item)
            If Changed IsNot Nothing Then Changed()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            If Changed IsNot Nothing Then Changed()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If Changed IsNot Nothing Then Changed()
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As ValueListItem)
            MyBase.SetItem(index, item)
            If Changed IsNot Nothing Then Changed()
        End Sub
    End Class

    ''' <summary>A list of values with display texts (drop-down lists of combo tools).</summary>
    Public Class ValueList
        Public ReadOnly Property ValueListItems As New ValueListItemsCollection
        Public Property DropDownListMinWidth As Integer
        Public Property Key As String
        Public Sub New()
        End Sub
        Public Sub New(key As Integer)
        End Sub
        ''' <summary>Index of the first item whose display text starts with the text (case-insensitive), or -1.</summary>
        Public Function FindString(text As String) As Integer
            If text Is Nothing Then Return -1
            For i = 0 To ValueListItems.Count - 1
                Dim d = ValueListItems(i).DisplayText
                If d IsNot Nothing AndAlso d.StartsWith(text, StringComparison.CurrentCultureIgnoreCase) Then Return i
            Next
            Return -1
        End Function
    End Class

    ''' <summary>Scrollable panel, the base of the container controls.</summary>
    Public Class IGPanel
        Inherits Panel
    End Class
End Namespace

' Namespaces the program only imports.
Namespace Infragistics.Win.Printing
    <EditorBrowsable(EditorBrowsableState.Never)> Public NotInheritable Class NamespaceMarker
    End Class
End Namespace
Namespace Infragistics.Win.UltraWinEditors
    <EditorBrowsable(EditorBrowsableState.Never)> Public NotInheritable Class NamespaceMarker
    End Class
End Namespace
Namespace Infragistics.Win.UltraWinGrid
    <EditorBrowsable(EditorBrowsableState.Never)> Public NotInheritable Class NamespaceMarker
    End Class
End Namespace
Namespace Infragistics.Win.UltraWinSchedule
    <EditorBrowsable(EditorBrowsableState.Never)> Public NotInheritable Class NamespaceMarker
    End Class
End Namespace
Namespace Infragistics.Win.UltraWinToolTip
    <EditorBrowsable(EditorBrowsableState.Never)> Public NotInheritable Class NamespaceMarker
    End Class
End Namespace
