' A typed list of Element objects kept in CollectionBase's InnerList. The Add overloads either
' store a given Element or build one from a name and nature, optionally with a category and
' number. They then append it and return it so the caller can keep configuring it. Duplicates are
' allowed. Removal works by index or by reference.
Imports GaldaNex.STAT

Public Class Elements
    Inherits System.Collections.CollectionBase


    Public Sub New()
        MyBase.New()
        Exit Sub
    End Sub

    Public Function Add(ByVal vElement As Element) As Element
        InnerList.Add(vElement)
        Return vElement
    End Function

    ''' <summary>
    ''' Category and Number keep their defaults in this overload.
    ''' </summary>
    Public Function Add(ByVal Name As String, ByVal Nature As ElementNature) As Element
        Dim newElement As New Element
        With newElement
            .Name = Name
            .Nature = Nature
        End With

        InnerList.Add(newElement)
        Return newElement
    End Function

    Public Function Add(ByVal Name As String, ByVal Nature As ElementNature, ByVal Category As ElementCategory) As Element
        Dim newElement As New Element
        With newElement
            .Name = Name
            .Nature = Nature
            .Category = Category
        End With
        InnerList.Add(newElement)
        Return newElement
    End Function
    Public Function Add(ByVal Name As String, ByVal Nature As ElementNature, ByVal Number As Integer) As Element
        Dim newElement As New Element
        With newElement
            .Name = Name
            .Number = Number
            .Nature = Nature
        End With
        InnerList.Add(newElement)
        Return newElement
    End Function

    Public Function Add(ByVal Name As String, ByVal Nature As ElementNature, ByVal Category As ElementCategory, ByVal Number As Integer) As Element
        Dim newElement As New Element
        With newElement
            .Name = Name
            .Number = Number
            .Nature = Nature
            .Category = Category
        End With
        InnerList.Add(newElement)
        Return newElement
    End Function

    ''' <summary>
    ''' InnerList(Index) throws for an index outside 0 to Count-1. Removal then goes by reference
    ''' and removes the first matching entry. So if one Element was added twice, at indices 0 and 2,
    ''' Remove(2) removes the entry at 0.
    ''' </summary>
    Public Sub Remove(ByVal Index As Integer)
        Dim TheElement As New Element
        TheElement = InnerList(Index)
        If Not TheElement Is Nothing Then
            InnerList.Remove(TheElement)
        End If
        Exit Sub
    End Sub

    Public Sub Remove(ByVal vElement As Element)
        ' Does nothing if the element is not in the list.
        InnerList.Remove(vElement)
    End Sub

    Public Default ReadOnly Property Item(ByVal Index As Integer) As Element
        Get
            Return InnerList(Index)
        End Get
    End Property
    ''' <summary>
    ''' IndexOf gives -1 for an element not in the list, and InnerList(-1) then throws. Otherwise
    ''' this returns the first stored entry equal to the argument.
    ''' </summary>
    Friend Default ReadOnly Property Item(ByVal Element As Element) As Element
        Get
            Dim idx As Integer = InnerList.IndexOf(Element)
            Return InnerList(idx)
        End Get
    End Property
End Class
