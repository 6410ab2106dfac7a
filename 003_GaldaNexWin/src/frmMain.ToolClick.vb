' Handles every click on the main window's toolbars and menus through one handler that branches on
' the clicked tool's key. Keys cover text editing in the messages or commands box, session
' explorer actions, list view layout, the web browser, creating and opening documents, dock pane
' visibility, help and mail or web links. Session commands are passed on to the child form that
' owns the object held in m_SessionTag, which may be a Form, a Sheet or a Variable. Settings such
' as optRightPaneVisible and optMDIList are read and written here, and any exception raised in a
' branch is reported through SetMessage.
#Region "Imports"

Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.IO
Imports System.Text
Imports System.Threading
Imports System.Runtime.InteropServices
Imports GaldaNex.Language
Imports GaldaNex.Utils.XML
Imports GaldaNex.Utils.Language
Imports GaldaNex.IO.Path
Imports GaldaNex.Imaging.Colors
Imports GaldaNex.Utils.Window
Imports GaldaNex.DataBase
Imports GaldaNex.DifJ.Conversion
Imports GaldaNex.Difj.Plugins
Imports GaldaNex.Licensing
Imports GaldaNex.Library.Registration.CODE
Imports GaldaNex.Web
Imports GaldaNex.Maths
Imports GaldaNex.Utils.NumericTools
Imports GaldaNex.Reporting
Imports GaldaNex.Chart
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Win.UltraWinTabbedMdi
Imports GaldaNex.Win.Addin
Imports GaldaNex.Int32
Imports GaldaNex.SpreadSheet
Imports FarPoint.Win.Spread

#End Region
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


