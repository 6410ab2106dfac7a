' Drives the help table of contents, checks online for a newer release, converts a file into a new
' data book, and saves and restores the toolbar, tabbed MDI and dock layouts as binary files. The
' contents commands share alNodes, the ordered list of contents nodes: next, previous and sync all
' find their position in it, then call TOCActivate, which selects the node in treTOC and, if
' asked, loads its page in brwWebBrowser. Each layout has a save routine that writes to its m_
' path only when the templates folder exists. Each also has a load routine that falls back to
' defaults or localized resources when the file is missing.
Option Explicit On 
Option Strict On
Imports GaldaNex.Common
Imports System.IO
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabbedMdi
Imports Infragistics.Win.UltraWinDock
Imports GaldaNex.RichText
Imports System.Resources
Imports System.Collections.ArrayList
Imports System.Net
Imports System.Text
Imports Microsoft.Win32

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "


#End Region

#Region " Shared VariableS "
#End Region

#Region " Local Variables "
    'Localization

    'Toolbar, TabbedMdi, Dock Layout

    'Table of content

    'Session tree root nodes
#End Region

#Region " Shared SubS AND FunctionS "

#Region " Table of Content "
    ''' <summary>
    ''' The node's Tag holds the page to show. A node with no DataKey is treated as a topic inside
    ''' the current compiled help file, so its Tag is prefixed with a help-protocol path that
    ''' repeats VST.CurrentHelpFile twice. Otherwise the Tag is passed to the browser unchanged. Its
    ''' callers ignore the Boolean result.
    ''' </summary>
    Private Function TOCNavigate(ByVal Node As UltraTreeNode) As Boolean
        If Node Is Nothing Then
            Exit Function
        End If
        If Node.Tag Is Nothing Then
            Exit Function
        End If

        Dim str As String = Node.Tag.ToString

        'web dans fichier CHM?
        If Node.DataKey Is Nothing Then
            str = "ms-help://" & VST.CurrentHelpFile & "/" & VST.CurrentHelpFile & "/" & str
        End If

        brwWebBrowser.Navigate(str)
    End Function
    ''' <summary>
    ''' Selects the node, makes it active and scrolls it into view. Navigate is False when the
    ''' browser already shows the page, as in TOCSynchroNode, so the page is not loaded again.
    ''' </summary>
    Private Function TOCActivate(ByVal Node As UltraTreeNode, Optional ByVal Navigate As Boolean = True) As Boolean
        If Node Is Nothing Then
            Return False
        End If
        'TOC
        treTOC.ActiveNode = Node
        Node.Selected = True
        Node.BringIntoView() 'scroll
        'Web Browser
        If Navigate = True Then
            TOCNavigate(Node)
        End If
        Return True
    End Function
    ''' <summary>
    ''' Matches the browser address to a contents node by the last segment after "/". For example
    ''' "a/b/page.htm" gives "page.htm", and text with no slash is compared whole. The first node in
    ''' alNodes whose Tag equals it is selected without navigating, after the Messages pane is
    ''' reopened and activated. With no match the function ends and returns the default False.
    ''' </summary>
    Private Function TOCSynchroNode() As Boolean
        Dim Node As UltraTreeNode
        Dim strTag() As String = CType(tlbManager.Tools("mnuWebAddressBar"), ComboBoxTool).Text.Split(CChar("/"))
        Dim strURL As String = strTag(strTag.Length - 1)
        For Each Node In alNodes
            If Not Node.Tag Is Nothing Then
                If Node.Tag.ToString = strURL Then
                    With dockManager
                        .ControlPanes("Messages").Closed = False
                        .ControlPanes("Messages").Activate()
                    End With
                    Return TOCActivate(Node, False)
                End If
            End If
        Next Node
    End Function
    ''' <summary>
    ''' The order of alNodes defines "next". On the last node idx + 1 equals Count and nothing
    ''' moves. If the active node is not in the list, IndexOf gives -1 and the first node is chosen.
    ''' An empty list gives 0 = Count and returns False.
    ''' </summary>
    Private Function TOCNextNode() As Boolean
        Dim Node As UltraTreeNode = treTOC.ActiveNode

        If Node Is Nothing Then
            Return False
        End If

        Dim idx As Integer = alNodes.IndexOf(Node)
        If idx + 1 = alNodes.Count Then
            Return False
        Else
            Dim NextNode As UltraTreeNode = DirectCast(alNodes(idx + 1), UltraTreeNode)
            Return TOCActivate(NextNode)
        End If
    End Function
    ''' <summary>
    ''' Mirror of TOCNextNode: index 0 is the first node, so there is nothing before it.
    ''' </summary>
    Private Function TOCPreviousNode() As Boolean
        Dim Node As UltraTreeNode = treTOC.ActiveNode

        If Node Is Nothing Then
            Return False
        End If

        Dim idx As Integer = alNodes.IndexOf(Node)
        If idx = 0 Then
            Return False
        Else
            Dim PreviousNode As UltraTreeNode = DirectCast(alNodes(idx - 1), UltraTreeNode)
            Return TOCActivate(PreviousNode)
        End If
    End Function
