''' <summary>
''' 3D chart document: a C1Chart3D (chtChart3D) in an MDI child with its own toolbar manager, like
''' frmChart. Created by frmMain.NewChart3D and frmMain.Open (.vsc3d). A .vsc3d file is the chart
''' string of chtChart3D.SaveChartToString with the VSTSummary and VSTPrintSetting elements
''' appended under its root (frmChart.WriteChartFile).
''' </summary>
Public Class frmChart3D

    Public ChangeMade As Boolean
    Public IsLoading As Boolean = True

    ''' <summary>
    ''' One dialog instance serves both Save As and Export. SaveAsDocument sets OverwritePrompt,
    ''' Filter, DefaultExt and FileName on every call, so the save settings do not depend on what an
    ''' earlier export left in it.
    ''' </summary>
    Private WithEvents SaveFileDlg As New SaveFileDialog()
    Private WithEvents PageSetupDlg As New PageSetupDialog()
    Private m_HelpTopic As String = "index.html"
    ''' <summary>
    ''' The same object is handed to pdoc here and to PageSetupDlg in ToolClick, so the page setup
    ''' dialog edits the settings the print document uses.
    ''' </summary>
    Private m_PageSettings As New PageSettings()
    ''' <summary>
    ''' The same instance is written into the file by Save and passed to frmChart.DrawChartPage when
    ''' printing.
    ''' </summary>
    Private m_PrintSetting As New PrintSetting()
    ''' <summary>
    ''' This holds a chart snapshot from BeginPrint until EndPrint, so every page of a job draws the
    ''' same image.
    ''' </summary>
    Private m_PrintImage As Image
    Private WithEvents pdoc As New PagePrintDocument()
    Private WithEvents ppd As New System.Windows.Forms.PrintPreviewDialog()

    Public Sub New()
        MyBase.New(Document.DocumentType.Chart3D)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' This is set before the settings are given to pdoc, so preview and print start in
        ' landscape.
        m_PageSettings.Landscape = True
        pdoc.DefaultPageSettings = m_PageSettings
    End Sub

    Public ReadOnly Property PrintSetting() As PrintSetting
        Get
            Return m_PrintSetting
        End Get
    End Property

    ''' <summary>
    ''' This returns the field itself, so a caller that changes it also changes what later print
    ''' jobs use.
    ''' </summary>
    Public ReadOnly Property storedPageSettings() As PageSettings
        Get
            Return m_PageSettings
        End Get
    End Property

    Private Sub tlbChildManager_AfterToolActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles tlbChildManager.AfterToolActivate
        ' The status bar shows the activated tool's description, and AfterToolDeactivate clears it
        ' again.
        VST.fMainForm.stbMain.Panels("cbtStatusMsg").Text = e.Tool.SharedProps.CustomizerDescription
    End Sub

    Private Sub tlbChildManager_AfterToolDeactivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles tlbChildManager.AfterToolDeactivate
        VST.fMainForm.stbMain.Panels("cbtStatusMsg").Text = ""
    End Sub

    ''' <summary>
    ''' The chart's commands, as frmChart's; frmMain forwards the "…Session" keys here.
    ''' </summary>
    Public Sub tlbChildManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tlbChildManager.ToolClick
        Try
            ' Keys forwarded with "Session" reach the same case as the plain key. For example,
            ' "mnuFileSaveSession" becomes "mnuFileSave".
            Select Case e.Tool.Key.Replace("Session", "")
                Case "mnuFileSave"
                    SaveDocument()
                Case "mnuFileSaveAs"
                    SaveAsDocument()
                Case "mnuFileExport"
                    frmChart.ExportImage(frmChart.GetChartImage(chtChart3D), FileName, SaveFileDlg)
                Case "mnuFileClose"
                    Me.Close()
                Case "mnuFilePageSetup"
                    ' The dialog is given m_PageSettings itself, and on OK that object is assigned
                    ' to pdoc again.
                    PageSetupDlg.PageSettings = m_PageSettings
                    If PageSetupDlg.ShowDialog = DialogResult.OK Then
                        pdoc.DefaultPageSettings = m_PageSettings
                    End If
                Case "mnuFilePreview"
                    ' The Finally block restores the default cursor for every command, including
                    ' after an exception.
                    Cursor.Current = Cursors.WaitCursor
                    ppd.Document = pdoc
                    ppd.ShowDialog()
                Case "mnuFilePrint"
                    PrintDocument()
                Case "mnuFileProperties"
                    Cursor.Current = Cursors.WaitCursor
                    Dim fProperty As New frmFileProperty()
                    fProperty.FileName = Me.FileName
                    fProperty.Summary = Me.Summary
                    fProperty.Part = VST.DocumentPart.Chart3D
                    ' Only OK marks the document as changed. Cancel leaves ChangeMade as it was.
                    If fProperty.ShowDialog() = DialogResult.OK Then SetChange(True)
                    ' A form shown with ShowDialog is not disposed when it closes, so it is
                    ' disposed here.
                    fProperty.Dispose()
                Case "mnuEditCopy"
                    Cursor.Current = Cursors.WaitCursor
                    Clipboard.SetImage(frmChart.GetChartImage(chtChart3D))
                Case "mnuFormatDocument"
                    frmChart.ShowPropertyPane(Me)
            End Select
        Catch ex As Exception
            ' Any exception from a command is reported through VST.SetMessage and is not rethrown.
            VST.SetMessage(ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Public Function SaveDocument() As Boolean
        ' A document without a file name goes through Save As. Either failure message falls
        ' through to Return False.
        If HasFileName Then
            Select Case Save(FileName)
                Case VST.VSTResult.OK
                    Return True
                Case VST.VSTResult.BadExtension
                    MsgBox(VST.mainres.GetString("save.error.ext"), MsgBoxStyle.Critical)
                Case Else
                    MsgBox(VST.mainres.GetString("save.error"), MsgBoxStyle.Critical)
            End Select
        Else
            Return SaveAsDocument()
        End If
        Return False
    End Function

    Public Function SaveAsDocument() As Boolean
        With SaveFileDlg
            .OverwritePrompt = True
            .Filter = VST.mainres.GetString("filter.vsc3d", System.Threading.Thread.CurrentThread.CurrentUICulture)
            .DefaultExt = "vsc3d"
            ' If the file exists, the dialog proposes the same folder and base name. For example,
            ' "data\sales.vsc3d" becomes "data\sales", and DefaultExt puts the extension back.
            If System.IO.File.Exists(Me.FileName) Then
                .FileName = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(Me.FileName), System.IO.Path.GetFileNameWithoutExtension(Me.FileName))
            Else
                ' A document that was never saved proposes its caption with the change marker
                ' removed.
                .FileName = Me.Text.Replace("*", "").Trim
            End If
            If .ShowDialog() = DialogResult.OK Then
                Select Case Save(.FileName)
                    Case VST.VSTResult.OK
                        Return True
                    Case VST.VSTResult.BadExtension
                        MsgBox(VST.mainres.GetString("save.error.ext"), MsgBoxStyle.Critical)
                    Case Else
                        MsgBox(VST.mainres.GetString("save.error"), MsgBoxStyle.Critical)
                End Select
            End If
        End With
        Return False
    End Function

    ''' <summary>
    ''' Writes the chart as .vsc3d (any other extension returns BadExtension) and takes the file as
    ''' this document's.
    ''' </summary>
    Public Function Save(ByVal FileName As String) As VST.VSTResult
        ' The "*" is removed before the extension check. ToLower means ".VSC3D" is also accepted.
        FileName = FileName.Replace("*", "")
        Dim fi As New System.IO.FileInfo(FileName)
        If fi.Extension.ToLower <> ".vsc3d" Then Return VST.VSTResult.BadExtension
        Try
            Cursor.Current = Cursors.WaitCursor
            VST.SetStatusBarMsg(VST.mainres.GetString("save.proceeding") & fi.Name & " ....")
            ' Modified is set before writing, so the saved summary carries the save time. It stays
            ' updated even if the write fails.
            Me.Summary.Modified = Date.Now
            ' On a failed write, the file name, caption and change flag are left untouched. The
            ' Finally block still clears the cursor and status text.
            If Not frmChart.WriteChartFile(FileName, chtChart3D.SaveChartToString(), Me.Summary, m_PrintSetting) Then
                Return VST.VSTResult.Abort
            End If
            VST.fMainForm.UpdateMRUList(FileName)
            Me.HasFileName = True
            ' The file name is stored before SetChange(False), so the session item is updated with
            ' the new name and caption.
            Me.FileName = FileName
            Me.Text = fi.Name
            SetChange(False)
            Return VST.VSTResult.OK
        Catch ex As Exception
            VST.SetMessage(ex)
            Return VST.VSTResult.Abort
        Finally
            Cursor.Current = Cursors.Default
            VST.SetStatusBarMsg("")
        End Try
    End Function

    Private Function PrintDocument() As Boolean
        Dim dlg As New PrintDialog()
        dlg.Document = pdoc
        dlg.UseEXDialog = True
        ' Mono's print to file is given no file name and ends the program: the dialog does not offer it.
        dlg.AllowPrintToFile = False
        If dlg.ShowDialog() = DialogResult.OK Then
            Cursor.Current = Cursors.WaitCursor
            ' Mono's preview leaves its preview controller on the document: print to the printer.
            pdoc.PrintController = New System.Drawing.Printing.StandardPrintController()
            pdoc.Print()
            Return True
        End If
        Return False
    End Function

    Private Sub pdoc_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles pdoc.BeginPrint
        ' The print job is named after the caption without the change marker.
        pdoc.DocumentName = Me.Text.Replace("*", "")
        m_PrintImage = frmChart.GetChartImage(chtChart3D)
    End Sub

    Private Sub pdoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pdoc.PrintPage
        frmChart.DrawChartPage(e.Graphics, e.MarginBounds, m_PrintImage, m_PrintSetting)
        ' Each job prints exactly one page.
        e.HasMorePages = False
    End Sub

    Private Sub pdoc_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles pdoc.EndPrint
        ' Preview and print each run BeginPrint and EndPrint, so every job captures a new image
        ' and disposes it here.
        If Not m_PrintImage Is Nothing Then m_PrintImage.Dispose()
        m_PrintImage = Nothing
    End Sub

    ''' <summary>
    ''' The "*" in the caption, Summary.Modified and the session list line, as frmChart.SetChange.
    ''' </summary>
    Public Function SetChange(ByVal Change As Boolean) As Boolean
        ChangeMade = Change
        If Change Then
            ' The marker is removed before it is appended, so the caption keeps a single "*". For
            ' example, "a.vsc3d*" stays "a.vsc3d*".
            Me.Text = Me.Text.Replace("*", "") & "*"
            Me.Summary.Modified = Date.Now
        Else
            Me.Text = Me.Text.Replace("*", "")
        End If
        frmChart.UpdateSessionItem(Me)
    End Function

    Private Sub frmChart3D_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            ' The flag is reset first, and the Finally block passes the final e.Cancel to frmMain,
            ' so the main form knows whether this child refused to close.
            VST.fMainForm.CancelMDIChildClosing = False
            If ChangeMade Then
                Select Case MsgBox(VST.mainres.GetString("save.modified") & """" & Me.Text.Replace("*", "") & """ ?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNoCancel)
                    Case MsgBoxResult.Yes
                        ' A failed save, or a cancelled Save As dialog, keeps the form open.
                        ' Answering No closes it without saving.
                        If Not SaveDocument() Then e.Cancel = True
                    Case MsgBoxResult.Cancel
                        e.Cancel = True
                End Select
            End If
        Catch ex As Exception
            ' An exception during the prompt or the save keeps the form open.
            e.Cancel = True
            VST.SetMessage(ex)
        Finally
            VST.fMainForm.CancelMDIChildClosing = e.Cancel
        End Try
    End Sub

    Private Sub frmChart3D_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' This runs only after the close was not cancelled, and removes the document's entry from
        ' the list view.
        STAT.RemoveListViewItem(Me)
    End Sub

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Marking the event handled stops it from also reaching parent controls.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub

End Class
