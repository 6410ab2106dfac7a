' Shows the application's settings in an options dialog and writes the edited values back to the
' shared VST settings when the user confirms. Load fills the event, culture, language and startup
' lists, then InitializeOptions copies each VST option into its control. OK runs ApplyOptions,
' which copies the controls back, switches thread cultures and refreshes the main form. Event
' sound choices are edited directly on the XEvent list items, and the m_Loading flag, cleared on
' Activated, keeps the list and path handlers from reacting while the form is being filled. Reset
' deletes the stored registry section and templates folder, then reloads the options.
Option Strict On
Option Explicit On
Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form


   'Formulaire charg
    Private Sub frmOptions_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        System.Windows.Forms.Cursor.Current = Cursors.Default
        ' Activated fires after Load, so clearing the flag here lets the item-check, selection and
        ' path handlers start reacting only once the dialog is shown.
        m_Loading = False

    End Sub
    Private Sub frmOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        STAT.Windows9XCheckedListBox(Me)

        ' DisplayMember names the property each list shows: EnglishName for the CultureInfo items
        ' and Text for the XEvent and XData items.
        Me.lstEvent.DisplayMember = "Text"
        Me.lstCulture.DisplayMember = "EnglishName"
        Me.cboLanguage.DisplayMember = "EnglishName"
        Me.cboVSTStart.DisplayMember = "Text"
        ' The culture list is built on first use only, then shared through STAT.CultureInfos.
        If STAT.CultureInfoActivated = False Then STAT.InitializeCultureInfo()
        Me.lstCulture.Items.AddRange(STAT.CultureInfos.ToArray())
        ' Only two UI languages are offered; if the current UI culture matches neither,
        ' InitializeOptions leaves the combo unselected and ApplyOptions skips the language
        ' change.
        Me.cboLanguage.Items.Add(New Globalization.CultureInfo("en-US"))
        Me.cboLanguage.Items.Add(New Globalization.CultureInfo("fr-FR"))

        With Me.cboVSTStart
            ' Items are added in the order that InitializeOptions relies on, because it uses
            ' CInt(optVSTStart) as the index, while ApplyOptions reads the enum back from
            ' XData.Data.
            .Items.Add(New XData(VST.VSTStart.EmptyEnvironment, Me.localres.GetString("start.emptyenvironment")))
            .Items.Add(New XData(VST.VSTStart.NewEmptyDataBook, Me.localres.GetString("start.newemptydatabook")))
            .Items.Add(New XData(VST.VSTStart.RestoreLatestSession, Me.localres.GetString("start.restorelatestsession")))
            ' Index 2 is only a default; InitializeOptions overwrites it with the stored setting.
            .SelectedIndex = 2
        End With
        If STAT.EventActivated = False Then STAT.InitializedEvent()
        With Me.lstEvent
            For Each Event1 As XEvent In STAT.Events
                ' Items.Add returns the new item's index, which SetItemChecked uses to show the
                ' event's Selected state; the ItemCheck this raises is ignored while m_Loading is
                ' set.
                .SetItemChecked(.Items.Add(Event1), Event1.Selected)
            Next
        End With
        'Settings, parameters
        InitializeOptions()

    End Sub

#Region "Button"
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' When ApplyOptions returns False the dialog stays open and nothing else is done.
        If ApplyOptions() = False Then
            Exit Sub
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click
        Dim Response As MsgBoxResult
        ' Only Cancel aborts; OK goes on to delete the stored settings.
        Response = MsgBox("Delete GaldaNex registry settings and templates folder", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question)
        If Response = MsgBoxResult.Cancel Then
            Exit Sub
        End If
        Try
            ' Removes the whole settings subtree, deletes the templates folder recursively, then
            ' GetOptions reloads the options.
            VST.VSTRootKey.DeleteSubKeyTree(VST.VSTSectionKey)
            If IO.Directory.Exists(VST.TemplatesFolder) Then
                IO.Directory.Delete(VST.TemplatesFolder, True)
            End If
            VST.GetOptions()
        Catch Ex As Exception
            VST.SetMessage(Ex)
        Finally
            ' Runs even when a deletion fails, after SetMessage has reported the error, so the
            ' dialog always closes with OK.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End Try
    End Sub