#Region "Tools events"
    ''' <summary>
    ''' Each branch works only with shared form state and controls. Nothing is returned, and the
    ''' single Try around the whole Select means a failure in one branch only ends that click.
    ''' </summary>
    Private Sub tlbManager_ToolClick(ByVal sender As Object, ByVal e As ToolClickEventArgs) Handles tlbManager.ToolClick
        Try
            Dim mMessage As String
            Dim rtfEdit As RichTextBox = rtfMessages
            ' Edit commands act on the messages box unless the commands box, or a control inside
            ' it, has focus. So Undo or Paste with focus elsewhere, such as on the tree, still
            ' applies to the messages box.
            If rtfCommands.ContainsFocus = True Then rtfEdit = rtfCommands
            With e.Tool
                Select Case .Key
                    'action switch
                    Case "mnuEditPaneUndo" 'message edition undo
                        rtfEdit.Undo()
                    ' Cut and Copy share this branch. The Win32 clipboard is emptied first, and
                    ' then CopySelection puts the selected text on it.
                    Case "mnuEditPaneCut", "mnuEditPaneCopy" 'message edition cut and copy
                        'can't overwrite the clipboard; bug in the .NET 1.x CF
                        OpenClipboard(0)
                        EmptyClipboard()
                        CloseClipboard()
                        CopySelection(rtfEdit)
                        ' The selection is cleared only after CopySelection has read it. Clearing
                        ' it first would leave nothing to copy, so Cut must keep this order.
                        If .Key = "mnuEditPaneCut" Then rtfEdit.SelectedText = ""
                    Case "mnuEditPanePaste" 'message edition paste
                        rtfEdit.Paste()
                    Case "mnuEditPaneDelete" 'message edition delete
                        ' Setting the selection to empty text deletes it without touching the
                        ' clipboard, unlike Cut. SelectedText: Mono's SelectedRtf = "" throws when
                        ' the whole text is selected.
                        rtfEdit.SelectedText = ""
                    Case "mnuEditPaneSelAll" 'message edition select all
                        rtfEdit.SelectAll()
                    ' The registration form is shown modally, so the handler waits here until the
                    ' user closes it.
                    Case "mnuHelpRegister"
                        Dim register As frmRegister
                        Cursor.Current = Cursors.WaitCursor
                        Cursor.Current = Cursors.WaitCursor
                        register = New frmRegister()
                        register.ShowDialog()
                    Case "mnuHelpBug"
                        ' The body goes into a mailto URL, so spaces and line breaks are written
                        ' percent-encoded. GetUserInfo gets "%0d" as its separator so its lines
                        ' join the same way, and the body starts "GaldaNex%20bug%20report%0d".
                        mMessage = ""
                        mMessage = mMessage & "GaldaNex%20bug%20report" & "%0d"
                        mMessage = mMessage & GetUserInfo("%0d") & "%0d"
                        mMessage = mMessage & "Comments:" & "%20"
                        OpenAddress("mailto:bug@product.example?subject=Bug%20Report&body=" & mMessage)
                    Case "mnuWindowsActivateSession" 'activate session
                        ' A Form tag is activated directly. For a Sheet, its parent book is
                        ' activated and its SheetView, taken from owner(), becomes the book's
                        ' active sheet. A tag of any other type falls through and does nothing.
                        If TypeOf m_SessionTag Is Form Then
                            CType(m_SessionTag, Form).Activate()
                        ElseIf TypeOf m_SessionTag Is Sheet Then
                            Dim sheet As Sheet
                            sheet = CType(m_SessionTag, Sheet)
                            sheet.Parent.Activate()
                            'activate the sheet
                            sheet.Parent.vspBook.ActiveSheet = CType(sheet.owner(), SheetView)
                            sheet = Nothing
                        ElseIf TypeOf m_SessionTag Is Variable Then
                            Dim vvar As Variable
                            vvar = CType(m_SessionTag, Variable)
                            vvar.Parent.Parent.Activate()
                            'activate the sheet
                            vvar.Parent.Parent.vspBook.ActiveSheet = CType(CType(vvar.Parent, Sheet).owner(), SheetView)
                            CType(CType(vvar.Parent, Sheet).owner(), SheetView).ActiveColumnIndex = vvar.ColumnIndex
                            vvar.Parent.Parent.vspBook.ShowActiveCell(VerticalPosition.Center, HorizontalPosition.Left)
                            ' The row and row count of -1 with a column count of 1 mark the
                            ' variable's single column across every row, and the column comes from
                            ' ActiveColumnIndex set just above.
                            CType(CType(vvar.Parent, Sheet).owner(), SheetView).AddSelection(-1, CType(CType(vvar.Parent, Sheet).owner(), SheetView).ActiveColumnIndex, -1, 1)
                            'update the statusbar cell position indicator
                            UpdateSheetCellPosition(vvar.Parent.Parent)
                            vvar = Nothing
                        End If
                    Case "mnuFileCloseSession" 'close session
                        ' This branch casts m_SessionTag straight to Form. If it holds a Sheet or
                        ' Variable the cast throws, and the outer Catch reports that through
                        ' SetMessage.
                        CType(m_SessionTag, Form).Close()
                    Case "mnuFormatSheetRenameSession" 'rename session
                        ' Label editing starts on the first selected node or item of whichever
                        ' session view has focus. If neither has focus, the click does nothing.
                        If treSession.ContainsFocus = True Then
                            treSession.SelectedNodes(0).BeginEdit()
                        ElseIf lvwSession.ContainsFocus = True Then
                            lvwSession.SelectedItems(0).BeginEdit()
                        End If
                    ' All these keys are forwarded unchanged. The new event args wrap the same
                    ' tool, so the child handler's own Select sees the same key.
                    Case "mnuFormatDocumentSession", "mnuFileExportSession", "mnuFileImportSession", "mnuFilePrintSession", "mnuFilePreviewSession", "mnuFileSaveAsSession", "mnuEditCutSession", "mnuEditCopySession", "mnuEditUndoSession", "mnuEditSelAllSession", "mnuEditPasteSession", "mnuInsertColumnSession", "mnuEditDeleteSheetSession", "mnuDataChangeDataTypeSession", "mnuFormatColumnPropertySession", "mnuEditDeleteSession", "mnuFormatSheetInformationSession", "mnuFormatSheetPropertySession"
                        Dim toolClickEvntReceive As ToolClickEventArgs
                        toolClickEvntReceive = New ToolClickEventArgs(DirectCast(e.Tool, ToolBase), Nothing)
                        ' The sender passed on tells the child what to act on: the form itself,
                        ' the Sheet, or the Variable. The Sheet's and Variable's chains of Parent
                        ' end at the book form that owns tlbChildManager_ToolClick.
                        If TypeOf m_SessionTag Is Form Then 'the active child of the active mdi
                            Dim frm As Form
                            frm = CType(m_SessionTag, Form)
                            If TypeOf frm Is frmBook Then
                                DirectCast(frm, frmBook).tlbChildManager_ToolClick(frm, toolClickEvntReceive)
                            ElseIf TypeOf frm Is frmChart Then
                                DirectCast(frm, frmChart).tlbChildManager_ToolClick(frm, toolClickEvntReceive)
                            ElseIf TypeOf frm Is frmChart3D Then
                                DirectCast(frm, frmChart3D).tlbChildManager_ToolClick(frm, toolClickEvntReceive)
                            ElseIf TypeOf frm Is frmReport Then
                                DirectCast(frm, frmReport).tlbChildManager_ToolClick(frm, toolClickEvntReceive)
                            End If
                        ElseIf TypeOf m_SessionTag Is Sheet Then
                            CType(m_SessionTag, Sheet).Parent.tlbChildManager_ToolClick(CType(m_SessionTag, Sheet), toolClickEvntReceive)
                        ElseIf TypeOf m_SessionTag Is Variable Then
                            Dim var As Variable
                            var = CType(m_SessionTag, Variable)
                            var.Parent.Parent.tlbChildManager_ToolClick(CType(m_SessionTag, Variable), toolClickEvntReceive)
                        Else
                            Beep()
                        End If
                    Case "mnuFormatSessionExplorer" 'session explorer
                        'dialog session property
                        Dim formate As frmSessionProperty
                        formate = New frmSessionProperty
                        If formate.ShowDialog() = DialogResult.OK Then

                        End If
                        ' A form shown with ShowDialog is not disposed when it closes, so it is
                        ' disposed here once the dialog returns.
                        formate.Dispose()
                    Case "mnuViewRightPane" 'view session files
                        ' The checked state is stored in optRightPaneVisible. With the list
                        ' visible, the tree docks left and shares the space, and with the list
                        ' hidden the tree fills the pane.
                        optRightPaneVisible = DirectCast(e.Tool, StateButtonTool).Checked
                        If optRightPaneVisible = True Then
                            lvwSession.Visible = True
                            treSession.Dock = DockStyle.Left
                        Else
                            lvwSession.Visible = False
                            treSession.Dock = DockStyle.Fill
                        End If
                    Case "mnuViewObjectLargeIcon"
                        lvwSession.View = View.LargeIcon
                    Case "mnuViewObjectsSmallIcon"
                        lvwSession.View = View.SmallIcon
                    Case "mnuViewObjectListIcon"
                        lvwSession.View = View.List
                    Case "mnuViewObjectListDetail"
                        lvwSession.View = View.Details
                    Case "mnuViewArrangeIconByName"
                        ' Sorting by name always uses column 0 and compares strings, so it needs
                        ' no column lookup.
                        lvwSession.ListViewItemSorter = New ListViewItemComparer(0, TypeCompare.StringSort)
                        lvwSession.Sort()
                    Case "mnuViewArrangeIconByType"
                        ' The other sorts first find their column's current index. When the column
                        ' is not in the list view, IndexOf gives -1 and Return leaves the whole
                        ' handler, so no comparer is given a bad index.
                        If lvwSession.Columns.IndexOf(clhType) = -1 Then Return
                        lvwSession.ListViewItemSorter = New ListViewItemComparer(lvwSession.Columns.IndexOf(clhType), TypeCompare.StringSort)
                        lvwSession.Sort()
                    Case "mnuViewArrangeIconByCreated"
                        If lvwSession.Columns.IndexOf(clhCreated) = -1 Then Return
                        lvwSession.ListViewItemSorter = New ListViewItemComparer(lvwSession.Columns.IndexOf(clhCreated), TypeCompare.DateSort)
                        lvwSession.Sort()
                    Case "mnuViewArrangeIconByModified"
                        If lvwSession.Columns.IndexOf(clhModified) = -1 Then Return
                        lvwSession.ListViewItemSorter = New ListViewItemComparer(lvwSession.Columns.IndexOf(clhModified), TypeCompare.DateSort)
                        lvwSession.Sort()
                    Case "mnuViewArrangeIconByOriginalOrder"
                        ' The comparer is cleared before UpdateRightPane(Nothing) refills the
                        ' list, so the items show in the order that method adds them rather than
                        ' being sorted again.
                        lvwSession.ListViewItemSorter = Nothing
                        UpdateRightPane(Nothing)
                        lvwSession.Sort()
                    Case "mnuWebBack"
                        ' Any exception from GoBack, and from GoForward below, is caught and
                        ' ignored here, so it never reaches SetMessage.
                        Try
                            brwWebBrowser.GoBack()
                        Catch ex As Exception
                        End Try
                    Case "mnuWebForward"
                        Try
                            brwWebBrowser.GoForward()
                        Catch ex As Exception
                        End Try
                    Case "mnuWebStop"
                        brwWebBrowser.Stop()
                    Case "mnuWebRefresh"
                        brwWebBrowser.Refresh()
                    Case "mnuWebHome"
                        brwWebBrowser.GoHome()
                    Case "mnuWebSearch"
                        brwWebBrowser.GoSearch()
                    Case "mnuWebHistory"
                        brwWebBrowser.Navigate2(System.Environment.SpecialFolder.History)
                    Case "mnuWebFavorites"
                        brwWebBrowser.Navigate2(System.Environment.SpecialFolder.Favorites)
                    Case "mnuWebAddToFavorites"
                    Case "mnuFileNew"
                        Dim dcp As DockableControlPane
                        ' The recent-files explorer pane is looked up by its control. Its Closed
                        ' flag is cleared before Activate so that a pane the user closed is shown
                        ' again.
                        dcp = dockManager.ControlPanes(exbMRUExplorerBar)
                        dcp.Closed = False
                        dcp.Activate()
                        dcp = Nothing
                    Case "mnuFileNewDocument" 'new datachart
                        ' The Tag of mnuFileNewDocument holds the last document kind chosen from
                        ' the list below. A Tag matching none of the four strings creates nothing.
                        Select Case .SharedProps.Tag
                            Case "NewDataBook"
                                NewDataBook(True, 3)
                            Case "NewDataChart"
                                NewChart("", True)
                            Case "NewDataChart3D"
                                NewChart3D()
                            Case "NewReport"
                                NewReport(True)
                        End Select
                    Case "mnuFileNewDataBook", "mnuFileNewDataChart", "mnuFileNewDataChart3D", "mnuFileNewReport"
                        ' The image, caption and tag of the chosen item are copied onto
                        ' mnuFileNewDocument, so the main New button then repeats this choice.
                        ' After that, the document for the clicked key is created.
                        With tlbManager.Tools("mnuFileNewDocument").SharedProps
                            .AppearancesSmall.Appearance.Image = DirectCast(e.Tool, ToolBase).SharedProps.AppearancesSmall.Appearance.Image
                            .Caption = DirectCast(e.Tool, ToolBase).SharedProps.Caption
                            .Tag = DirectCast(e.Tool, ToolBase).SharedProps.Tag
                        End With
                        If e.Tool.Key = "mnuFileNewDataBook" Then NewDataBook(True, 3) 'data book creation
                        If e.Tool.Key = "mnuFileNewDataChart" Then NewChart("", True) 'data chart creation
                        If e.Tool.Key = "mnuFileNewDataChart3D" Then NewChart3D() 'data chart 3D creation
                        If e.Tool.Key = "mnuFileNewReport" Then NewReport(True) 'report creation
                    Case "mnuFileOpen"
                        OpenDocument("")
                    Case "mnuFileDataBase"
                        ' This branch does nothing in the Lab edition. Exit Select skips the
                        ' dialog without telling the user.
                        If CurrentEdition = VSTEdition.Lab Then Exit Select
                        Dim dbase As frmDataBase
                        Cursor.Current = Cursors.WaitCursor
                        dbase = New frmDataBase
                        dbase.ShowDialog()
                        dbase.Dispose()
                        Cursor.Current = Cursors.Default
                    Case "mnuFileMRUList"
                        Dim lstMru As ListTool
                        lstMru = DirectCast(e.Tool, ListTool)
                        Dim mMruItem As ListToolItem
                        ' Each recent-files item uses its file path as Key. A path that no longer
                        ' exists gets a localized error message instead of an open attempt.
                        mMruItem = lstMru.SelectedItem
                        If System.IO.File.Exists(mMruItem.Key) Then
                            OpenDocument(mMruItem.Key)
                        Else
                            MsgBox(localres.GetString("open.file.noexist"), MsgBoxStyle.Critical)
                        End If
                    Case "mnuFileClose"
                        ActiveMdiChild.Close()
                    Case "mnuWindowsTabbedMDI"
                        Dim mTabbedMdi As StateButtonTool 'declare tabbed mdi sub object 
                        mTabbedMdi = DirectCast(e.Tool, StateButtonTool)
                        If Not mTabbedMdi Is Nothing Then
                            ' Tabbed MDI is on when the tool is checked. Not binds tighter than
                            ' And, so the MDI list bar shows only when tabbed mode is off and
                            ' optMDIList is set, and the View MDI list menu item is hidden while
                            ' tabbed mode is on.
                            tabMDIManager.Enabled = mTabbedMdi.Checked
                            stbMDIList.Visible = Not mTabbedMdi.Checked And optMDIList 'enable the filename tag
                            tlbManager.Tools("mnuViewMDIList").SharedProps.Visible = Not mTabbedMdi.Checked 'tell to the user
                        End If
                    Case "mnuFileExit"
                        Me.Close()
                    Case "mnuToolsCustomize"
                        tlbManager.Customize()
                    Case "mnuToolsOption"
                        'option dialog
                        Dim options As frmOptions
                        Cursor.Current = Cursors.WaitCursor
                        options = New frmOptions
                        Cursor.Current = Cursors.WaitCursor
                        'dialog form show
                        options.ShowDialog()
                        options.Dispose()
                    Case "mnuToolsConvert"
                        'book conversion
                        With OpenFileDlg
                            ' The shared open dialog is set up again on every use, because other
                            ' commands may change the same dialog's settings.
                            .ShowHelp = False
                            .ShowReadOnly = False
                            .CheckFileExists = True
                            .CheckPathExists = True
                            .Title = localres.GetString("book.convert")
                            .Filter = mainres.GetString("filter.vst", Thread.CurrentThread.CurrentUICulture)
                            ' CheckFileExists means a path reaches ConvertDataBook only if it
                            ' exists. Cancel does nothing.
                            If .ShowDialog = DialogResult.OK Then ConvertDataBook(.FileName)
                        End With
                    Case "mnuViewFormula"
                        'view formula bar
                        tlbManager.Toolbars("barFormula").Visible = CType(tlbManager.Tools(e.Tool.Key), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked
                    Case "mnuViewFullScreen"
                        'show or hide the title bar
                        If DirectCast(tlbManager.Tools("mnuViewFullScreen"), StateButtonTool).Checked = True Then
                            If mShowTitle.Caption = "" Then mTitleBar.VST_ShowTitleBar(mShowTitle, True)
                        Else
                            If mShowTitle.Caption <> "" Then mTitleBar.VST_ShowTitleBar(mShowTitle, False)
                        End If
                    Case "mnuViewStatusBar"
                        'view status bar
                        stbMain.Visible = CType(tlbManager.Tools(e.Tool.Key), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked
                    Case "mnuViewMDIList"
                        stbMDIList.Visible = CType(tlbManager.Tools(e.Tool.Key), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked
                        ' The choice is stored in optMDIList, which the tabbed MDI branch reads
                        ' when tabbed mode is turned off again.
                        optMDIList = stbMDIList.Visible
                    Case "mnuViewToolBar"
                    Case "mnuViewMessages"
                        With dockManager
                            ' Each View pane command follows the same pattern: look up the dock
                            ' pane by its key string, clear Closed so a closed pane comes back,
                            ' then Activate it.
                            CType(.ControlPanes("Messages"), DockableControlPane).Closed = False
                            .ControlPanes("Messages").Activate()
                        End With
                    Case "mnuViewCommand"
                        With dockManager
                            CType(.ControlPanes("Commands"), DockableControlPane).Closed = False
                            .ControlPanes("Commands").Activate()
                        End With
                    Case "mnuViewWebBrowser"
                        With dockManager
                            CType(.ControlPanes("Web"), DockableControlPane).Closed = False
                            .ControlPanes("Web").Activate()
                        End With
                    Case "mnuViewTaskPane"
                        With dockManager
                            CType(.ControlPanes("TaskPane"), DockableControlPane).Closed = False
                            .ControlPanes("TaskPane").Activate()
                        End With
                    Case "mnuViewProperties"
                        With dockManager
                            CType(.ControlPanes("Property"), DockableControlPane).Closed = False
                            .ControlPanes("Property").Activate()
                        End With
                    Case "mnuViewTaskList"
                        With dockManager
                            CType(.ControlPanes("TaskList"), DockableControlPane).Closed = False
                            .ControlPanes("TaskList").Activate()
                        End With
                    Case "mnuViewSessionExplorer"
                        With dockManager
                            CType(.ControlPanes("Session"), DockableControlPane).Closed = False
                            .ControlPanes("Session").Activate()
                        End With
                    Case "mnuHelpDynamic"
                        Dim tab As DockableControlPane
                        ' The browser opens the index page under CurrentHelpFile, which fills both
                        ' path segments. Then the pane holding treTOC is reopened and activated
                        ' beside it.
                        brwWebBrowser.Navigate("ms-help://" & CurrentHelpFile & "/" & CurrentHelpFile & "/index.html")
                        tab = dockManager.ControlPanes(treTOC)
                        tab.Closed = False
                        tab.Activate()
                        tab = Nothing
                    Case "mnuHelpContents"
                        ' The help commands differ only in the HelpTab value passed, and
                        ' DisplayHelp chooses the tab.
                        DisplayHelp(HelpTab.Contents)
                    Case "mnuHelpIndex"
                        DisplayHelp(HelpTab.Index)
                    Case "mnuHelpSearch"
                        DisplayHelp(HelpTab.Search)
                    Case "mnuHelpIndexResults"
                        DisplayHelp(HelpTab.IndexResults)
                    Case "mnuHelpSearchResults"
                        DisplayHelp(HelpTab.SearchResults)
                    Case "mnuHelpLicense"
                        Dim license As frmLicense
                        Cursor.Current = Cursors.WaitCursor
                        license = New frmLicense()
                        license.ShowDialog()
                        license.Dispose()
                    Case "mnuHelpAbout"
                        Dim mAbout As frmAbout
                        Cursor.Current = Cursors.WaitCursor
                        mAbout = New frmAbout()
                        mAbout.ShowDialog()
                        mAbout.Dispose()
                    Case "mnuHelpNewsletter"
                        Dim mMail As String
                        mMail = "Subscribe%20newsletter"
                        OpenAddress("mailto:news@product.example?subject=" & mMail)
                    Case "mnuHelpFeedback"
                        mMessage = ""
                        mMessage = mMessage & "GaldaNex%20feedback" & "%0d"
                        mMessage = mMessage & "Comments:" & "%20"
                        OpenAddress("mailto:info@product.example?subject=Feedback&body=" & mMessage)
                    Case "mnuHelpCheckLatestVersion"
                        ' This command only calls CheckLatestVersion and does nothing more here.
                        CheckLatestVersion()
                    Case "mnuHelpWebPurchasing"
                        OpenAddress("http://www.product.example/purchasing.htm")
                    Case "mnuHelpWebInfos"
                        OpenAddress("http://www.product.example/info.htm")
                    Case "mnuHelpWebSupport"
                        OpenAddress("http://www.product.example/support/")
                    Case "mnuHelpWebHome"
                        OpenAddress("http://www.product.example/")
                    ' The three TOC commands step back, step forward, or sync within the help
                    ' table of contents through their helper methods.
                    Case "mnuWebTOCPrev"
                        TOCPreviousNode()
                    Case "mnuWebTOCNext"
                        TOCNextNode()
                    Case "mnuWebTOCSynchro"
                        TOCSynchroNode()
                    Case Else 'persistence toolbars for the user settings
                        ' A tool whose Tag is "ToolBarButton" shows or hides the toolbar whose key
                        ' equals the tool's key, following its checked state. The Nothing check
                        ' comes first because ToString on a missing Tag would throw.
                        If .SharedProps.Tag Is Nothing Then Exit Select
                        If .SharedProps.Tag.ToString = "ToolBarButton" Then tlbManager.Toolbars(e.Tool.Key).Visible = DirectCast(e.Tool, StateButtonTool).Checked
                End Select
            End With
        Catch ex As Exception
            ' Errors from any branch end here, are shown through SetMessage, and are not raised
            ' again, so one failed command leaves the menus working.
            SetMessage(ex)
        End Try
    End Sub

#End Region

End Class
