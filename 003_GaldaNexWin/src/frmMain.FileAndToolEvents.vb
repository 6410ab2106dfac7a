' Handles file loading and the main window's explorer-bar and toolbar events. ReadXMLReport scans
' an XML file for a VSTReport element, decodes its BinHex content into a byte buffer sized by its
' Bytes attribute, and loads those bytes as rich text into the given RichTextBox. Explorer-bar
' clicks go to the open and new-document routines. Group and item adding and removing are
' cancelled unless m_Loading (and for items, m_Exit) is set. Toolbar-manager events mirror tool
' descriptions into the status bar and rebuild the toolbar menu each time it drops down.
Imports System.Xml
Imports GaldaNex.Common
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.Misc
Imports Infragistics.Win
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinTree
Imports GaldaNex.Data.DatabaseTools
Imports GaldaNex.Win.DocumentTools
Imports GaldaNex.RichText

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when a VSTReport element is found and loaded. If the file has none, the
    ''' loop ends and the default False is returned. Any exception is passed to SetMessage and also
    ''' yields False.
    ''' </summary>
    Private Function ReadXMLReport(ByVal FileName As String, ByVal rtf As System.Windows.Forms.RichTextBox) As Boolean
        Dim reader As XmlTextReader = Nothing
        Try
            reader = New XmlTextReader(FileName)
            While (reader.Read())
                If reader.Name = "VSTReport" Then
                    ' The Bytes attribute fixes the buffer length; for example, Bytes="1024" gives
                    ' an array indexed 0 to 1023. A missing or non-numeric attribute throws and
                    ' lands in the Catch.
                    Dim size As Integer = CType(reader.GetAttribute("Bytes"), Integer)
                    Dim str(size - 1) As Byte

                    ' Parse BinHex Stream into Bytes
                    reader.ReadBinHex(str, 0, size)

                    ' The decoded bytes are written into a memory stream, which is rewound to
                    ' position 0 so LoadFile reads from the start rather than from the end of the
                    ' written data.
                    Dim ms As New System.IO.MemoryStream()
                    Dim bw As New System.IO.BinaryWriter(ms)
                    bw.Write(str, 0, size)
                    bw.Flush()
                    ms.Position = 0

                    ' Load into RichTextBox
                    rtf.LoadFile(ms, RichTextBoxStreamType.RichText)
                    bw.Close()
                    reader.Close()

                    ' Only the first VSTReport element is loaded; the Finally block still runs
                    ' after this return.
                    Return True
                End If
            End While
        Catch ex As Exception
            SetMessage(ex)
        Finally
            If reader IsNot Nothing Then reader.Close()
        End Try
    End Function

    Private Function PreviewFile() As Boolean
    End Function

    Private Function PrintFile() As Boolean
    End Function

    Private Sub exbMRUExplorerBar_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles exbMRUExplorerBar.ItemClick
        ' Named keys are fixed commands, and any other key is treated as a document path to open.
        Select Case e.Item.Key
            Case "MoreDocuments"
                OpenDocument("")
            Case "BlankDataBook"
                NewDataBook(True, 3)
            Case "BlankDataChart"
                NewChart("", True)
            Case "BlankDataChart3D"
                NewChart3D()
            Case "BlankReport"
                NewReport(True)
            ' These keys are deliberately ignored on click.
            Case "", "OpenDocument", "NewDocument"

            Case Else
                OpenDocument(e.Item.Key)
        End Select
    End Sub

    Private Sub exbMRUExplorerBar_ItemRemoving(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.CancelableItemEventArgs) Handles exbMRUExplorerBar.ItemRemoving
        ' While the form is loading or exiting, removals pass unchecked so the form can clear the
        ' bar itself.
        If m_Loading Or m_Exit Then Exit Sub
        Dim itmCurrentItem As Infragistics.Win.UltraWinToolbars.ListToolItemsCollection

        Select Case e.Item.Key
            ' Fixed command items cannot be removed by the user, so a message is shown and the
            ' removal is cancelled.
            Case "OpenDocument", "MoreDocuments", "BlankDataBook", "BlankDataChart", "BlankDataChart3D", "BlankReport", "NewDocument"
                MsgBox(localres.GetString("item.remove"), MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly)
                e.Cancel = True
            Case Else
                ' Keeps the File menu MRU list in step with the explorer bar by removing the list
                ' entry whose key matches the removed item.
                itmCurrentItem = CType(fMainForm.tlbManager.Tools("mnuFileMRUList"), Infragistics.Win.UltraWinToolbars.ListTool).ListToolItems
                itmCurrentItem.RemoveAt(itmCurrentItem.IndexOf(e.Item.Key))
                itmCurrentItem = Nothing
        End Select
    End Sub

    Private Sub exbMRUExplorerBar_GroupAdding(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.CancelableGroupEventArgs) Handles exbMRUExplorerBar.GroupAdding
        ' Groups may only be added while loading; otherwise the user hears a beep and the add is
        ' cancelled.
        If m_Loading Then Exit Sub
        Beep()
        e.Cancel = True
    End Sub

    Private Sub exbMRUExplorerBar_ItemAdding(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.CancelableItemEventArgs) Handles exbMRUExplorerBar.ItemAdding
        ' Unlike groups, items may also be added while m_Exit is set.
        If m_Loading Or m_Exit Then Exit Sub
        Beep()
        e.Cancel = True
    End Sub

    Private Sub exbMRUExplorerBar_GroupRemoving(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.CancelableGroupEventArgs) Handles exbMRUExplorerBar.GroupRemoving
        If m_Loading Then Exit Sub

        MsgBox(localres.GetString("item.remove"), MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly)
        e.Cancel = True
    End Sub

    Private Sub tlbManager_AfterToolActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles tlbManager.AfterToolActivate
        ' Shows the active tool's customizer description in the status panel. It is cleared again
        ' on deactivation.
        stbMain.Panels("cbtStatusMsg").Text = e.Tool.SharedProps.CustomizerDescription
    End Sub

    Private Sub tlbManager_AfterToolDeactivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles tlbManager.AfterToolDeactivate
        stbMain.Panels("cbtStatusMsg").Text = ""
    End Sub

    Private Sub tlbManager_TearawayToolbarCreated(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.TearawayToolbarCreatedEventArgs) Handles tlbManager.TearawayToolbarCreated
        ' Torn-off toolbars are discarded when closed instead of being kept hidden.
        e.DestroyOnClose = True
    End Sub

    Private Sub tlbManager_BeforeToolDropdown(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.BeforeToolDropdownEventArgs) Handles tlbManager.BeforeToolDropdown
        Dim ptmPopup As PopupMenuTool
        Dim tlbItem As UltraToolbar
        Dim stbItem As StateButtonTool

        Select Case e.Tool.Key
            Case "mnuFile"
                With tlbManager
                    ' Each time the File menu opens, Recent is enabled only if the MRU list has at
                    ' least one entry.
                    If CType(.Tools("mnuFileMRUList"), Infragistics.Win.UltraWinToolbars.ListTool).ListToolItems.Count = 0 Then
                        .Tools("mnuFileRecent").SharedProps.Enabled = False
                    Else
                        .Tools("mnuFileRecent").SharedProps.Enabled = True
                    End If
                End With
            Case "mnuViewToolBar"
                With tlbManager
                    ptmPopup = CType(.Tools(e.Tool.Key), Infragistics.Win.UltraWinToolbars.PopupMenuTool)
                    ' The popup is rebuilt from scratch on every drop-down, so toolbars added or
                    ' removed since the last time are listed correctly.
                    ptmPopup.Tools.Clear()
                    For Each tlbItem In .Toolbars
                        If Not tlbItem.IsMainMenuBar Then
                            ' The state button takes the toolbar's own key, so it is created once
                            ' and then reused on later drop-downs.
                            If Not .Tools.Exists(tlbItem.Key) Then
                                stbItem = New StateButtonTool(tlbItem.Key)
                                stbItem.SharedProps.Caption = tlbItem.Text
                                stbItem.MenuDisplayStyle = StateButtonMenuDisplayStyle.DisplayToolImage
                                stbItem.SharedProps.Tag = "ToolBarButton"
                                .Tools.Add(stbItem)
                            End If
                            ' The check mark reflects the toolbar's current visibility.
                            CType(.Tools(tlbItem.Key), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = tlbItem.Visible
                            ptmPopup.Tools.AddTool(tlbItem.Key)
                        End If
                    Next
                    ' The Customize command is always appended after the toolbar entries.
                    ptmPopup.Tools.AddTool(tlbManager.Tools("mnuToolsCustomize").Key)
                End With
        End Select
    End Sub

End Class