#End Region

    ''' <summary>
    ''' Downloads the published version file and compares its first line with
    ''' Application.ProductVersion. A newer server version lets the user open the download page.
    ''' Otherwise a confirmation that the application is up to date is shown.
    ''' </summary>
    Private Function CheckLatestVersion() As Boolean
        Try
            Cursor.Current = Cursors.WaitCursor
            VST.SetStatusBarMsg("Accessing GaldaNex version information. This may take some time...")
            Dim HttpWReq As System.Net.HttpWebRequest = CType(WebRequest.Create("http://www.analysis-vendor.example/download/lastversion.txt"), HttpWebRequest)

            Dim HttpWResp As HttpWebResponse = CType(HttpWReq.GetResponse(), HttpWebResponse)
            VST.SetStatusBarMsg("Reading information from the server...")

            Dim Stream As Stream = HttpWResp.GetResponseStream()
            Dim Coding As Encoding = Encoding.GetEncoding("utf-8")
            Dim sr As New StreamReader(Stream, Coding)

            Dim alVersioning As New ArrayList
            ' Peek returns -1 at end of stream, so every line is collected before the reader is
            ' closed.
            Do While sr.Peek() >= 0
                alVersioning.Add(sr.ReadLine())
            Loop

            sr.Close()
            HttpWResp.Close()
            ' Versions are compared number by number, and only the first line of the downloaded
            ' file is read. An empty response makes the index fail, and the general handler
            ' reports it.
            If New Version(Application.ProductVersion) < New Version(alVersioning(0).ToString) Then
                Dim MsgTxt As String = VST.mainres.GetString("application.out-of-date.1") & Application.ProductVersion & ControlChars.CrLf
                MsgTxt &= VST.mainres.GetString("application.out-of-date.2") & alVersioning(0).ToString _
                    & ControlChars.CrLf & ControlChars.CrLf
                MsgTxt &= VST.mainres.GetString("application.out-of-date.3")
                ' Cancel leaves with the default False. OK opens the download page and then
                ' returns True.
                If MsgBox(MsgTxt, CType(MsgBoxStyle.OKCancel + MsgBoxStyle.Exclamation, MsgBoxStyle)) = MsgBoxResult.Cancel Then
                    Exit Function
                End If
                OpenAddress("http://www.analysis-vendor.example/download")

            Else
                MsgBox(VST.mainres.GetString("application.up-to-date"), CType(MsgBoxStyle.OKOnly + MsgBoxStyle.Information, MsgBoxStyle))
            End If

            Return True
        Catch WebExp As System.Net.WebException
            MsgBox(WebExp.Message)
        Catch ex As Exception
            VST.SetMessage(ex)
        Finally
            VST.SetStatusBarMsg("")
            Cursor.Current = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Creates a new data book and fills its first sheet from FileName through the converter form.
    ''' It then marks the book changed, saves it and shows it. Any exception is passed to
    ''' VST.SetMessage and the function returns False.
    ''' </summary>
    Private Function ConvertDataBook(ByVal FileName As String) As Boolean
        Try
            Dim frmConvertDataStmp As New frmConvertDataSheet
            Dim mdiBook As frmBook = VST.fMainForm.NewDataBook(False, 3)

            frmConvertDataStmp.GetSheet(FileName, mdiBook.vspBook.Sheets(0))
            ' The change flag is set before SaveDocument so the freshly filled sheet is treated as
            ' unsaved work.
            mdiBook.SetChange(True, mdiBook)
            mdiBook.SaveDocument()
            mdiBook.Show()
            frmConvertDataStmp.Dispose()
            Return True

        Catch ex As Exception
            VST.SetMessage(ex)
        End Try
    End Function
    ''' <summary>
    ''' Chooses how a list column sorts: the index column numerically, the created and modified
    ''' columns as dates, and every other column as text.
    ''' </summary>
    Private Function GetTypeCompareFrom(ByVal ColumnHeader As System.Windows.Forms.ColumnHeader) As TypeCompare
        If ColumnHeader Is clhIndex Then Return TypeCompare.IntegerSort

        If ColumnHeader Is clhCreated OrElse ColumnHeader Is clhModified Then Return TypeCompare.DateSort

        Return TypeCompare.StringSort
    End Function
    ''' <summary>
    ''' Looks only at top-level nodes of treData that are selected and tagged with the sheet's
    ''' parent book. Their children are matched to the sheet by comparing the owning SheetView by
    ''' reference. It returns Nothing when the book node is not selected or no child matches. Every
    ''' child Tag of a matching book node is cast to Sheet.
    ''' </summary>
    Private Function GetNodeFromSheet(ByVal Sheet As Sheet) As UltraTreeNode
        Dim Book As frmBook = Sheet.Parent
        Dim SheetView As FarPoint.Win.Spread.SheetView = Sheet.owner
        Dim Node As UltraTreeNode
        Dim SheetNode As UltraTreeNode
        Dim sheetEnumerator As NodeEnumerator
        Dim bookEnumertor As NodeEnumerator = treData.Nodes.GetEnumerator

        While bookEnumertor.MoveNext
            Node = bookEnumertor.Current
            If Node.Selected AndAlso Node.Tag Is Book Then
                sheetEnumerator = Node.Nodes.GetEnumerator
                While sheetEnumerator.MoveNext
                    SheetNode = sheetEnumerator.Current
                    If CType(SheetNode.Tag, Sheet).owner Is SheetView Then Return SheetNode
                End While
            End If
        End While
        Return Nothing
    End Function
