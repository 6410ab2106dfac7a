' Stands in for VsHelp.DExploreAppObjClass, the automation object of the Help 2 viewer (Microsoft
' Document Explorer, dexplore.exe). There is no Help 2 viewer here: the object keeps what was
' asked of it (the collection, the topic shown, the pane opened) and shows nothing.
Namespace VsHelp

    Public Class DExploreAppObjClass

        ''' <summary>The collection set by SetCollection, and its filter.</summary>
        Public ReadOnly Property Collection() As String = ""
        Public ReadOnly Property Filter() As String = ""
        ''' <summary>The topic asked for last (DisplayTopicFromURL).</summary>
        Public ReadOnly Property Topic() As String = ""
        ''' <summary>The pane opened last: Contents, Index, Search, IndexResults or SearchResults.</summary>
        Public ReadOnly Property Pane() As String = ""

        Public Sub SetCollection(ByVal pszCollection As String, ByVal pszFilter As String)
            _Collection = pszCollection
            _Filter = pszFilter
        End Sub

        Public Sub DisplayTopicFromURL(ByVal pszURL As String)
            _Topic = pszURL
        End Sub

        Public Sub SyncContents(ByVal pszURL As String)
        End Sub

        Public Sub Contents()
            _Pane = "Contents"
        End Sub

        Public Sub Index()
            _Pane = "Index"
        End Sub

        Public Sub Search()
            _Pane = "Search"
        End Sub

        Public Sub IndexResults()
            _Pane = "IndexResults"
        End Sub

        Public Sub SearchResults()
            _Pane = "SearchResults"
        End Sub
    End Class

End Namespace
