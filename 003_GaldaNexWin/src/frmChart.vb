''' <summary>
''' 2D chart document: a C1Chart (chtChart) in an MDI child with its own toolbar manager, after
''' frmReport. Created by frmMain.NewChart (new chart, statistics dialogs, chart wizard) and
''' frmMain.Open (.vsc). A .vsc file is the chart string of chtChart.SaveChartToString (an XML
''' document) with the VSTSummary element of Summary.SaveFile and the VSTPrintSetting element of
''' PrintSetting.SaveFile appended under its root.
''' </summary>
Public Class frmChart

    Public ChangeMade As Boolean
    Public IsLoading As Boolean = True

    Private WithEvents SaveFileDlg As New SaveFileDialog()
    Private WithEvents PageSetupDlg As New PageSetupDialog()
    Private m_HelpTopic As String = "index.html"
    Private m_PageSettings As New PageSettings()
    Private m_PrintSetting As New PrintSetting()
    Private m_PrintImage As Image
    Private WithEvents pdoc As New PagePrintDocument()
    Private WithEvents ppd As New System.Windows.Forms.PrintPreviewDialog()

    Public Sub New()
        MyBase.New(Document.DocumentType.Chart)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Charts print in landscape. The same PageSettings object serves the setup dialogs
        ' (PageSetupDialog, frmPageSetup through storedPageSettings) and the print document.
        m_PageSettings.Landscape = True
        pdoc.DefaultPageSettings = m_PageSettings
    End Sub

    ''' <summary>
    ''' Where and how the chart goes on the printed page; saved in the .vsc file and listed in the
    ''' property pane.
    ''' </summary>
    Public ReadOnly Property PrintSetting() As PrintSetting
        Get
            Return m_PrintSetting
        End Get
    End Property

    ''' <summary>
    ''' The page settings of this chart, read and changed by frmPageSetup and the page setup
    ''' command, used when printing.
    ''' </summary>
    Public ReadOnly Property storedPageSettings() As PageSettings
        Get
            Return m_PageSettings
        End Get
    End Property

    Private Sub tlbChildManager_AfterToolActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles tlbChildManager.AfterToolActivate
        VST.fMainForm.stbMain.Panels("cbtStatusMsg").Text = e.Tool.SharedProps.CustomizerDescription
    End Sub

    Private Sub tlbChildManager_AfterToolDeactivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles tlbChildManager.AfterToolDeactivate
        VST.fMainForm.stbMain.Panels("cbtStatusMsg").Text = ""
    End Sub

    ''' <summary>
    ''' The chart's commands. frmMain forwards the session explorer's "…Session" keys here with
    ''' this form as sender; they share the case of the key without "Session".
    ''' </summary>
    Public Sub tlbChildManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tlbChildManager.ToolClick
        Try
            Select Case e.Tool.Key.Replace("Session", "")
                Case "mnuFileSave"
                    SaveDocument()
                Case "mnuFileSaveAs"
                    SaveAsDocument()
                Case "mnuFileExport"
                    ExportDocument()
                Case "mnuFileClose"
                    Me.Close()
                Case "mnuFilePageSetup"
                    PageSetupDlg.PageSettings = m_PageSettings
                    If PageSetupDlg.ShowDialog = DialogResult.OK Then
                        pdoc.DefaultPageSettings = m_PageSettings
                    End If
                Case "mnuFilePreview"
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
                    fProperty.Part = VST.DocumentPart.Chart
                    If fProperty.ShowDialog() = DialogResult.OK Then SetChange(True)
                    fProperty.Dispose()
                Case "mnuEditCopy"
                    Cursor.Current = Cursors.WaitCursor
                    Clipboard.SetImage(GetChartImage(chtChart))
                Case "mnuFormatDocument"
                    ShowPropertyPane(Me)
            End Select
        Catch ex As Exception
            VST.SetMessage(ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the save succeeded. Without a file name it falls through to Save As.
    ''' </summary>
    Public Function SaveDocument() As Boolean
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
            .Filter = VST.mainres.GetString("filter.vsc", System.Threading.Thread.CurrentThread.CurrentUICulture)
            .DefaultExt = "vsc"
            If System.IO.File.Exists(Me.FileName) Then
                .FileName = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(Me.FileName), System.IO.Path.GetFileNameWithoutExtension(Me.FileName))
            Else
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
    ''' Writes the chart as .vsc (any other extension returns BadExtension) and takes the file as
    ''' this document's: title, file name, MRU list, change flag, session list.
    ''' </summary>
    Public Function Save(ByVal FileName As String) As VST.VSTResult
        FileName = FileName.Replace("*", "")
        Dim fi As New System.IO.FileInfo(FileName)
        If fi.Extension.ToLower <> ".vsc" Then Return VST.VSTResult.BadExtension
        Try
            Cursor.Current = Cursors.WaitCursor
            VST.SetStatusBarMsg(VST.mainres.GetString("save.proceeding") & fi.Name & " ....")
            Me.Summary.Modified = Date.Now
            If Not WriteChartFile(FileName, chtChart.SaveChartToString(), Me.Summary, m_PrintSetting) Then
                Return VST.VSTResult.Abort
            End If
            VST.fMainForm.UpdateMRUList(FileName)
            Me.HasFileName = True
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

    ''' <summary>
    ''' The chart file format shared by .vsc and .vsc3d: the chart string (XML) as the document,
    ''' then Summary.SaveFile and PrintSetting.SaveFile append their elements under its root.
    ''' frmMain.ReadChartString takes those two elements off again before LoadChartFromString.
    ''' </summary>
    Friend Shared Function WriteChartFile(ByVal FileName As String, ByVal ChartString As String, ByVal Summary As Summary, ByVal Setting As PrintSetting) As Boolean
        System.IO.File.WriteAllText(FileName, ChartString, New System.Text.UTF8Encoding(False))
        Return Summary.SaveFile(FileName) AndAlso Setting.SaveFile(FileName)
    End Function

    ''' <summary>
    ''' Saves a picture of the chart (PNG, bitmap, JPEG or GIF by the extension chosen); the
    ''' document keeps its own file.
    ''' </summary>
    Private Function ExportDocument() As DialogResult
        Return ExportImage(GetChartImage(chtChart), FileName, SaveFileDlg)
    End Function

    Friend Shared Function ExportImage(ByVal Picture As Image, ByVal FileName As String, ByVal Dlg As SaveFileDialog) As DialogResult
        With Dlg
            .OverwritePrompt = True
            .Filter = "PNG image (*.png)|*.png|Bitmap (*.bmp)|*.bmp|JPEG image (*.jpg)|*.jpg|GIF image (*.gif)|*.gif"
            .DefaultExt = "png"
            .Title = VST.mainres.GetString("file.export")
            If FileName <> "" Then .FileName = System.IO.Path.GetFileNameWithoutExtension(FileName.Replace("*", ""))
            Try
                If .ShowDialog() <> DialogResult.OK Then Return DialogResult.Cancel
                Dim Format As System.Drawing.Imaging.ImageFormat
                Select Case System.IO.Path.GetExtension(.FileName).ToLower
                    Case ".bmp" : Format = System.Drawing.Imaging.ImageFormat.Bmp
                    Case ".jpg", ".jpeg" : Format = System.Drawing.Imaging.ImageFormat.Jpeg
                    Case ".gif" : Format = System.Drawing.Imaging.ImageFormat.Gif
                    Case Else : Format = System.Drawing.Imaging.ImageFormat.Png
                End Select
                Picture.Save(.FileName, Format)
                Return DialogResult.OK
            Finally
                Picture.Dispose()
            End Try
        End With
    End Function

    ''' <summary>
    ''' The chart as drawn on screen, at the control's size (at least 1 by 1 pixel).
    ''' </summary>
    Friend Shared Function GetChartImage(ByVal Chart As Control) As Bitmap
        Dim Picture As New Bitmap(Math.Max(1, Chart.Width), Math.Max(1, Chart.Height))
        Chart.DrawToBitmap(Picture, New Rectangle(0, 0, Picture.Width, Picture.Height))
        Return Picture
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
        pdoc.DocumentName = Me.Text.Replace("*", "")
        m_PrintImage = GetChartImage(chtChart)
    End Sub

    Private Sub pdoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pdoc.PrintPage
        DrawChartPage(e.Graphics, e.MarginBounds, m_PrintImage, m_PrintSetting)
        e.HasMorePages = False
    End Sub

    Private Sub pdoc_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles pdoc.EndPrint
        If Not m_PrintImage Is Nothing Then m_PrintImage.Dispose()
        m_PrintImage = Nothing
    End Sub

    ''' <summary>
    ''' Draws the chart picture on one page inside Bounds (hundredths of an inch) as Setting says:
    ''' its size (Setting.Size, else the picture's, in pixels at 96 per inch) kept, fitted to the
    ''' page or scaled to its height or width (aspect kept); placed by ImagePosition, then moved by
    ''' Location.
    ''' </summary>
    Friend Shared Sub DrawChartPage(ByVal g As Graphics, ByVal Bounds As Rectangle, ByVal Picture As Image, ByVal Setting As PrintSetting)
        If Picture Is Nothing Then Exit Sub
        Dim w As Single = CSng(IIf(Setting.Size.Width > 0, Setting.Size.Width, Picture.Width)) * 100.0F / 96.0F
        Dim h As Single = CSng(IIf(Setting.Size.Height > 0, Setting.Size.Height, Picture.Height)) * 100.0F / 96.0F
        Dim k As Single = 1
        Select Case Setting.ScaleMethod
            Case PrintSetting.PrintScaleMethod.FitToPage
                k = Math.Min(Bounds.Width / w, Bounds.Height / h)
            Case PrintSetting.PrintScaleMethod.ScaleToHeight
                k = Bounds.Height / h
            Case PrintSetting.PrintScaleMethod.ScaleToWidth
                k = Bounds.Width / w
        End Select
        w *= k
        h *= k
        Dim x As Single = Bounds.X + (Bounds.Width - w) / 2
        Dim y As Single = Bounds.Y + (Bounds.Height - h) / 2
        Select Case Setting.ImagePosition
            Case PrintSetting.PrintImagePosition.TopCenter
                y = Bounds.Top
            Case PrintSetting.PrintImagePosition.BottomCenter
                y = Bounds.Bottom - h
            Case PrintSetting.PrintImagePosition.LeftCenter
                x = Bounds.Left
            Case PrintSetting.PrintImagePosition.RightCenter
                x = Bounds.Right - w
            Case PrintSetting.PrintImagePosition.TopLeftCorner
                x = Bounds.Left : y = Bounds.Top
            Case PrintSetting.PrintImagePosition.TopRightCorner
                x = Bounds.Right - w : y = Bounds.Top
            Case PrintSetting.PrintImagePosition.BottomLeftCorner
                x = Bounds.Left : y = Bounds.Bottom - h
            Case PrintSetting.PrintImagePosition.BottomRightCorner
                x = Bounds.Right - w : y = Bounds.Bottom - h
        End Select
        g.DrawImage(Picture, x + Setting.Location.X, y + Setting.Location.Y, w, h)
    End Sub

    ''' <summary>
    ''' Document properties of a chart: the main window's property pane, which lists the chart's
    ''' summary, series, header, footer, legend and print setting.
    ''' </summary>
    Friend Shared Sub ShowPropertyPane(ByVal Chart As Form)
        Chart.Show()
        Chart.Activate()
        With VST.fMainForm.dockManager
            CType(.ControlPanes("Property"), Infragistics.Win.UltraWinDock.DockablePaneBase).Closed = False
            .ControlPanes("Property").Activate()
        End With
        With VST.fMainForm.cboProperty
            If .SelectedIndex = -1 AndAlso .Items.Count > 0 Then .SelectedIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' Manages the "*" in the caption like frmReport (one mark however often it is called), stamps
    ''' Summary.Modified on a change and renames this chart's line in the session explorer's list.
    ''' </summary>
    Public Function SetChange(ByVal Change As Boolean) As Boolean
        ChangeMade = Change
        If Change Then
            Me.Text = Me.Text.Replace("*", "") & "*"
            Me.Summary.Modified = Date.Now
        Else
            Me.Text = Me.Text.Replace("*", "")
        End If
        UpdateSessionItem(Me)
    End Function

    Friend Shared Sub UpdateSessionItem(ByVal Chart As Form)
        If VST.fMainForm Is Nothing Then Exit Sub
        For Each Item As ListViewItem In VST.fMainForm.lvwSession.Items
            If Item.Tag Is Chart Then Item.Text = Chart.Text
        Next
    End Sub

    ''' <summary>
    ''' CancelMDIChildClosing always ends equal to e.Cancel so the main form can tell whether this
    ''' child stayed open. Any exception also cancels the close.
    ''' </summary>
    Private Sub frmChart_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            VST.fMainForm.CancelMDIChildClosing = False
            If ChangeMade Then
                Select Case MsgBox(VST.mainres.GetString("save.modified") & """" & Me.Text.Replace("*", "") & """ ?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNoCancel)
                    Case MsgBoxResult.Yes
                        If Not SaveDocument() Then e.Cancel = True
                    Case MsgBoxResult.Cancel
                        e.Cancel = True
                End Select
            End If
        Catch ex As Exception
            e.Cancel = True
            VST.SetMessage(ex)
        Finally
            VST.fMainForm.CancelMDIChildClosing = e.Cancel
        End Try
    End Sub

    Private Sub frmChart_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        STAT.RemoveListViewItem(Me)
    End Sub

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub

End Class