#Region "Toolbar Layout"
    ''' <summary>
    ''' FileMode.Create truncates an existing layout file, so each save fully replaces the previous
    ''' one.
    ''' </summary>
    Private Sub SaveToolbarLayout()
        Dim fs As FileStream
        If Not Directory.Exists(VST.TemplatesFolder) Then Exit Sub
        fs = New FileStream(m_ToolbarLayout, FileMode.Create)
        fs.Seek(0, SeekOrigin.Begin)
        tlbManager.SaveAsBinary(fs, True)
        fs.Close()
        fs = Nothing

    End Sub
    ''' <summary>
    ''' Loads the toolbar layout embedded in the local resources. Write leaves the stream position
    ''' at the end, so it must be rewound before LoadFromBinary reads it.
    ''' </summary>
    Private Function LoadToolbarResource() As Boolean

        Dim ms As New MemoryStream
        Dim ByteArr() As Byte = DirectCast(localres.GetObject("toolbar.dat"), Byte())


        ms.Write(ByteArr, 0, ByteArr.Length)
        ms.Seek(0, System.IO.SeekOrigin.Begin)

        tlbManager.LoadFromBinary(ms)

    End Function
    ''' <summary>
    ''' When no saved layout file exists, the web toolbar is hidden. For the "fr" neutral culture
    ''' the embedded toolbar layout is loaded instead. Other errors go to VST.SetMessage.
    ''' </summary>
    Private Function LoadToolbarLayout() As Boolean
        Dim fs As FileStream
        Try

            fs = New FileStream(m_ToolbarLayout, FileMode.Open)
            fs.Seek(0, SeekOrigin.Begin)
            tlbManager.LoadFromBinary(fs)

        Catch ex As FileNotFoundException
            tlbManager.Toolbars.Item("barWeb").Visible = False 'Web barre affichée par défaut => masqué si pas de layout (prevent form corruption)
            If VST.MySystem.NeutralCulture = "fr" Then
                'Default unpergiguish toolbar layout
                Call LoadToolbarResource()
            End If

        Catch ex As System.Exception
            VST.SetMessage(ex)
        Finally
            If Not (fs Is Nothing) Then fs.Close()
            ' Runs in Finally, so the formula bar combo caption is cleared whether the load
            ' succeeded, fell back or failed.
            tlbManager.Tools.Item("cbtFormulaCellRef").SharedProps.Caption = "" 'Initialize free text combo in formula bar 

        End Try
    End Function
#End Region

