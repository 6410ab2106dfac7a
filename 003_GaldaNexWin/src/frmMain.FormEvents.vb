' Drives the main MDI window: a startup license check that may show an evaluation dialog or end
' the program, recent-file lists kept in both a toolbar menu list and an explorer bar group, and
' handlers for the web browser, property grid, session tree and list, drag and drop, resizing and
' closing. Many handlers branch on the type of the active MDI child (book, chart, 3-D chart,
' report) and route work to it. The shared field m_Exit is raised around programmatic updates and
' m_Loading is checked to skip handler work. m_SessionTag is written by both the session tree and
' the session list, so it holds whichever item was picked last.
Imports System.IO

Imports GaldaNex.Win.STAT
Imports FarPoint.Win.Spread

Imports System.Windows.Forms.Control

Imports Microsoft.Win32
Imports sc = System.Collections.Specialized
Imports AxSHDocVw

Imports GaldaNex.Library.Registration
Imports GaldaNex.Library.Registration.CODE
Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinDock

Partial Public Class frmMain : Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region


#Region "Declarations"

#End Region

    ''' <summary>
    ''' Returns True only when every step below completes. A RegistrationException shows its comment
    ''' in a message box, any other exception goes to SetMessage, and both leave the result False.
    ''' If the user cancels the evaluation dialog the method never returns, because the program is
    ''' ended.
    ''' </summary>
    Private Function LicenseCheck() As Boolean
        Try

            ' When Load returns False, NewTrial is called before the trial and expiry tests below.
            CurrentLicense = New License(CurrentRelease, CurrentEdition)
            If Not CurrentLicense.Load Then
                CurrentLicense.NewTrial()
            End If

            ' A trial or expired license for the current edition may be replaced by a Suite
            ' license, but only by one that loads as neither trial nor expired; otherwise
            ' CurrentLicense is kept.
            If CurrentLicense.IsTrial OrElse CurrentLicense.Expired Then
                ' try to see if a user has registered Suite edition.
                Dim suiteLicense As New License(CurrentRelease, VSTEdition.Suite)
                If Not suiteLicense.Load Then
                    suiteLicense.NewTrial()
                End If
                If Not suiteLicense.IsTrial AndAlso Not suiteLicense.Expired Then
                    CurrentLicense = suiteLicense
                End If
            End If

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            ' After the Suite fallback, a license that is still trial or expired shows the
            ' evaluation dialog, with its expiration panel visible only when the license has
            ' expired. The splash is hidden before the modal dialog and shown again further down.
            If CurrentLicense.IsTrial OrElse CurrentLicense.Expired Then
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                Dim fevaluate As New frmEvaluate
                fevaluate.pnlExpiration.Visible = CurrentLicense.Expired
                System.Windows.Forms.Application.DoEvents()
                fSplash.Hide()
                ' Cancel ends the run: the message pane is copied to the log and the log closed
                ' first, because End stops the program at once and control does not come back
                ' here.
                If fevaluate.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                    mainlog.WriteLine(rtfMessages.Text)
                    mainlog.WriteLine("**** End of Job ****")
                    mainlog.Close()
                    End
                End If
                System.Windows.Forms.Application.DoEvents()
                fevaluate.Dispose()
            End If

            ' The run counter is raised only for registrations limited by number of runs.
            If CurrentLicense.Registration.LimitedRunTimes() Then
                CurrentLicense.IncreaseNumberRunTimes()
            End If

            System.Windows.Forms.Application.DoEvents()
            ' Writes the product version of whichever license was chosen under the Private subkey;
            ' CreateSubKey opens that key or creates it if absent.
            VSTRootKey.CreateSubKey(VSTSectionKey & "\" & "Private").SetValue("ProductVersion", CurrentLicense.ProductVersion)
            With fSplash
                .Show()
                .Refresh()
            End With
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            dockManager.ControlPanes(rtfCommands).Closed = True
            ' For Help 1.x or no help engine, the dynamic help, index and search result menu items
            ' are hidden and the table-of-contents pane is closed. For Help 2.x they are shown
            ' only when the RegHelp2 value is true, and GetValue yields True when that value is
            ' missing. Any other engine changes nothing here.
            Select Case CurrentHelpEngine
                Case HelpEngine.Help1x, HelpEngine.HelpNone
                    tlbManager.Tools.Item("mnuHelpDynamic").SharedProps.Visible = False
                    tlbManager.Tools.Item("mnuHelpIndexResults").SharedProps.Visible = False
                    tlbManager.Tools.Item("mnuHelpSearchResults").SharedProps.Visible = False
                    dockManager.ControlPanes(treTOC).Closed = True
                Case HelpEngine.Help2x
                    Dim boolRegHelp2 As Object
                    Using PrivateKey As RegistryKey = VSTRootKey.CreateSubKey(VSTSectionKey & "\" & "Private")
                        boolRegHelp2 = PrivateKey.GetValue("RegHelp2", True)
                    End Using
                    If CBool(boolRegHelp2) Then
                        tlbManager.Tools.Item("mnuHelpDynamic").SharedProps.Visible = True
                        tlbManager.Tools.Item("mnuHelpIndexResults").SharedProps.Visible = True
                        tlbManager.Tools.Item("mnuHelpSearchResults").SharedProps.Visible = True
                        dockManager.ControlPanes(treTOC).Closed = False
                    End If
            End Select
            ' Licenses receives the chosen license, plus an ActiveX license for any release only
            ' when that one loads.
            Licenses.Add(CurrentLicense)
            Dim license_activeX As New License(VSTRelease.Any, VSTEdition.ActiveX)
            If license_activeX.Load Then
                Licenses.Add(license_activeX)
            End If

            LicenseCheck = True
        Catch ex As RegistrationException
            SetMessage(ex.Message)
            MsgBox(ex.Comment, MsgBoxStyle.Information)
        Catch ex As Exception
            SetMessage(ex)
        End Try
    End Function

    Private Function CreateEvaluationLicense(ByVal License As License) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Moves FileName to the top of the menu's recent-file list and to index 2 of the explorer bar
    ''' group, adding it where absent. Returns True after a full update and False on an exception or
    ''' an early exit. The Finally block runs on every path, so SHAddToRecentDocs is called and
    ''' m_Exit is reset even after Exit Function.
    ''' </summary>
    Public Function UpdateMRUList(ByVal FileName As String) As Boolean
        Try
            m_Exit = True
            Dim i As Integer
            Dim item As ListToolItem

            With CType(tlbManager.Tools.Item("mnuFileMRUList"), ListTool).ListToolItems

                ' Already first in the menu list: nothing moves, and the explorer bar is left as
                ' it is.
                If .IndexOf(FileName) = 0 Then
                    Exit Function
                Else
                    i = 2
                End If

                ' Removing the old entry before inserting stops the path from showing twice; the
                ' new entry's key is the full path and its caption the bare file name.
                If .Exists(FileName) Then
                    .RemoveAt(.IndexOf(FileName))
                End If

                ' FileInfo only splits the path here; the file does not have to exist.
                .Insert(0, FileName, New FileInfo(FileName).Name)

            End With

            Dim exitem As UltraExplorerBarItem
            Dim exitemsetting As UltraExplorerBarItemSettings
            ' Explorer bar entries start at index 2 of the NewDocument group. A path already
            ' present is moved to index 2 and the method leaves at once, so the appearance
            ' settings and the trimming step below are skipped for it.
            With exbMRUExplorerBar.Groups.Item("NewDocument")
                For Each exitem In .Items
                    If exitem.Key = FileName Then
                        .Items.Remove(exitem)
                        .Items.Insert(2, exitem)

                        Exit Function
                    End If
                Next

                ' A new item uses the path as both key and text, with the same link-like look that
                ' GetRecentList gives its items.
                exitem = .Items.Insert(2, FileName, FileName)
                exitemsetting = exitem.Settings
                With exitemsetting
                    .AppearancesSmall.Appearance.BackColor = Color.Transparent
                    .AppearancesSmall.Appearance.ForeColor = Color.Blue
                    .AppearancesSmall.Appearance.TextTrimming = TextTrimming.EllipsisCharacter
                    .AppearancesSmall.HotTrackAppearance.FontData.Underline = DefaultableBoolean.True
                    .HotTracking = DefaultableBoolean.True
                    .Indent = 36
                End With

                ' Removes one item when the group holds more than optMaxMRUItems + 10 items. With
                ' optMaxMRUItems = 8, a count of 19 gives 19 - 10 = 9 > 8, and the item at index
                ' 10 is removed. A call removes at most one item.
                If (.Items.Count - 10) > optMaxMRUItems Then

                    .Items.RemoveAt(optMaxMRUItems + 2)

                End If



            End With

            UpdateMRUList = True
        Catch exc As Exception
            SetMessage(exc)
            Return False
        Finally
            SHAddToRecentDocs(2, FileName)
            m_Exit = False
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds both recent-file lists from the FileMRUList registry subkey, whose values are named
    ''' "1", "2" and so on. Reading stops at the first missing name or after name "1024". A path
    ''' whose file no longer exists is skipped without ending the loop.
    ''' </summary>
    Private Function GetRecentList() As Boolean
        Dim i As Integer = 1, j As Integer = 1
        Dim exitem As UltraExplorerBarItem = Nothing
        Dim rSubKey As RegistryKey = Nothing

        Try
            m_Exit = True
            With CType(tlbManager.Tools.Item("mnuFileMRUList"), ListTool)
                .ListToolItems.Clear()
                .MaxItemsToDisplay = optMaxMRUItems
            End With

            Dim file As FileInfo
            ' CreateSubKey creates the subkey when absent, so a first run finds no value "1" and
            ' fills nothing.
            rSubKey = VSTRootKey.CreateSubKey(VSTSectionKey & "\" & "FileMRUList")
            Do Until IsNothing(rSubKey.GetValue(i.ToString)) Or i > 1024

                file = New FileInfo(CStr(rSubKey.GetValue(i.ToString)))
                ' j counts only existing files. The menu list gets every existing file, but the
                ' explorer bar gets only the first optMaxMRUItems - 1 of them, at indexes 2, 3 and
                ' so on: with optMaxMRUItems = 4, files j = 1, 2, 3 go to indexes 2, 3, 4.
                If file.Exists Then
                    CType(tlbManager.Tools.Item("mnuFileMRUList"), ListTool).ListToolItems.Add(file.FullName, file.Name)

                    If j < optMaxMRUItems Then
                        exitem = exbMRUExplorerBar.Groups("NewDocument").Items.Insert(j + 1, file.FullName, file.FullName)
                        With exitem.Settings
                            .AppearancesSmall.Appearance.BackColor = Color.Transparent
                            .AppearancesSmall.Appearance.ForeColor = Color.Blue
                            .AppearancesSmall.Appearance.TextTrimming = TextTrimming.EllipsisCharacter
                            .AppearancesSmall.HotTrackAppearance.FontData.Underline = DefaultableBoolean.True
                            .HotTracking = DefaultableBoolean.True
                            .Indent = 36
                        End With
                    End If
                    j += 1
                End If

                i += 1
            Loop

        Catch exc As Exception
            SetMessage(exc)
        Finally
            ' The key is closed on every path, including after an exception.
            If rSubKey IsNot Nothing Then rSubKey.Close()
            m_Exit = False
        End Try
    End Function

    ''' <summary>
    ''' When CancelCBOPropertySelectedIndexChanged is True this handler does nothing. A book
    ''' receives the selected index and fills its own pane; charts and reports expect each combo
    ''' item to be an XData and show its Data in the property grid.
    ''' </summary>
    Private Sub cboProperty_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProperty.SelectedIndexChanged
        If CancelCBOPropertySelectedIndexChanged Then Exit Sub

        If cboProperty.SelectedIndex = -1 Or ActiveMdiChild Is Nothing Then
            Exit Sub
        End If

        If TypeOf ActiveMdiChild Is frmBook Then
            CType(ActiveMdiChild, frmBook).UpdatePropertyPane(cboProperty.SelectedIndex, Nothing)
        ElseIf TypeOf ActiveMdiChild Is frmChart Then
            PropertyGrid.SelectedObject = CType(cboProperty.SelectedItem, XData).Data
        ElseIf TypeOf ActiveMdiChild Is frmChart3D Then
            PropertyGrid.SelectedObject = CType(cboProperty.SelectedItem, XData).Data
        ElseIf TypeOf ActiveMdiChild Is frmReport Then
            PropertyGrid.SelectedObject = CType(cboProperty.SelectedItem, XData).Data
        End If


    End Sub

    ''' <summary>
    ''' Ignored while m_Loading is True. Otherwise the Web pane is docked as an MDI tab, its toolbar
    ''' shown, and the pane opened and activated before the address bar is given the URL.
    ''' </summary>
    Private Sub brwWebBrowser_NavigateComplete2(ByVal sender As System.Object, ByVal e As AxSHDocVw.DWebBrowserEvents2_NavigateComplete2Event) Handles brwWebBrowser.NavigateComplete2
        If m_Loading Then
            Exit Sub
        End If

        dockManager.ControlPanes("Web").IsMdiChild = True
        tlbManager.Toolbars("barWeb").Visible = True
        dockManager.ControlPanes("Web").Closed = False
        dockManager.ControlPanes("Web").Activate()
        ' m_Exit is held True only while the address text is set, the same guard used around the
        ' recent-file updates.
        m_Exit = True
        CType(tlbManager.Tools("mnuWebAddressBar"), TextBoxTool).Text = e.uRL.ToString
        m_Exit = False

    End Sub

    Private Sub brwWebBrowser_StatusTextChange(ByVal sender As Object, ByVal e As AxSHDocVw.DWebBrowserEvents2_StatusTextChangeEvent) Handles brwWebBrowser.StatusTextChange
        stbMain.Panels("cbtStatusMsg").Text = e.text
    End Sub

    ''' <summary>
    ''' When the grid's Tag is a Sheet, the edit is checked by which property changed. A rejected
    ''' value is put back from e.OldValue and vst is set, and the book is marked changed for that
    ''' sheet only when vst stays False. Charts and reports are found through the active MDI child
    ''' rather than the Tag, and any edit to them simply marks that child changed.
    ''' </summary>
    Private Sub PropertyGrid_PropertyValueChanged(ByVal s As Object, ByVal e As System.Windows.Forms.PropertyValueChangedEventArgs) Handles PropertyGrid.PropertyValueChanged
        Try
            If TypeOf PropertyGrid.Tag Is Sheet Then
                Dim sht As Sheet = CType(PropertyGrid.Tag, Sheet)
                Dim frm As frmBook = sht.Parent
                Dim vst As Boolean


                ' A factor column's list of levels must hold between 2 and 1024 items with no
                ' duplicates; otherwise the old list is restored. A one-item list, or one holding
                ' the same label twice, is rejected.
                If TypeOf PropertyGrid.SelectedObject Is CellTypeFactor Then

                    Dim ffactor As CellTypeFactor = PropertyGrid.SelectedObject
                    Dim fcell As New FarPoint.Win.Spread.CellType.ComboBoxCellType
                    fcell = ffactor.owner()
                    If fcell.Items.Length < 2 Then
                        vst = True
                        MsgBox(mainres.GetString("factor.levelcount.>2"), MsgBoxStyle.Critical)
                    ElseIf fcell.Items.Length > 1024 Then
                        vst = True
                        MsgBox(mainres.GetString("factor.levelcount.overflow"), MsgBoxStyle.Critical)
                    ElseIf ContainsDuplicatedItem(CType(fcell.Items.Clone(), String())) Then
                        vst = True
                        MsgBox(mainres.GetString("list.unique"), MsgBoxStyle.Critical)
                    End If
                    If vst Then
                        fcell.Items = CType(e.OldValue, String())
                    End If

                    ' Changing EditorValue asks for confirmation; the resource text holds line
                    ' breaks as the two characters \n, which are turned into CR LF for the message
                    ' box. Answering No sets the active column's combo cell type back to
                    ' EditorValue.Value and counts as rejected.
                    If e.ChangedItem.Label = "EditorValue" Then
                        Dim answer As MsgBoxResult = MsgBox(mainres.GetString("factor.editorvalue").Replace("\n", Chr(13) & Chr(10)), MsgBoxStyle.YesNo Or MsgBoxStyle.Critical)
                        If answer = MsgBoxResult.No Then
                            CType(sht.owner.ActiveColumn.CellType, FarPoint.Win.Spread.CellType.ComboBoxCellType).EditorValue = CellType.EditorValue.Value
                            vst = True
                        End If
                    End If

                ElseIf TypeOf PropertyGrid.SelectedObject Is Column Then
                    ' A column rename that clashes with an existing name restores the old label; a
                    ' unique name is passed to ColumnUpdateSession with the book.
                    If ColumnNameExist(CType(PropertyGrid.SelectedObject, Column).owner, False) Then
                        ' name exists
                        vst = True
                        CType(PropertyGrid.SelectedObject, Column).owner.Label = e.OldValue.ToString
                        MsgBox(mainres.GetString("variable.name.duplicate"), MsgBoxStyle.Critical)
                    Else
                        ColumnUpdateSession(frm, sht.owner)
                    End If

                ElseIf e.ChangedItem.Label = "ZoomFactor" Then
                    Dim zoomfactor As Single = CType(e.ChangedItem.Value, Single)


                    ' Zoom must lie between 0.1 and 9 inclusive: 0.05 or 12 is reverted with a
                    ' message, while 9 is kept and the book's zoom text refreshed.
                    If zoomfactor < 0.1 Or zoomfactor > 9 Then
                        vst = True
                        sht.owner.ZoomFactor = CType(e.OldValue, Single)
                        MsgBox(mainres.GetString("zoom.overflow"), MsgBoxStyle.Critical)
                    Else
                        frm.UpdateZoomText()
                    End If

                ElseIf e.ChangedItem.Label = "SheetName" Then
                    ' A duplicate sheet name is reverted; a unique one is passed to
                    ' SheetUpdateSessionName.
                    If SheetNameDuplicated(sht) Then
                        vst = True
                        sht.owner.SheetName = e.OldValue.ToString
                        MsgBox(mainres.GetString("sheet.name.duplicate"), MsgBoxStyle.Critical)
                    Else
                        SheetUpdateSessionName(frm, sht.owner, e.ChangedItem.Value.ToString)
                    End If
                ElseIf e.ChangedItem.Label = "DateCreated" Then
                    ' Edits to the creation and modification dates are refused. The old value is
                    ' written back into the sheet's Summary and the sheet format pane is rebuilt
                    ' so the grid shows it again.
                    vst = True
                    MsgBox(localres.GetString("property.readonly"), MsgBoxStyle.Critical)
                    CType(sht.owner.Tag, Summary).Created = CType(e.OldValue, DateTime)
                    sht.Parent.UpdatePropertyPane(PropertyBookPaneIndex.SheetFormat, sht)
                ElseIf e.ChangedItem.Label = "DateModified" Then
                    vst = True
                    MsgBox(localres.GetString("property.readonly"), MsgBoxStyle.Critical)
                    CType(sht.owner.Tag, Summary).Modified = CType(e.OldValue, DateTime)
                    sht.Parent.UpdatePropertyPane(PropertyBookPaneIndex.SheetFormat, sht)

                ElseIf e.ChangedItem.Label = "Comment" Then
                    ' The remaining summary fields are copied as strings into the Summary held in
                    ' the sheet's Tag, with no checks.
                    CType(sht.owner.Tag, Summary).Comment = e.ChangedItem.Value.ToString
                ElseIf e.ChangedItem.Label = "Author" Then
                    CType(sht.owner.Tag, Summary).Author = e.ChangedItem.Value.ToString
                ElseIf e.ChangedItem.Label = "Category" Then
                    CType(sht.owner.Tag, Summary).Category = e.ChangedItem.Value.ToString
                ElseIf e.ChangedItem.Label = "Keyword" Then
                    CType(sht.owner.Tag, Summary).Keyword = e.ChangedItem.Value.ToString
                ElseIf e.ChangedItem.Label = "Source" Then
                    CType(sht.owner.Tag, Summary).Source = e.ChangedItem.Value.ToString
                ElseIf e.ChangedItem.Label = "Subject" Then
                    CType(sht.owner.Tag, Summary).Subject = e.ChangedItem.Value.ToString
                ElseIf e.ChangedItem.Label = "Title" Then
                    CType(sht.owner.Tag, Summary).Title = e.ChangedItem.Value.ToString
                End If

                If Not vst Then
                    frm.SetChange(True, sht)
                End If
            ElseIf TypeOf ActiveMdiChild Is frmChart Then
                CType(ActiveMdiChild, frmChart).SetChange(True)
            ElseIf TypeOf ActiveMdiChild Is frmChart3D Then
                CType(ActiveMdiChild, frmChart3D).SetChange(True)
            ElseIf TypeOf ActiveMdiChild Is frmReport Then
                CType(ActiveMdiChild, frmReport).SetChange(True)
            End If

        Catch ex As Exception
            SetMessage(ex)
        End Try
    End Sub

    Private Sub brwWebBrowser_TitleChange(ByVal sender As Object, ByVal e As AxSHDocVw.DWebBrowserEvents2_TitleChangeEvent) Handles brwWebBrowser.TitleChange
        dockManager.ControlPanes("Web").Text = e.text
    End Sub

    Private Sub treTOC_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles treTOC.MouseDown
        ' The node under the pointer is passed to TOCNavigate on a press of any mouse button.
        TOCNavigate(treTOC.GetNodeFromPoint(e.X, e.Y))
    End Sub

    ''' <summary>
    ''' Resets shared UI for the newly active child. The property grid is emptied, the status bar
    ''' and property combo refreshed, and every formula bar tool disabled, to be re-enabled only for
    ''' a book. Each branch clears the child's IsLoading flag; charts and reports also blank the
    ''' formula text, cell reference and cell position.
    ''' </summary>
    Private Sub frmMain_MdiChildActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.MdiChildActivate
        PropertyGrid.SelectedObject = Nothing

        UpdateStatusBar()
        UpdateCBOProperty(ActiveMdiChild)

        For Each tool As ToolBase In tlbManager.Toolbars("barFormula").Tools()
            tool.SharedProps.Enabled = False
        Next

        If TypeOf ActiveMdiChild Is frmBook Then
            With CType(ActiveMdiChild, frmBook)
                .IsLoading = False
                .UpdateZoomText()
            End With

            UpdateSheetCellPosition(CType(ActiveMdiChild, frmBook))
            UpdateSheetRowCount(CType(ActiveMdiChild, frmBook))
            For Each tool As ToolBase In tlbManager.Toolbars("barFormula").Tools()
                tool.SharedProps.Enabled = True
            Next

        ElseIf TypeOf ActiveMdiChild Is MdiChildForm Then
            tlbManager.Toolbars("barWeb").Visible = True
        ElseIf TypeOf ActiveMdiChild Is frmChart Then
            CType(ActiveMdiChild, frmChart).IsLoading = False
            CType(tlbManager.Tools("cbtFormulaBar"), TextBoxTool).Text = ""
            stbMain.Panels("cbtStatusCellPosition").Text = ""
            tlbManager.Tools("cbtFormulaCellRef").SharedProps.Caption = ""
        ElseIf TypeOf ActiveMdiChild Is frmChart3D Then
            CType(ActiveMdiChild, frmChart3D).IsLoading = False
            CType(tlbManager.Tools("cbtFormulaBar"), TextBoxTool).Text = ""
            stbMain.Panels("cbtStatusCellPosition").Text = ""
            tlbManager.Tools("cbtFormulaCellRef").SharedProps.Caption = ""

        ElseIf TypeOf ActiveMdiChild Is frmReport Then
            With CType(ActiveMdiChild, frmReport)
                .IsLoading = False
                .UpdateZoomText()
                CType(tlbManager.Tools("cbtFormulaBar"), TextBoxTool).Text = ""
                stbMain.Panels("cbtStatusCellPosition").Text = ""
                tlbManager.Tools("cbtFormulaCellRef").SharedProps.Caption = ""
            End With

        End If

    End Sub

    Private Sub frmMain_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MyBase.DragEnter
        ' Only file drops are accepted; any other data gets no drop effect.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy Or DragDropEffects.All
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub frmMain_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles MyBase.DragDrop
        ' Each dropped path is opened in turn through OpenDocument.
        If e.Data.GetDataPresent("FileDrop") Then
            Dim fName() As String
            fName = e.Data.GetData("FileDrop", True)
            Dim i As Integer
            For i = 0 To fName.Length - 1
                OpenDocument(fName.GetValue(i).ToString)
            Next
        End If
    End Sub

    Private Sub frmMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

    End Sub

    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            ' The tabbed MDI layout is saved before the cancel test, so it is stored even when a
            ' child refuses to close.
            SaveTabbedMdiLayout()

            ' The framework has already raised every child's Closing before this one (so each
            ' changed document was asked once); e.Cancel tells that a child refused to close.
            CancelMDIChildClosing = e.Cancel
            If CancelMDIChildClosing Then Exit Sub

            ' Toolbar layout, dock layout and options are saved only when no child cancelled the
            ' close.
            System.Windows.Forms.Application.DoEvents()
            SaveToolbarLayout()
            SaveDockLayout()
            SetOptions()
        Catch ex As Exception
            SetMessage(ex)
        Finally
            ' The recorded cancel state is applied again, and the message pane is appended to the
            ' log on every close attempt, cancelled or not, with LF turned into CR LF.
            e.Cancel = CancelMDIChildClosing
            mainlog.WriteLine(rtfMessages.Text.Replace(Chr(10), Chr(13) & Chr(10)))

        End Try
    End Sub

    Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' The formula toolbar can be customized only while the window is maximized; in any other
        ' state customization is turned off.
        If Me.WindowState = FormWindowState.Maximized Then
            tlbManager.Toolbars("barFormula").Settings.AllowCustomize = DefaultableBoolean.Default
        Else
            tlbManager.Toolbars("barFormula").Settings.AllowCustomize = DefaultableBoolean.False
        End If

    End Sub

    ''' <summary>
    ''' Sets the session tree's active node from the pointer and keeps its Tag in m_SessionTag.
    ''' Clicking empty space clears the selection, the tag and the list view, and a right click
    ''' there still gets the explorer menu.
    ''' </summary>
    Private Sub treSession_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles treSession.MouseDown
        Dim ntarget As UltraTreeNode
        ntarget = treSession.GetNodeFromPoint(e.X, e.Y)

        treSession.ActiveNode = ntarget
        If ntarget Is Nothing Then
            treSession.SelectedNodes.Clear()
            m_SessionTag = Nothing
            lvwSession.Items.Clear()
            If e.Button = MouseButtons.Right Then
                tlbManager.SetContextMenuUltra(treSession, "mnuContextSessionExplorer")
            End If

            Exit Sub
        Else
            m_SessionTag = ntarget.Tag
        End If

        ' A right click selects the node. The three root nodes share the explorer menu; other
        ' nodes get a menu by the type of object in their Tag, and an unknown type only beeps
        ' without setting a menu.
        If e.Button = MouseButtons.Right Then
            ntarget.Selected = True
            If ntarget Is treData Or ntarget Is treGraph Or ntarget Is treReport Then
                tlbManager.SetContextMenuUltra(treSession, "mnuContextSessionExplorer")
            Else
                If TypeOf ntarget.Tag Is frmBook Then
                    tlbManager.SetContextMenuUltra(treSession, "mnuContextSessionBook")
                ElseIf TypeOf ntarget.Tag Is frmChart OrElse _
                    TypeOf ntarget.Tag Is frmChart3D Then
                    tlbManager.SetContextMenuUltra(treSession, "mnuContextSessionGraph")
                ElseIf TypeOf ntarget.Tag Is frmReport Then
                    tlbManager.SetContextMenuUltra(treSession, "mnuContextSessionReport")
                ElseIf TypeOf ntarget.Tag Is Sheet Then
                    tlbManager.SetContextMenuUltra(treSession, "mnuContextSessionSheet")
                ElseIf TypeOf ntarget.Tag Is Variable Then
                    tlbManager.SetContextMenuUltra(treSession, "mnuContextSessionVariable")
                Else
                    Beep()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ignored while loading. An empty selection clears the list view only when the right pane
    ''' option is on; otherwise the first newly selected node goes to UpdateRightPane.
    ''' </summary>
    Private Sub treSession_AfterSelect(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTree.SelectEventArgs) Handles treSession.AfterSelect
        If m_Loading Then
            Exit Sub
        End If

        If e.NewSelections.Count = 0 Then
            If optRightPaneVisible Then
                lvwSession.Items.Clear()
            End If

            Exit Sub
        End If

        UpdateRightPane(e.NewSelections.Item(0))

    End Sub

    Private Sub lvwSession_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvwSession.SelectedIndexChanged
        ' m_SessionTag follows the first selected list item, or becomes Nothing when none is
        ' selected.
        With lvwSession
            If .SelectedItems.Count = 0 Then
                m_SessionTag = Nothing
            Else
                m_SessionTag = .SelectedItems.Item(0).Tag
            End If
        End With

    End Sub
End Class