#End Region
    Private Function InitializeOptions() As Boolean

        ' Cultures are matched by LCID rather than by reference because the list holds separate
        ' CultureInfo instances.
        For Each CultureInfo As Globalization.CultureInfo In Me.lstCulture.Items
            If System.Threading.Thread.CurrentThread.CurrentCulture.LCID = CultureInfo.LCID Then
                Me.lstCulture.SelectedItem = CultureInfo
                Exit For
            End If
        Next
        For Each CultureInfo As Globalization.CultureInfo In Me.cboLanguage.Items
            If System.Threading.Thread.CurrentThread.CurrentUICulture.LCID = CultureInfo.LCID Then
                Me.cboLanguage.SelectedItem = CultureInfo
                Exit For
            End If
        Next

        With Me
            .txtMaxMRUItems.Text = VST.optMaxMRUItems.ToString
            .txtMaxWindowsMenuItems.Text = VST.optMaxWindowsMenuItems.ToString
            .chkFormulaOnCell.Checked = VST.optFormulaOnCell
            .chkFullExMsg.Checked = VST.optFullExMsg

            .chkCheckOnClickVariable.Checked = VST.optCheckOnClickVariable
            .chkCheckOnClickStatistic.Checked = VST.optCheckOnClickStatistic

            .chkFormattedData.Checked = VST.optFormattedData
            .chkPinFormattedData.Checked = VST.optPinFormattedData
            ' The enum's numeric value is used as the index, so the combo's item order must follow
            ' the ToolbarStyle values.
            .cboToolbarViewStyle.SelectedIndex = CInt(VST.optToolbarViewStyle)

            .chkSetDefaultTabStop.Checked = VST.optSetDefaultTabStop

            .chkActivateChangedDocument.Checked = VST.optActivateChangedDocument
            .chkMDIList.Checked = VST.optMDIList


            .chkAppend2Log.Checked = VST.optAppend2Log
            .chkAutoAddColumn.Checked = VST.optAutoAddColumn

            .chkChartTipName.Checked = VST.optChartTipName
            .chkChartTipValue.Checked = VST.optChartTipValue
            .chkChartMousePointerCross.Checked = VST.optChartMousePointerCross

            .chkResetPointChart.Checked = VST.optResetPointChart

            ' Values 0, 1 and 2 each check one radio button; any other value leaves all three
            ' unchecked.
            Me.rdbNonValidLevelAllow.Checked = VST.optBadModalities = 0
            Me.rdbNonValidLevelBeep.Checked = VST.optBadModalities = 1
            Me.rdbNonValidLevelAdd.Checked = VST.optBadModalities = 2


            .cboVSTStart.SelectedIndex = CInt(VST.optVSTStart)
        End With

    End Function

    Private Function ApplyOptions() As Boolean


        ' Each event's Selected flag and sound Path go into the matching VST pair; names outside
        ' these cases are ignored.
        For Each Event1 As XEvent In Me.lstEvent.Items
            Select Case Event1.Name
                Case STAT.CommonEvent.newmessage
                    VST.optNotificationNewMessage = Event1.Selected
                    VST.gsNotificationNewMessage = Event1.Path
                Case STAT.CommonEvent.badlevel
                    VST.optNotificationBadLevel = Event1.Selected
                    VST.gsNotificationBadLevel = Event1.Path
                Case STAT.CommonEvent.autolevel
                    VST.optNotificationAutoAddLevel = Event1.Selected
                    VST.gsNotificationAutoAddLevel = Event1.Path
                Case STAT.CommonEvent.newline
                    VST.optNotificationNewLine = Event1.Selected
                    VST.gsNotificationNewLine = Event1.Path
                Case STAT.CommonEvent.newpage
                    VST.optNotificationNewPage = Event1.Selected
                    VST.gsNotificationNewPage = Event1.Path
                Case STAT.CommonEvent.protect
                    VST.optNotificationProtected = Event1.Selected
                    VST.gsNotificationProtected = Event1.Path
                Case STAT.CommonEvent.newreport
                    VST.optNotificationNewReport = Event1.Selected
                    VST.gsNotificationNewReport = Event1.Path
                Case STAT.CommonEvent.speech
                    VST.optNotificationSpeechNewLine = Event1.Selected
                    VST.gsNotificationSpeechNewLine = Event1.Path
            End Select
        Next

        If Not Me.lstCulture.SelectedItem Is Nothing Then
            ' CurrentCulture controls number and date formatting and is mirrored into
            ' MySystem.Culture.
            System.Threading.Thread.CurrentThread.CurrentCulture = CType(Me.lstCulture.SelectedItem, Globalization.CultureInfo)
            VST.MySystem.Culture = System.Threading.Thread.CurrentThread.CurrentCulture
        End If
        If Not Me.cboLanguage.SelectedItem Is Nothing Then
            ' All of the UI-language work runs only when the LCID actually differs, so re-picking
            ' the current language refreshes nothing.
            If System.Threading.Thread.CurrentThread.CurrentUICulture.LCID <> (CType(Me.cboLanguage.SelectedItem, Globalization.CultureInfo)).LCID Then
                System.Threading.Thread.CurrentThread.CurrentUICulture = CType(Me.cboLanguage.SelectedItem, Globalization.CultureInfo)
                VST.MySystem.UICulture = System.Threading.Thread.CurrentThread.CurrentUICulture
                VST.MySystem.NeutralCulture = System.Threading.Thread.CurrentThread.CurrentUICulture.Name.Substring(0, 2).ToLower
                VST.fMainForm.UpdateCulture()
                VST.CurrentHelpFile = "vst" & VST.MySystem.NeutralCulture
                Select Case VST.CurrentHelpEngine
                    Case VST.HelpEngine.Help1x
                        VST.CurrentHelpFile = Application.StartupPath & "\Help\" & VST.CurrentHelpFile & ".chm"
                    Case VST.HelpEngine.Help2x
                        VST.HelpObj.SetCollection("ms-help://" & VST.CurrentHelpFile, "")
                End Select
                Dim child As Form
                ' Each open Document child is told the input language changed to the new UI
                ' culture.
                For Each child In VST.fMainForm.MdiChildren
                    If TypeOf child Is Document Then
                        CType(child, Document).OnInputLanguageChanged(New InputLanguageChangedEventArgs(VST.MySystem.UICulture, 1))
                    End If
                Next
            End If
        End If

        ' The LostFocus handler below has already clamped these boxes to whole numbers from 1 to
        ' 24.
        VST.optMaxMRUItems = CInt(Me.txtMaxMRUItems.Text)
        VST.optMaxWindowsMenuItems = CInt(Me.txtMaxWindowsMenuItems.Text)
        VST.optFullExMsg = Me.chkFullExMsg.Checked
        VST.optFormulaOnCell = Me.chkFormulaOnCell.Checked
        VST.optCheckOnClickVariable = Me.chkCheckOnClickVariable.Checked
        VST.optCheckOnClickStatistic = Me.chkCheckOnClickStatistic.Checked
        ' The startup mode comes from the selected item's Data, not from its index.
        VST.optVSTStart = CType(CInt(CType(Me.cboVSTStart.SelectedItem, XData).Data), VST.VSTStart)
        VST.optFormattedData = Me.chkFormattedData.Checked
        VST.optPinFormattedData = Me.chkPinFormattedData.Checked
        VST.optToolbarViewStyle = CType(Me.cboToolbarViewStyle.SelectedIndex, Infragistics.Win.UltraWinToolbars.ToolbarStyle)
        VST.optSetDefaultTabStop = Me.chkSetDefaultTabStop.Checked
        VST.optActivateChangedDocument = Me.chkActivateChangedDocument.Checked
        VST.optMDIList = Me.chkMDIList.Checked
        VST.optAppend2Log = Me.chkAppend2Log.Checked
        VST.optAutoAddColumn = Me.chkAutoAddColumn.Checked
        VST.optChartTipValue = Me.chkChartTipValue.Checked
        VST.optChartTipName = Me.chkChartTipName.Checked
        VST.optChartMousePointerCross = Me.chkChartMousePointerCross.Checked
        VST.optResetPointChart = Me.chkResetPointChart.Checked

        ' If no radio button is checked, optBadModalities keeps its previous value.
        If Me.rdbNonValidLevelAllow.Checked Then
            VST.optBadModalities = 0
        End If
        If Me.rdbNonValidLevelBeep.Checked Then
            VST.optBadModalities = 1
        End If
        If Me.rdbNonValidLevelAdd.Checked Then
            VST.optBadModalities = 2
        End If

        With VST.fMainForm
            .SetViewStyle(VST.optToolbarViewStyle)
            ' The MDI list bar is shown or hidden only when tabbed MDI is off; its menu toggle is
            ' made visible and synced to the bar.
            If CType(.tlbManager.Tools("mnuWindowsTabbedMDI"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = False Then
                .stbMDIList.Visible = VST.optMDIList
                .tlbManager.Tools("mnuViewMDIList").SharedProps.Visible = True
                CType(.tlbManager.Tools("mnuViewMDIList"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = .stbMDIList.Visible
            End If
            ' The active book is redrawn so that the formatting options take effect immediately.
            If TypeOf .ActiveMdiChild Is frmBook Then
                CType(.ActiveMdiChild, frmBook).vspBook.Refresh()
            End If
        End With

        Return True

    End Function
    Private Sub cmdViewLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdViewLog.Click
        ' Opens the log file in Notepad with focus.
        Shell("notepad.exe " & VST.logfile, AppWinStyle.NormalFocus)
    End Sub

    Private Sub lstEvent_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lstEvent.ItemCheck
        'Item is not checked, even if an event is fired
        If Me.m_Loading Then
            Exit Sub
        End If
        ' CheckedListBox raises ItemCheck before the state changes, so e.NewValue holds the state
        ' being set.
        With CType(Me.lstEvent.SelectedItem, XEvent)
            .Selected = e.NewValue = CheckState.Checked
        End With
    End Sub

    Private Sub txtPath_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPath.TextChanged
        If Me.m_Loading Then
            Exit Sub
        End If
        ' A path belongs to the selected event; with no selection the typed text is not stored.
        If Me.lstEvent.SelectedItem Is Nothing Then
            Exit Sub
        End If
        With CType(Me.lstEvent.SelectedItem, XEvent)
            .Path = Me.txtPath.Text
        End With
    End Sub

    Private Sub cmdBrowser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowser.Click
        With Me.OpenFileDlg
            .ShowHelp = True
            .Title = "Browse for Message sound"

            .CheckFileExists = True
            .CheckPathExists = True
            ' Browsing starts in the media folder under the startup path; the chosen file goes
            ' into txtPath, whose TextChanged handler stores it on the selected event.
            .InitialDirectory = System.Windows.Forms.Application.StartupPath & "\media\"
            .Filter = VST.mainres.GetString("filter.wav", System.Threading.Thread.CurrentThread.CurrentUICulture)
            If .ShowDialog() = DialogResult.OK Then
                Me.txtPath.Text = .FileName
            End If
        End With
    End Sub

    Private Sub lstEvent_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstEvent.SelectedIndexChanged
        If Me.m_Loading Then
            Exit Sub
        End If
        With CType(Me.lstEvent.SelectedItem, XEvent)
            ' Setting the text raises TextChanged, which writes the same path back to the event.
            Me.txtPath.Text = .Path
        End With
    End Sub

    Private Sub cmdPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlay.Click
        ' Plays asynchronously, with no default system sound if the file cannot be played.
        VST.PlaySound(Me.txtPath.Text, 1, VST.SND_ASYNC Or VST.SND_NODEFAULT)
    End Sub

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Marking the event handled stops default help processing in favour of the form's own
        ' topic.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub

    Private Sub txtMaxMRUItems_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMaxMRUItems.LostFocus, txtMaxWindowsMenuItems.LostFocus

        ' Both count boxes share this check: a value outside 1 to 24 is replaced by the box's
        ' default, 4 for MRU items and 9 for window-menu items, so "30" in the window box becomes
        ' "9".
        Dim value As Double = STAT.CVal(CType(sender, TextBox).Text.Trim)
        If value < 1 Or value > 24 Then
            value = Val(IIf(sender Is Me.txtMaxMRUItems, 4, 9))
        End If
        ' CInt rounds the number for display, so "3.6" shows as "4".
        CType(sender, TextBox).Text = CInt(value).ToString()
    End Sub

End Class