#Region " TabbedMdi Layout "
    Private Sub SaveTabbedMdiLayout()
        Dim fs As FileStream
        If Not Directory.Exists(VST.TemplatesFolder) Then Exit Sub

        fs = New FileStream(m_TabbedMdiLayout, FileMode.Create)
        fs.Seek(0, SeekOrigin.Begin)
        tabMDIManager.SaveAsBinary(fs)
        fs.Close()
        fs = Nothing

    End Sub
    ''' <summary>
    ''' A missing layout file means the default tabbed MDI setup from InitializeTabbedMdi. Errors
    ''' while reading an existing file are ignored, leaving the current layout as it is, and the
    ''' stream is closed in Finally.
    ''' </summary>
    Private Sub LoadTabbedMdiLayout()
        Dim fs As FileStream
        If Not File.Exists(m_TabbedMdiLayout) Then
            'Default unpergiguish mdi layout
            InitializeTabbedMdi()
            Exit Sub
        End If
        Try
            fs = New FileStream(m_TabbedMdiLayout, FileMode.Open)
            fs.Seek(0, SeekOrigin.Begin)
            tabMDIManager.LoadFromBinary(fs)

        Catch ex As Exception

        Finally
            If Not (fs Is Nothing) Then fs.Close()
        End Try
    End Sub
#End Region

#Region "Dock Layout"
    ''' <summary>
    ''' A missing dock layout file leaves the designer layout in place. For the "fr" neutral culture
    ''' only the pane captions are replaced from resources, and any other load error is ignored.
    ''' </summary>
    Private Sub LoadDockLayout()
        Dim fs As FileStream

        Try

            fs = New FileStream(m_DockLayout, FileMode.Open)
            fs.Seek(0, SeekOrigin.Begin)
            dockManager.LoadFromBinary(fs)

        Catch ex As FileNotFoundException
            If VST.MySystem.NeutralCulture = "fr" Then
                Call LoadDockResource()
            End If

        Catch ex As Exception

        Finally
            If Not (fs Is Nothing) Then fs.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Sets the caption of each named dock pane from the local resource strings. The result is
    ''' never assigned, so it is the default False.
    ''' </summary>
    Private Function LoadDockResource() As Boolean
        With dockManager
            .ControlPanes("TaskPane").Text = localres.GetString("dock.TaskPane")
            .ControlPanes("Property").Text = localres.GetString("dock.Property")
            .ControlPanes("TOC").Text = localres.GetString("dock.TOC")
            .ControlPanes("TaskList").Text = localres.GetString("dock.TaskList")
            .ControlPanes("Messages").Text = localres.GetString("dock.Messages")
            .ControlPanes("Commands").Text = localres.GetString("dock.Commands")
            .ControlPanes("Web").Text = localres.GetString("dock.Web")
            .ControlPanes("Session").Text = localres.GetString("dock.Session")
        End With

    End Function
    ''' <summary>
    ''' Localizes the captions of the NewDocument group and its items in the MRU explorer bar.
    ''' </summary>
    Private Function LoadExplorerBarResource() As Boolean
        With exbMRUExplorerBar.Groups("NewDocument")
            .Text = localres.GetString("exb.text")
            .Items("OpenDocument").Text = localres.GetString("exb.OpenDocument")
            .Items("MoreDocuments").Text = localres.GetString("exb.MoreDocuments")
            .Items("NewDocument").Text = localres.GetString("exb.NewDocument")
            .Items("BlankDataBook").Text = localres.GetString("exb.BlankDataBook")
            .Items("BlankDataChart").Text = localres.GetString("exb.BlankDataChart")
            .Items("BlankDataChart3D").Text = localres.GetString("exb.BlankDataChart3D")
            .Items("BlankReport").Text = localres.GetString("exb.BlankReport")
        End With

    End Function
    ''' <summary>
    ''' Localizes the captions of the three session trees and the headers of the document list
    ''' columns.
    ''' </summary>
    Private Function LoadSessionResource() As Boolean

        treData.Text = localres.GetString("session.tree.data")
        treGraph.Text = localres.GetString("session.tree.graph")
        treReport.Text = localres.GetString("session.tree.report")
        clhAuthor.Text = localres.GetString("clhAuthor.Text")
        clhCategory.Text = localres.GetString("clhCategory.Text")
        clhComment.Text = localres.GetString("clhComment.Text")
        clhCreated.Text = localres.GetString("clhCreated.Text")
        clhIndex.Text = localres.GetString(".clhIndex.Text")
        clhKeyword.Text = localres.GetString("clhKeyword.Text")
        clhModified.Text = localres.GetString("clhModified.Text")
        clhName.Text = localres.GetString("clhName.Text")
        clhSize.Text = localres.GetString("clhSize.Text")
        clhSubject.Text = localres.GetString("clhSubject.Text")
        clhTitle.Text = localres.GetString("clhTitle.Text")
        clhType.Text = localres.GetString("clhType.Text")

    End Function
    Private Sub SaveDockLayout()
        Dim fs As FileStream
        If Not Directory.Exists(VST.TemplatesFolder) Then Exit Sub

        Try

            fs = New FileStream(m_DockLayout, FileMode.Create)
            fs.Seek(0, SeekOrigin.Begin)
            dockManager.SaveAsBinary(fs)
            ' Setting fs to Nothing after closing keeps the Finally block from closing it again.
            ' If the save fails before that point, Finally closes the stream, and the error is
            ' swallowed.
            fs.Close()
            fs = Nothing
        Catch ex As System.Exception
        Finally
            If Not (fs Is Nothing) Then fs.Close()
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' The extension is lowercased, so the comparison ignores case. A name with no extension gives
    ''' an empty string, and any extension not listed returns the default False.
    ''' </summary>
    Private Function IsGaldaNexFile(ByVal FileName As String) As Boolean
        Dim ext As String = Path.GetExtension(FileName).ToLower
        If ext = ".vst" Or ext = ".vsc" Or ext = ".vsc3d" Or ext = ".vsr" Or ext = ".xls" Or ext = ".rtf" Then Return True
    End Function

#End Region

End Class
