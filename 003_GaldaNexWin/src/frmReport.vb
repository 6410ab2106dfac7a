''' <summary>
''' Edits one report as a child document window: a rich text box whose toolbar tools edit, format,
''' zoom, find, save, import, export, mail and print its text. Toolbar events reach ToolClick and
''' ToolValueChanged, which act on rtfReport and then call SetChange, which sets ChangeMade, the
''' title's trailing asterisk and the summary's modified time. SelectionChanged works the other way,
''' copying the selection's font and alignment onto the toolbar with its events switched off so they
''' do not loop back. Saving and exporting both go through Save, which picks the format from the
''' extension, and Closing reads ChangeMade to ask before edits are lost. Printing draws the text
''' line by line over PrintPage calls, with m_PrintPos carrying the position from one page to the
''' next.
''' </summary>
Public Class frmReport

    ''' <summary>
    ''' True once the report has edits that are not saved; SetChange sets it, a successful Save
    ''' clears it, and Closing reads it to offer a save.
    ''' </summary>
    Public ChangeMade As Boolean
    Public IsLoading As Boolean = True
    ''' <summary>
    ''' Read by Resize: only WrapToWindow makes the right margin follow the form's width.
    ''' </summary>
    Public WordWrap As STAT.MarginWordWrap = STAT.MarginWordWrap.NoWrap
    Public LeftMargin As Integer
    Public rMargin As Integer
    Public lMargin As Integer
    Public tMargin As Integer
    Public bMargin As Integer
    Private mbUnload As Boolean

    ''' <summary>
    ''' The dialogs are fields rather than locals, so each keeps its settings, such as the last file
    ''' name, between uses.
    ''' </summary>
    Private WithEvents OpenFileDlg As New OpenFileDialog()
    Private WithEvents SaveFileDlg As New SaveFileDialog()
    Private WithEvents PageSetupDlg As New PageSetupDialog()
    Private WithEvents FontDlg As New FontDialog()
    Private m_HelpTopic As String = "index.html"
    ''' <summary>
    ''' One PageSettings object is shared by the page setup dialog, the print document's defaults
    ''' (both set in Load) and storedPageSettings.
    ''' </summary>
    Private m_PageSettings As New PageSettings()
    ''' <summary>
    ''' Its BeginPrint and PrintPage handlers below draw the report, both for the preview dialog and
    ''' for printing.
    ''' </summary>
    Private WithEvents pdoc As New PagePrintDocument()
    Private WithEvents ppd As New System.Windows.Forms.PrintPreviewDialog()

    Public Sub New()
        ' The base constructor is told that this document is a report.
        MyBase.New(Document.DocumentType.Report)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' In a French culture the toolbar layout is replaced by one stored as bytes in the main
        ' resources.
        If VST.MySystem.NeutralCulture = "fr" Then
            Dim strm As New System.IO.MemoryStream
            Dim bToolbar() As Byte = CType(VST.mainres.GetObject("toolbar.fr.report.dat"), Byte())
            strm.Write(bToolbar, 0, bToolbar.Length)
            ' The stream is rewound to position 0 after the write, so LoadFromBinary reads the
            ' bytes from the start rather than from the end.
            strm.Seek(0, IO.SeekOrigin.Begin)
            tlbChildManager.LoadFromBinary(strm)
        End If
    End Sub

    ''' <summary>
    ''' While a tool is active, the status bar shows its customizer description. Deactivation clears
    ''' it.
    ''' </summary>
    ''' <summary>
    ''' The page settings of this report, read and changed by frmPageSetup and the page setup command.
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


    Public Sub tlbChildManager_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tlbChildManager.ToolClick
        Try
            ' Mono's SelectionFont reads the selection length last set in code (Select, SelectionLength),
            ' not the one made with the keys or the mouse: the selection is set again before a format
            ' reads and sets the font, so the format, the toolbar and the next read see this selection.
            ' Select, as the length alone keeps Mono's anchor at the end of a selection made right to
            ' left and leaves a caret there; the toolbar, which holds the format asked for, is not
            ' synced to the selection in between. The length is the selected text's, as Mono's SelectionLength
            ' counts a line break twice.
            If e.Tool.Key.StartsWith("cbtFormat") Then RemoveHandler rtfReport.SelectionChanged, AddressOf rtfReport_SelectionChanged : rtfReport.Select(rtfReport.SelectionStart, rtfReport.SelectedText.Length) : AddHandler rtfReport.SelectionChanged, AddressOf rtfReport_SelectionChanged
            ' Keys that differ only by "Session" share a case, and the tests inside a case read the
            ' key stripped alike.
            Select Case e.Tool.Key.Replace("Session", "")
                ' Both keys build one mail whose subject is the title without its change mark: the
                ' recipient variant puts the report's text in the body, and the attachment variant
                ' attaches the report file.
                Case "mnuFileSendRecipient", "mnuFileSendAttachment"
                    Cursor.Current = Cursors.WaitCursor
                    Dim objMessage As New GaldaNex.Library.Email.Message
                    With objMessage
                        .Subject = Me.Text.Replace("*", "")
                        If e.Tool.Key.Replace("Session", "") = "mnuFileSendRecipient" Then
                            .Text = rtfReport.Text
                        Else
                            .Text = " "
                            ' A report already saved on disk is attached as it stands; otherwise
                            ' its boxed RTF is written to a temporary file named after the title,
                            ' e.g. a title "Report1*" gives "Report1.vst" in the temp folder.
                            If IO.File.Exists(Me.FileName) Then
                                .Attachments.Add(Me.FileName)
                            Else
                                Dim strFileName As String = IO.Path.GetTempPath & "\" & Me.Text.Replace("*", "") & ".vst"
                                Try
                                    IO.File.WriteAllText(strFileName, STAT.BoxRtf(rtfReport), System.Text.Encoding.ASCII)
                                Catch ex As Exception
                                    ' A failed write is raised as an email error, so the
                                    ' EmailException handler at the end of this method shows it.
                                    Throw New GaldaNex.Library.Email.EmailException(32011, New Exception(GaldaNex.Library.Email.VST.GetDescription(32011)))
                                End Try
                                .Attachments.Add(strFileName)
                            End If
                        End If
                        .Send()

                    End With
                ' The zoom dialog marks the report changed only when it closes with OK.
                Case "mnuViewZoom"
                    Cursor.Current = Cursors.WaitCursor
                    Dim fZoom As New frmZoom()
                    Cursor.Current = Cursors.WaitCursor
                    Select Case fZoom.ShowDialog()
                        Case DialogResult.OK
                            SetChange(True)
                    End Select
                    fZoom.Dispose()
                ' Zooming out moves one entry down the zoom list and zooming in moves one entry
                ' up, each stopping at the list's end. A typed value with no selected entry is
                ' first mapped to an index by STAT.GetZoomIndex. Val reads the leading number of
                ' the text, so "150%" becomes 150 and the zoom becomes 1.5.
                Case "mnuViewZoomOut"
                    Dim cboZoom As Infragistics.Win.UltraWinToolbars.ComboBoxTool = CType(tlbChildManager.Tools("mnuViewZoomFactor"), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
                    With cboZoom
                        If .SelectedIndex = -1 Then .SelectedIndex = STAT.GetZoomIndex(Val(.Text), cboZoom)
                        If .SelectedIndex + 1 < .ValueList.ValueListItems.Count Then .SelectedIndex = .SelectedIndex + 1
                        UpdateZoomText(CSng(Val(.Text)) / 100)
                    End With
                    SetChange(True)
                Case "mnuViewZoomIn"
                    Dim cboZoom As Infragistics.Win.UltraWinToolbars.ComboBoxTool = CType(tlbChildManager.Tools("mnuViewZoomFactor"), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
                    With cboZoom
                        If .SelectedIndex = -1 Then .SelectedIndex = STAT.GetZoomIndex(Val(.Text), cboZoom)
                        If .SelectedIndex > 0 Then .SelectedIndex = .SelectedIndex - 1
                        UpdateZoomText(CSng(Val(.Text)) / 100)
                    End With
                    SetChange(True)
                ' The properties dialog is given this report's file name and the report part; OK
                ' marks the report changed.
                Case "mnuFileProperties"
                    Cursor.Current = Cursors.WaitCursor
                    Dim fProperty As New frmFileProperty()
                    Cursor.Current = Cursors.WaitCursor
                    fProperty.FileName = Me.FileName
                    fProperty.Part = VST.DocumentPart.Report
                    Select Case fProperty.ShowDialog()
                        Case DialogResult.OK
                            SetChange(True)
                    End Select
                    fProperty.Dispose()
                Case "mnuFileSave"
                    SaveDocument()
                Case "mnuFileSaveAs"
                    SaveAsDocument()
                Case "mnuFileClose"
                    Me.Close()
                Case "mnuFileImport"
                    ImportDocument(sender)
                Case "mnuFileExport"
                    ExportDocument(sender)
                ' The dialog edits the report's shared page settings, and on OK its PageSettings
                ' becomes the stored one.
                Case "mnuFilePageSetup"
                    PageSetupDlg.PageSettings = m_PageSettings
                    If PageSetupDlg.ShowDialog = DialogResult.OK Then
                        m_PageSettings = PageSetupDlg.PageSettings
                    End If
                ' The document is named after the title without its change mark, and the preview
                ' dialog drives pdoc's print handlers to draw its pages.
                Case "mnuFilePreview"
                    pdoc.DocumentName = Me.Text.Replace("*", "")
                    ppd.Document = pdoc
                    ppd.ShowDialog()
                Case "mnuFilePrint"
                    PrintDocument()
                ' When the selection mixes fonts, SelectionFont is Nothing and the whole selection
                ' is given the font the toolbar shows. Otherwise only the bold flag changes,
                ' following the button's Checked state: unchecked removes it, checked adds it, and
                ' the name and size stay as they were.
                Case "cbtFormatBold"
                    If rtfReport.SelectionFont Is Nothing Then
                        rtfReport.SelectionFont = GetCurrentFontInfo()
                    Else
                        Select Case DirectCast(e.Tool, Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked
                            Case False
                                rtfReport.SelectionFont = New Font(rtfReport.SelectionFont, rtfReport.SelectionFont.Style And Not FontStyle.Bold)
                            Case True
                                rtfReport.SelectionFont = New Font(rtfReport.SelectionFont, rtfReport.SelectionFont.Style Or FontStyle.Bold)
                        End Select
                    End If
                ' Italic works as bold does: the toolbar's font for a mixed selection, otherwise
                ' the flag follows the button.
                Case "cbtFormatItalic"
                    If rtfReport.SelectionFont Is Nothing Then
                        rtfReport.SelectionFont = GetCurrentFontInfo()
                    Else
                        Select Case DirectCast(e.Tool, Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked
                            Case False
                                rtfReport.SelectionFont = New Font(rtfReport.SelectionFont, rtfReport.SelectionFont.Style And Not FontStyle.Italic)
                            Case True
                                rtfReport.SelectionFont = New Font(rtfReport.SelectionFont, rtfReport.SelectionFont.Style Or FontStyle.Italic)
                        End Select
                    End If
                ' Underline works as bold does: the toolbar's font for a mixed selection,
                ' otherwise the flag follows the button.
                Case "cbtFormatUnderline"
                    If rtfReport.SelectionFont Is Nothing Then
                        rtfReport.SelectionFont = GetCurrentFontInfo()
                    Else
                        Select Case DirectCast(e.Tool, Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked
                            Case False
                                rtfReport.SelectionFont = New Font(rtfReport.SelectionFont, rtfReport.SelectionFont.Style And Not FontStyle.Underline)
                            Case True
                                rtfReport.SelectionFont = New Font(rtfReport.SelectionFont, rtfReport.SelectionFont.Style Or FontStyle.Underline)
                        End Select
                    End If
                Case "cbtFormatLeft"
                    rtfReport.SelectionAlignment = HorizontalAlignment.Left
                Case "cbtFormatCenter"
                    rtfReport.SelectionAlignment = HorizontalAlignment.Center
                Case "cbtFormatRight"
                    rtfReport.SelectionAlignment = HorizontalAlignment.Right
                Case "mnuEditCut", "mnuEditCopy"
                    ' The clipboard is emptied through STAT before the selection is copied.
                    STAT.OpenClipboard(0)
                    STAT.EmptyClipboard()
                    STAT.CloseClipboard()
                    STAT.CopySelection(rtfReport)
                    ' StartsWith also matches the key's "Session" variant, so either Cut key
                    ' deletes the selection once it has been copied.
                    If e.Tool.Key.StartsWith("mnuEditCut") Then rtfReport.SelectedText = ""
                Case "mnuEditPaste"
                    rtfReport.Paste()
                ' Undo runs only while the box has something to undo; SelectionChanged enables the
                ' Undo tool to match.
                Case "mnuEditUndo"

                    If rtfReport.CanUndo Then
                        rtfReport.Undo()
                    End If
                ' The font dialog opens on the selection's font, and only OK applies its choice
                ' and marks the report changed.
                Case "mnuFormatFont", "mnuFormatFontName", "mnuFormatFontSize"
                    FontDlg.Font = rtfReport.SelectionFont
                    Dim result As DialogResult = FontDlg.ShowDialog()
                    If result = DialogResult.OK Then
                        rtfReport.SelectionFont = FontDlg.Font
                        SetChange(True)
                    End If
                ' With nothing selected, one character after the caret is erased. If that selects
                ' no text, as happens before a line break that Mono's SelectionLength counts
                ' twice, the length grows to 2 so the whole break is removed.
                Case "mnuEditErase"
                    With rtfReport
                        If .SelectionLength = 0 Then
                            .SelectionLength = 1
                            If .SelectedText = "" Then
                                .SelectionLength = 2
                            End If
                        End If
                        .SelectedText = ""
                    End With
                ' With nothing selected, Delete removes the one character after the caret.
                Case "mnuEditDelete"
                    Cursor.Current = Cursors.WaitCursor
                    rtfReport.SuspendLayout()
                    If rtfReport.SelectionLength = 0 Then
                        rtfReport.SelectionLength = 1
                    End If
                    rtfReport.ResumeLayout()
                    ' Mono's SelectedRtf = "" throws (NullReferenceException placing the caret) when the
                    ' whole text is selected; SelectedText = "" deletes the selection alike.
                    rtfReport.SelectedText = ""
                Case "mnuEditSelAll"
                    rtfReport.SelectAll()
                ' Both keys open the shared find form in find or replace mode; InitializeFind is
                ' called after the mode is set and before the form is shown.
                Case "mnuEditFind", "mnuEditFindReplace"
                    Cursor.Current = Cursors.WaitCursor
                    With VST.fFindForm
                        If e.Tool.Key.Replace("Session", "") = "mnuEditFind" Then
                            .mAction = STAT.ActionFind.vstFind
                        End If
                        If e.Tool.Key.Replace("Session", "") = "mnuEditFindReplace" Then
                            .mAction = STAT.ActionFind.vstReplace
                        End If
                        .InitializeFind()
                        .ShowDialog()
                    End With
                ' Find Next searches again straight away through the form's Next button once a
                ' search string is in the history list; with an empty history it opens the find
                ' form instead.
                Case "mnuEditFindNext"
                    Cursor.Current = Cursors.WaitCursor
                    With VST.fFindForm
                        .mAction = STAT.ActionFind.vstFind
                        .InitializeFind()
                        If VST.FindOption.alMRUFind.Count = 0 Then
                            .ShowDialog()
                        Else
                            .cmdNext_Click(Nothing, Nothing)
                        End If
                    End With
                    Cursor.Current = Cursors.Default
                Case "mnuEditOutDown"
                    ' When a marker is selected, move past it so that Find returns the next
                    ' marker, which is then selected (Mono's Find does not select it). If none
                    ' follows, Find returns -1 and the selection stays as it was.
                    If rtfReport.SelectedText = "¤" Then
                        With rtfReport
                            .SelectionStart = .SelectionStart + 1
                        End With
                    End If
                    Dim pos As Integer = rtfReport.Find("¤", rtfReport.SelectionStart, RichTextBoxFinds.None)
                    If pos <> -1 Then rtfReport.Select(pos, 1)
                ' Steps back to the nearest ¤ marker at or before the caret, first stepping one
                ' place back when a marker is already selected. The loop keeps searching forward
                ' while the marker found is not past FirstPos, so StartPos - 1 ends on the last
                ' marker before it. E.g. in "a¤bc¤de", with markers at 1 and 4 and the caret at 6,
                ' the loop finds 1, then 4, then -1, and selects position 4. When no marker comes
                ' before, position 0 is selected.
                Case "mnuEditOutUp"
                    If rtfReport.SelectionStart = 0 Then Exit Sub
                    If rtfReport.SelectedText = "¤" Then
                        With rtfReport
                            .SelectionStart = .SelectionStart - 1
                        End With
                    End If
                    Dim StartPos, pos, FirstPos As Integer
                    FirstPos = rtfReport.SelectionStart
                    Do
                        StartPos = pos + 1
                        pos = rtfReport.Find("¤", StartPos, RichTextBoxFinds.NoHighlight)
                    Loop While pos <= FirstPos And Not pos = -1
                    rtfReport.SelectionStart = StartPos - 1
                    rtfReport.SelectionLength = 1
                ' Selects the text between the markers around the caret. StartPos ends one past
                ' the nearest marker before the caret, and EndPos is the next marker from the
                ' caret, or the end of the text when none follows. E.g. in "a¤bc¤de" with the
                ' caret at 3, StartPos is 2 and EndPos is 4, so "bc" is selected.
                Case "mnuEditSelectOutput"
                    If rtfReport.SelectionStart = 0 Then Exit Sub
                    If rtfReport.SelectedText = "¤" Then
                        With rtfReport
                            .SelectionStart = .SelectionStart - 1
                        End With
                    End If
                    Dim StartPos, pos, FirstPos As Integer
                    FirstPos = rtfReport.SelectionStart
                    Do
                        StartPos = pos + 1
                        pos = rtfReport.Find("¤", StartPos, RichTextBoxFinds.NoHighlight)
                    Loop While pos <= FirstPos And Not pos = -1
                    Dim EndPos As Integer

                    EndPos = rtfReport.Find("¤", rtfReport.SelectionStart, RichTextBoxFinds.NoHighlight)
                    If EndPos = -1 Then EndPos = rtfReport.TextLength
                    rtfReport.SelectionStart = StartPos
                    rtfReport.SelectionLength = EndPos - StartPos
                ' The color picker's current color is applied to the selection on a click, and the
                ' report is marked changed.
                Case "mnuFormatFontColor"
                    Dim cbt As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupColorPickerTool)
                    rtfReport.SelectionColor = cbt.SelectedColor
                    SetChange(True)
                ' The document properties dialog is given the report only when the call's sender
                ' is itself a report.
                Case "mnuFormatDocument"
                    Cursor.Current = Cursors.WaitCursor
                    Dim fProperty As New frmReportProperty()
                    If TypeOf (sender) Is frmReport Then fProperty.Report = CType(sender, frmReport)
                    fProperty.ShowDialog()
                    fProperty.Dispose()
                    fProperty = Nothing
            End Select
            ' A format raises no TextChanged on Mono: the report is marked changed here. In a report with
            ' inserted RTF, Mono's caret keeps the line's pieces from before the format, and End, Return
            ' then break the line's painting (LineTag.X out of range): the selection is set again.
            If e.Tool.Key.StartsWith("cbtFormat") Then rtfReport.Select(rtfReport.SelectionStart, rtfReport.SelectedText.Length) : rtfReport_SelectionChanged(Nothing, Nothing) : SetChange(True)
        Catch ex As GaldaNex.Library.Email.EmailException
            ' An email error with ErrorID 32001 is passed over in silence; any other email error
            ' is shown in a message box and passed to VST.SetMessage.
            If ex.ErrorID <> 32001 Then
                MsgBox(ex.Message, MsgBoxStyle.Exclamation)
                VST.SetMessage(ex)
            End If
        Catch ex As Exception
            VST.SetMessage(ex)
        Finally
            ' Runs on every path, so the wait cursor set by any case is always put back.
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub tlbChildManager_ToolValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles tlbChildManager.ToolValueChanged
        Try
            ' Mono: as in ToolClick, the format, the toolbar and the next SelectionFont read see this selection.
            If e.Tool.Key.StartsWith("mnuFormatFont") Then RemoveHandler rtfReport.SelectionChanged, AddressOf rtfReport_SelectionChanged : rtfReport.Select(rtfReport.SelectionStart, rtfReport.SelectedText.Length) : AddHandler rtfReport.SelectionChanged, AddressOf rtfReport_SelectionChanged
            ' Unlike ToolClick, the key is matched as it stands, with no "Session" stripped.
            Select Case e.Tool.Key
                Case "mnuFormatFontColor"
                    Dim cbt As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.PopupColorPickerTool)
                    rtfReport.SelectionColor = cbt.SelectedColor
                Case "mnuFormatFontName"
                    Dim cbt As Infragistics.Win.UltraWinToolbars.FontListTool = CType(e.Tool, Infragistics.Win.UltraWinToolbars.FontListTool)
                    ' A new font name keeps the selection's size and style.
                    rtfReport.SelectionFont = New Font(cbt.Text, rtfReport.SelectionFont.Size, rtfReport.SelectionFont.Style)
                Case "mnuFormatFontSize"
                    ' The size is read from the toolbar's size combo, and Val parses its text,
                    ' e.g. "12.5" gives 12.5; the name and style stay.
                    Dim cbt As Infragistics.Win.UltraWinToolbars.ComboBoxTool = CType(Me.tlbChildManager.Tools("mnuFormatFontSize"), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
                    rtfReport.SelectionFont = New Font(rtfReport.SelectionFont.Name, CSng(Val(cbt.Text)), rtfReport.SelectionFont.Style)
            End Select
            ' Mono: as in ToolClick, the selection is set again after the format.
            If e.Tool.Key.StartsWith("mnuFormatFont") Then rtfReport.Select(rtfReport.SelectionStart, rtfReport.SelectedText.Length) : rtfReport_SelectionChanged(Nothing, Nothing) : SetChange(True)
        Catch ex As Exception
            VST.SetMessage(ex)
        End Try
    End Sub

    Private Sub tlbChildManager_AfterToolCloseup(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolDropdownEventArgs) Handles tlbChildManager.AfterToolCloseup
        Select Case e.Tool.Key
            ' Once a font or color drop-down closes, focus goes back to the text so typing carries
            ' on in the report.
            Case "mnuFormatFontColor", "mnuFormatFontName", "mnuFormatFontSize"
                rtfReport.Focus()
            Case "mnuViewZoomFactor"
                ' The zoom is applied only when the typed or chosen value differs from the current
                ' one and lies in range.
                If UpdateZoomText(CSng(Val(CType(e.Tool, Infragistics.Win.UltraWinToolbars.ComboBoxTool).Text)) / 100) Then SetChange(True)
        End Select
    End Sub

    Private Sub tlbChildManager_ToolKeyPress(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolKeyPressEventArgs) Handles tlbChildManager.ToolKeyPress
        ' Enter (character 13) in any tool returns focus to the text and marks the report changed;
        ' only in the zoom combo does it also apply the typed zoom.
        If e.KeyChar = Chr(13) Then
            Select Case e.Tool.Key
                Case "mnuViewZoomFactor"
                    UpdateZoomText(CSng(Val(CType(e.Tool, Infragistics.Win.UltraWinToolbars.ComboBoxTool).Text)) / 100)
            End Select
            rtfReport.Focus()
            SetChange(True)
        End If
    End Sub

    ''' <summary>
    ''' Saves to the report's own file name, or, for a report that has never been saved, asks for
    ''' one through SaveAsDocument. Returns True only when the file is written; a bad extension or a
    ''' failure shows an error box and returns False.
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
        ' OverwritePrompt makes the dialog ask before it replaces an existing file. The filter
        ' offers the report format first, then RTF and plain text.
        With SaveFileDlg
            .OverwritePrompt = True
            .Filter = VST.mainres.GetString("filter.vsr", System.Threading.Thread.CurrentThread.CurrentUICulture) & "|" & _
                      VST.mainres.GetString("filter.rtf", System.Threading.Thread.CurrentThread.CurrentUICulture) & "|" & _
                      VST.mainres.GetString("filter.txt", System.Threading.Thread.CurrentThread.CurrentUICulture)
            ' For a report already on disk the dialog opens in its folder with its name and no
            ' extension, so the filter picked in the dialog sets the extension.
            If System.IO.File.Exists(Me.FileName) Then .FileName = System.IO.Path.GetDirectoryName(Me.FileName) & "\" & System.IO.Path.GetFileNameWithoutExtension(Me.FileName)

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
    ''' Writes the report in the format its extension names: .vsr through SaveXML, .rtf as the boxed
    ''' RTF in ASCII, .txt as plain text. Any other extension gives BadExtension. The "*" that
    ''' SetChange adds to titles is removed from the name first. fReport lets an export write
    ''' another report's text, and update False leaves the report's name, title and change state as
    ''' they are.
    ''' </summary>
    Private Function Save(ByVal FileName As String, Optional ByVal update As Boolean = True, Optional ByVal fReport As frmReport = Nothing) As VST.VSTResult
        FileName = FileName.Replace("*", "")
        Dim fi As New System.IO.FileInfo(FileName)
        ' Any format other than .vsr asks for confirmation first, and a No gives Cancel before
        ' anything is written.
        If fi.Extension.ToLower <> ".vsr" Then
            If MsgBox(fi.Name & VST.mainres.GetString("save.export").Replace("\n", vbNewLine), MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Return VST.VSTResult.Cancel
            End If
        End If
        If fReport Is Nothing Then fReport = Me
        Try
            Cursor.Current = Cursors.WaitCursor
            VST.SetStatusBarMsg(VST.mainres.GetString("save.proceeding") & fi.Name & " ....")
            Select Case fi.Extension.ToLower
                Case ".vsr"
                    If Not fReport.SaveXML(FileName) Then
                        Return VST.VSTResult.Abort
                    End If
                Case ".rtf"
                    IO.File.WriteAllText(FileName, STAT.BoxRtf(fReport.rtfReport), System.Text.Encoding.ASCII)
                Case ".txt"
                    fReport.rtfReport.SaveFile(FileName, RichTextBoxStreamType.PlainText)
                Case Else
                    Return VST.VSTResult.BadExtension
            End Select
            ' Only a real save moves the report to its new file: it goes on the recently used
            ' list, its title becomes the file name without the change mark, and it counts as
            ' unchanged.
            If update Then
                VST.fMainForm.UpdateMRUList(FileName)
                ChangeMade = False
                fReport.HasFileName = True
                fReport.Text = fi.Name
                fReport.FileName = FileName
                fReport.Summary.Modified = Date.Now
            End If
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
    ''' Writes an XML file with one VSTReport element. Its Bytes attribute holds the length of the
    ''' boxed RTF in ASCII bytes, its text holds those bytes in BinHex, two hex digits per byte
    ''' (e.g. 1200 bytes give 2400 characters), and the summary's XML is copied in after them as a
    ''' child. On an exception the message is passed to VST.SetMessage and the function ends with no
    ''' Return, so it gives False.
    ''' </summary>
    Private Function SaveXML(ByVal FileName As String) As Boolean
        Try
            ' The summary's XML string is read as an element fragment, so WriteNode can copy it
            ' whole into the new document.
            Dim docReader As New Xml.XmlTextReader(Me.Summary.ToXML(True), Xml.XmlNodeType.Element, Nothing)
            Dim writer As New System.Xml.XmlTextWriter(FileName, System.Text.Encoding.UTF8)
            With writer
                .Formatting = Xml.Formatting.Indented
                .WriteStartDocument()
            End With
            Dim bRTF() As Byte = System.Text.Encoding.ASCII.GetBytes(STAT.BoxRtf(Me.rtfReport))

            With writer
                .WriteStartElement("VSTReport")
                .WriteAttributeString("Bytes", bRTF.Length.ToString)
                .WriteBinHex(bRTF, 0, bRTF.Length)
                .WriteNode(docReader, True)
                .WriteEndElement()

                .WriteEndDocument()
                .Close()
            End With
            Return True
        Catch ex As Exception
            VST.SetMessage(ex)
        End Try
    End Function

    ''' <summary>
    ''' Writes a report, this one or a report passed as sender, to an RTF or text file without
    ''' making that file the report's own (Save is called with update False). Returns OK when
    ''' written, Cancel when the dialog or the format confirmation is declined, and No on an error.
    ''' </summary>
    Private Function ExportDocument(Optional ByVal sender As Object = Nothing) As DialogResult
        Dim fReport As frmReport = Me
        If TypeOf (sender) Is frmReport Then fReport = CType(sender, frmReport)
        Try
            With SaveFileDlg
                .OverwritePrompt = True
                .Filter = VST.mainres.GetString("filter.rtf", System.Threading.Thread.CurrentThread.CurrentUICulture) & "|" & _
                          VST.mainres.GetString("filter.txt", System.Threading.Thread.CurrentThread.CurrentUICulture)
                If System.IO.File.Exists(fReport.FileName) Then .FileName = System.IO.Path.GetDirectoryName(fReport.FileName) & "\" & System.IO.Path.GetFileNameWithoutExtension(fReport.FileName)
                .Title = VST.mainres.GetString("file.export")
                If .ShowDialog = DialogResult.OK Then
                    Select Case Save(.FileName, False, fReport)
                        Case VST.VSTResult.OK
                            Return DialogResult.OK
                        Case VST.VSTResult.Cancel
                            Return DialogResult.Cancel
                        Case VST.VSTResult.BadExtension
                            MsgBox(VST.mainres.GetString("save.error.ext"), MsgBoxStyle.Critical)
                        Case Else
                            MsgBox(VST.mainres.GetString("save.error"), MsgBoxStyle.Critical)
                    End Select
                    Return DialogResult.No
                Else
                    Return DialogResult.Cancel
                End If
            End With
        Catch ex As Exception
            VST.SetMessage(ex)
            Return DialogResult.No
        End Try
    End Function

    ''' <summary>
    ''' Appends an RTF or text file to the end of a report, this one or a report passed as sender.
    ''' The file is loaded into a temporary RichTextBox, which the Using block disposes, so both
    ''' formats pass through STAT.BoxRtf before insertion. Returns OK when inserted, Cancel when the
    ''' dialog is cancelled, and No on an error.
    ''' </summary>
    Private Function ImportDocument(Optional ByVal sender As Object = Nothing) As DialogResult
        Dim fReport As frmReport = Me
        Try
            If TypeOf (sender) Is frmReport Then fReport = CType(sender, frmReport)
            With OpenFileDlg
                .ShowHelp = True
                .Title = VST.mainres.GetString("file.import")
                .ShowReadOnly = True
                .CheckFileExists = True
                .CheckPathExists = True
                .Filter = VST.mainres.GetString("filter.rtf", System.Threading.Thread.CurrentThread.CurrentUICulture) & "|" & _
                          VST.mainres.GetString("filter.txt", System.Threading.Thread.CurrentThread.CurrentUICulture)

                If .ShowDialog() = DialogResult.OK Then
                    Using rtf As New System.Windows.Forms.RichTextBox()
                    If System.IO.Path.GetExtension(.FileName).ToLower = ".rtf" Then
                        rtf.LoadFile(.FileName, RichTextBoxStreamType.RichText)
                    Else
                        rtf.LoadFile(.FileName, RichTextBoxStreamType.PlainText)
                    End If
                    ' Rtf.Length is at least the text's length, so the caret lands at the end and
                    ' the imported text is added after the existing report.
                    fReport.rtfReport.SelectionStart = fReport.rtfReport.Rtf.Length
                    fReport.rtfReport.SelectedRtf = STAT.BoxRtf(rtf)
                    fReport.SetChange(True)
                    Return DialogResult.OK
                    End Using
                End If
            End With
            Return DialogResult.Cancel
        Catch ex As Exception
            VST.SetMessage(ex)
            Return DialogResult.No
        End Try
    End Function

    ''' <summary>
    ''' Shows the print dialog for pdoc and prints on OK, returning True; when the dialog is
    ''' cancelled the function ends with no Return and gives False.
    ''' </summary>
    Private Function PrintDocument() As Boolean
        Dim dlg As New PrintDialog()
        pdoc.DocumentName = Me.Text.Replace("*", "")
        dlg.Document = pdoc
        ' Mono's print to file is given no file name and ends the program: the dialog does not offer it.
        dlg.AllowPrintToFile = False
        If dlg.ShowDialog = DialogResult.OK Then
            ' Mono's preview leaves its own print controller on the document: the print sets the
            ' standard one back.
            pdoc.PrintController = New System.Drawing.Printing.StandardPrintController()
            pdoc.Print()
            Return True
        End If
    End Function

    ' The report prints as plain text, each line in the font of its first character, line by line
    ' from the page margins' top left (lines are not wrapped); m_PrintPos is the first line of the next page.
    Private m_PrintPos As Integer

    Private Sub pdoc_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles pdoc.BeginPrint
        ' Each print or preview run starts again from the first line, because PrintPage carries
        ' m_PrintPos on from page to page.
        m_PrintPos = 0
    End Sub

    Private Sub pdoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pdoc.PrintPage
        ' Mono's Lines misses line feeds after text inserted through SelectedRtf ("\n¤" in one
        ' entry): the text is split on them.
        Dim strLines() As String = rtfReport.Text.Split(ControlChars.Lf)
        ' Mono's print (not its preview) draws display units as points on the printer's page: they
        ' are scaled back to hundredths of an inch. It sizes text 4/3 of its font: fonts are drawn
        ' 0.75 / 0.72 of their size on that page, so that they print at their own size.
        Dim fontScale As Single = 1
        If System.Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Not pdoc.PrintController.IsPreview Then e.Graphics.Transform = New Drawing2D.Matrix(0.72F, 0, 0, 0.72F, 0, 0) : fontScale = 0.75F / 0.72F
        ' Lines are placed in page units (hundredths of an inch), starting at the top margin.
        Dim y As Single = e.MarginBounds.Top
        Dim fmt As New StringFormat(StringFormatFlags.NoWrap)
        ' A tab stop every 50 units places tabs half an inch apart.
        fmt.SetTabStops(0, New Single() {50})
        ' Mono's SelectionLength counts a line break in the selection twice: the text is measured.
        Dim selStart As Integer = rtfReport.SelectionStart, selLength As Integer = rtfReport.SelectedText.Length
        Dim pos As Integer = strLines.Take(m_PrintPos).Sum(Function(s) s.Length + 1)
        Do While m_PrintPos < strLines.Length
            ' A last line after a final line feed, or an empty report's, has no character to select.
            If pos < rtfReport.TextLength Then rtfReport.Select(pos, 1)
            Dim lineFont As Font = If(rtfReport.SelectionFont, rtfReport.Font)
            ' A resolution of 100 gives the line height in hundredths of an inch, the same units
            ' as the margins.
            Dim sHeight As Single = lineFont.GetHeight(100)
            ' A line that does not fit ends the page, except the first line on a page, which
            ' always prints, so a line taller than the page cannot leave every later page empty.
            If y > e.MarginBounds.Top AndAlso y + sHeight > e.MarginBounds.Bottom Then Exit Do
            e.Graphics.DrawString(strLines(m_PrintPos), New Font(lineFont.FontFamily, lineFont.Size * fontScale, lineFont.Style), Brushes.Black, e.MarginBounds.Left, y, fmt)
            pos += strLines(m_PrintPos).Length + 1
            m_PrintPos += 1
            y += sHeight
        Loop
        ' Mono's Select moves the start with the length set last: a selection of 1 moved to the end
        ' runs past an empty last line, where SelectionFont (read on SelectionChanged) fails.
        rtfReport.SelectionLength = 0
        rtfReport.Select(selStart, selLength)
        ' More pages follow while lines remain, and the next PrintPage call resumes at m_PrintPos.
        e.HasMorePages = m_PrintPos < strLines.Length
    End Sub

    ''' <summary>
    ''' Sets the text box to fill the form with both scroll bars always shown, attaches the
    ''' toolbar's context menu to it, and makes landscape the default page layout for both page
    ''' setup and printing.
    ''' </summary>
    Private Sub frmReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With rtfReport
            .Dock = DockStyle.Fill
            .ScrollBars = RichTextBoxScrollBars.ForcedBoth
        End With
        tlbChildManager.SetContextMenuUltra(rtfReport, "mnuEditContext")
        With m_PageSettings
            .Landscape = True
        End With
        PageSetupDlg.PageSettings = m_PageSettings
        pdoc.DefaultPageSettings = m_PageSettings
    End Sub

    Private Sub frmReport_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            ' The flag is cleared first and set to this form's answer in Finally, so the main form
            ' learns whether this child stopped the close, even after an error.
            VST.fMainForm.CancelMDIChildClosing = False
            If ChangeMade Then
                ' Yes saves, and closing stops if the save fails or is cancelled; Cancel keeps the
                ' form open; No closes without saving.
                Select Case MsgBox(VST.mainres.GetString("save.modified") & """" & Me.Text.Replace("*", "") & """ ?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNoCancel)
                    Case MsgBoxResult.Yes
                        If Not SaveDocument() Then e.Cancel = True
                    Case MsgBoxResult.Cancel
                        e.Cancel = True
                End Select
            Else
                ' An unchanged report whose file is not in the report format still asks for
                ' confirmation, as Save does for such formats, and a No keeps the form open.
                If IO.File.Exists(Me.FileName) AndAlso IO.Path.GetExtension(Me.FileName).ToLower <> ".vsr" Then
                    If MsgBox(IO.Path.GetFileName(Me.FileName) & VST.mainres.GetString("save.export").Replace("\n", vbNewLine), MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        e.Cancel = True
                    End If
                End If
            End If
        Catch ex As Exception
            e.Cancel = True
            VST.SetMessage(ex)
        Finally
            VST.fMainForm.CancelMDIChildClosing = e.Cancel
        End Try
    End Sub

    Private Sub frmReport_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Once the form has closed, STAT.RemoveListViewItem is called with this form.
        STAT.RemoveListViewItem(Me)
    End Sub

    Private Sub frmReport_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        If WordWrap = STAT.MarginWordWrap.WrapToWindow Then
            ' The right margin follows the form's width less 40 pixels, so lines wrap at the
            ' window edge as it is resized.
            rtfReport.RightMargin = Me.Width - 40
        End If
    End Sub

    ''' <summary>
    ''' Every edit of the text marks the report changed.
    ''' </summary>
    Private Sub rtfReport_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtfReport.TextChanged
        SetChange(True)
    End Sub

    Private Sub rtfReport_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rtfReport.SelectionChanged
        ' ToolValueChanged, ToolKeyPress and ToolClick are switched off while the toolbar is synced to
        ' the selection. Otherwise setting the font name or size text, or a style button's Checked,
        ' would fire the handlers and restyle the selection. All are switched back on at the end.
        Me.tlbChildManager.EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.ToolValueChanged, False)
        Me.tlbChildManager.EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.ToolKeyPress, False)
        Me.tlbChildManager.EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.ToolClick, False)
        Dim combFormatFontSize As Infragistics.Win.UltraWinToolbars.ComboBoxTool
        Dim cbtFormatFontName As Infragistics.Win.UltraWinToolbars.FontListTool
        Dim btnTool As Infragistics.Win.UltraWinToolbars.StateButtonTool
        ' While the selection length last set in code (a format, a Select) is above 0, Mono's
        ' SelectionFont reads past the end of an empty line (NullReferenceException): a caret alone
        ' on an empty line sets it to 0. The line is read from Text: Mono's Lines can throw after an
        ' RTF insert.
        If rtfReport.SelectionLength = 0 Then
            Dim caret As Integer = rtfReport.SelectionStart, reportText As String = rtfReport.Text
            If (caret = 0 OrElse reportText(caret - 1) = vbLf) AndAlso (caret >= reportText.Length OrElse reportText(caret) = vbLf) Then rtfReport.SelectionLength = 0
        End If
        ' SelectionFont is Nothing when the selection mixes fonts; the style buttons and the font
        ' name and size boxes then keep their last values.
        If Not rtfReport.SelectionFont Is Nothing Then
            btnTool = CType(Me.tlbChildManager.Tools("cbtFormatBold"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
            btnTool.Checked = rtfReport.SelectionFont.Bold

            btnTool = CType(Me.tlbChildManager.Tools("cbtFormatItalic"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
            btnTool.Checked = rtfReport.SelectionFont.Italic

            btnTool = CType(Me.tlbChildManager.Tools("cbtFormatUnderline"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
            btnTool.Checked = rtfReport.SelectionFont.Underline

            cbtFormatFontName = CType(Me.tlbChildManager.Tools("mnuFormatFontName"), Infragistics.Win.UltraWinToolbars.FontListTool)
            cbtFormatFontName.Text = rtfReport.SelectionFont.Name

            combFormatFontSize = CType(Me.tlbChildManager.Tools("mnuFormatFontSize"), Infragistics.Win.UltraWinToolbars.ComboBoxTool)
            combFormatFontSize.Text = rtfReport.SelectionFont.Size.ToString
        End If
        Select Case rtfReport.SelectionAlignment
            Case HorizontalAlignment.Left
                btnTool = CType(Me.tlbChildManager.Tools("cbtFormatLeft"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
            Case HorizontalAlignment.Center
                btnTool = CType(Me.tlbChildManager.Tools("cbtFormatCenter"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
            Case HorizontalAlignment.Right
                btnTool = CType(Me.tlbChildManager.Tools("cbtFormatRight"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
        End Select
        ' The button for the selection's alignment is checked.
        btnTool.Checked = True

        Me.tlbChildManager.Tools("mnuEditUndo").SharedProps.Enabled = rtfReport.CanUndo
        Me.tlbChildManager.EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.ToolValueChanged, True)
        Me.tlbChildManager.EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.ToolKeyPress, True)
        Me.tlbChildManager.EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.ToolbarEventIds.ToolClick, True)
    End Sub

    ''' <summary>
    ''' Builds a font from the toolbar's state: the name box, the size box (e.g. "10" gives 10
    ''' points), and each style button that is checked. Used when a mixed selection has no single
    ''' SelectionFont.
    ''' </summary>
    Private Function GetCurrentFontInfo() As Font
        Dim style As FontStyle = 0
        Dim FontIsBoldToggle As Infragistics.Win.UltraWinToolbars.StateButtonTool = CType(Me.tlbChildManager.Tools("cbtFormatBold"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
        If FontIsBoldToggle.Checked Then style = style Or FontStyle.Bold

        Dim FontIsItalicToggle As Infragistics.Win.UltraWinToolbars.StateButtonTool = CType(Me.tlbChildManager.Tools("cbtFormatItalic"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
        If FontIsItalicToggle.Checked Then style = style Or FontStyle.Italic

        Dim FontIsUnderlineToggle As Infragistics.Win.UltraWinToolbars.StateButtonTool = CType(Me.tlbChildManager.Tools("cbtFormatUnderline"), Infragistics.Win.UltraWinToolbars.StateButtonTool)
        If FontIsUnderlineToggle.Checked Then style = style Or FontStyle.Underline

        Dim cbtFormatFontName As Infragistics.Win.UltraWinToolbars.FontListTool = CType(Me.tlbChildManager.Tools("mnuFormatFontName"), Infragistics.Win.UltraWinToolbars.FontListTool)

        Dim combFormatFontSize As Infragistics.Win.UltraWinToolbars.ComboBoxTool = CType(Me.tlbChildManager.Tools("mnuFormatFontSize"), Infragistics.Win.UltraWinToolbars.ComboBoxTool)

        Dim NewFont As New Font(cbtFormatFontName.Text, CSng(combFormatFontSize.Text), style)
        Return NewFont
    End Function

    ''' <summary>
    ''' Marks the report changed or unchanged. The asterisk is removed before one is added, so the
    ''' title carries at most one, e.g. "Report1" and "Report1*" both become "Report1*". A change
    ''' also sets the summary's modified time.
    ''' </summary>
    Public Function SetChange(ByVal Change As Boolean) As Boolean
        ChangeMade = Change
        If Change Then
            Me.Text = Me.Text.Replace("*", "") & "*"
            Me.Summary.Modified = Date.Now
        Else
            Me.Text = Me.Text.Replace("*", "")
        End If
    End Function

    Public Function UpdateZoomText() As Boolean
        ' Shows the box's current zoom as a whole percent in the zoom combo, without changing the
        ' zoom.
        CType(tlbChildManager.Tools("mnuViewZoomFactor"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).Text = FormatPercent(rtfReport.ZoomFactor, 0)
    End Function

    ''' <summary>
    ''' Applies a zoom factor where 1 is 100%. Returns False with nothing changed when the factor
    ''' equals the current one, and also when it lies outside 0.1 to 9, after a message; e.g. 1000%
    ''' gives 10, which is refused. Otherwise it returns True and marks the report changed.
    ''' </summary>
    Public Function UpdateZoomText(ByVal ZoomFactor As Single) As Boolean
        If rtfReport.ZoomFactor = ZoomFactor Then
            Return False
        ElseIf ZoomFactor < 0.1F Or ZoomFactor > 9 Then
            MsgBox(VST.mainres.GetString("zoom.overflow"), MsgBoxStyle.Critical)
            Return False
        Else
            With Me.tlbChildManager
                ' All toolbar events are off while the combo's text is written, so that write does
                ' not come back into the zoom handlers.
                .EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.EventGroups.AllEvents, False)
                rtfReport.ZoomFactor = ZoomFactor
                CType(.Tools("mnuViewZoomFactor"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).Text = FormatPercent(rtfReport.ZoomFactor, 0)
                .EventManager.SetEnabled(Infragistics.Win.UltraWinToolbars.EventGroups.AllEvents, True)
            End With
            SetChange(True)
            Return True
        End If
    End Function

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Marking the request handled keeps it from going on to the parent form, so only this
        ' report's help topic opens.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub

End Class
