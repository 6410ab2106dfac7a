' Gives the main MDI window its document-level work: it swaps Infragistics dialog strings to
' French resources, fills the property selector for the active child, counts document windows, and
' refreshes status-bar panels for spreadsheets. It also creates, numbers and opens book, chart, 3D
' chart and report windows. The counters LastDataBookNumber, LastChartNumber and LastReportNumber
' are shared state; each new window's title comes from one of them. That title is also copied into
' FileName, which is the key GetExistingChildForm compares against. UpdateCulture depends on call
' order: it sets the three layout paths and localizes dialog strings before running the resource
' loaders, then restores the recent-file list.
Imports FarPoint.Win.Spread
Imports System.Threading
Imports System.Resources
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinExplorerBar
Imports System.Data.SqlClient
Imports System.IO.Path
Imports C1.Win.C1Chart
Imports C1.Win.C1Chart3D
Imports System.Drawing.Printing
Imports System.runtime.InteropServices.Marshal
Imports Infragistics.Win.UltraWinDock
Imports GaldaNex.Win.VST
Imports GaldaNex.Win.Template
Imports Infragistics.Win.UltraWinTabbedMdi
Imports Infragistics.Win.UltraWinTree
Imports GaldaNex.Win.STAT

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Integrated Windows "

#End Region

#Region " Methods "

    ''' <summary>
    ''' Overrides the strings only when the neutral culture is "fr"; for any other culture nothing
    ''' is set, so strings already customized stay as they were. No Return is reached, so the result
    ''' is always the default False, and UpdateCulture ignores it.
    ''' </summary>
    Private Function LocalizeDlgBox() As Boolean

        'Stat, Toolbar and Dock Manager won't support runtime change 
        'by default, so there are some modifications to have them work

        If (VST.MySystem.NeutralCulture = "fr") Then
            ' Each call maps an Infragistics toolbar resource name to the entry in localres with
            ' the same name prefixed by "rc.". A missing entry yields whatever GetString returns
            ' for an unknown key.
            With Infragistics.Win.UltraWinToolbars.Resources.Customizer
                .SetCustomizedString("AddRemoveButtons", localres.GetString("rc.AddRemoveButtons"))
                .SetCustomizedString("CreateFillPanelMessageTitle", localres.GetString("rc.CreateFillPanelMessageTitle"))
                .SetCustomizedString("CustomDlgNewToolBarCancel", localres.GetString("rc.CustomDlgNewToolBarCancel"))
                .SetCustomizedString("CustomDlgNewToolBarTBName", localres.GetString("rc.CustomDlgNewToolBarTBName"))
                .SetCustomizedString("CustomDlgRenameToolBarTBName", localres.GetString("rc.CustomDlgNewToolBarTBName"))
                .SetCustomizedString("CustomDlgRenameToolBarTitle", localres.GetString("rc.CustomDlgRenameToolBarTitle"))
                .SetCustomizedString("Customize", localres.GetString("rc.Customize"))
                .SetCustomizedString("CustomizeCategoryAllCommands", localres.GetString("rc.CustomizeCategoryAllCommands"))
                .SetCustomizedString("CustomizeCategoryUnassigned", localres.GetString("rc.CustomizeCategoryUnassigned"))
                .SetCustomizedString("CustomizeConfirmResetUsageDataTitle", localres.GetString("rc.CustomizeConfirmResetUsageDataTitle"))
                .SetCustomizedString("MdiCommandTileVertical", localres.GetString("rc.MdiCommandTileVertical"))
                .SetCustomizedString("MdiCommandTileHorizontal", localres.GetString("rc.MdiCommandTileHorizontal"))
                .SetCustomizedString("MdiCommandMinimizeWindows", localres.GetString("rc.MdiCommandMinimizeWindows"))

                ' The MDI window-arrangement commands follow the same name-to-"rc."-key pattern as
                ' the customize-dialog entries above.
                .SetCustomizedString("MdiCommandCloseWindows", localres.GetString("rc.MdiCommandCloseWindows"))
                .SetCustomizedString("MdiCommandCascade", localres.GetString("rc.MdiCommandCascade"))
                .SetCustomizedString("MdiCommandArrangeIcons", localres.GetString("rc.MdiCommandArrangeIcons"))

                ' Separate tooltip keys exist for the XP and 2000 quick-customize buttons, so both
                ' are set here, whichever toolbar style SetViewStyle later picks.
                .SetCustomizedString("QuickCustomizeToolTipXP", localres.GetString("rc.QuickCustomizeToolTipXP"))
                .SetCustomizedString("QuickCustomizeToolTip2000", localres.GetString("rc.QuickCustomizeToolTip2000"))

                .SetCustomizedString("ResetToolbar", localres.GetString("rc.ResetToolbar"))

                .SetCustomizedString("CustomizeDlgKbdCat", localres.GetString("rc.CustomizeDlgKbdCat"))

                ' The entries from here down label the customize dialog itself: its tabs, buttons,
                ' check boxes, animation choices, keyboard page and new-toolbar location options.
                .SetCustomizedString("CustomizeDialog_Caption", localres.GetString("rc.CustomizeDialog_Caption"))
                .SetCustomizedString("CustomizeDialog_Toolbars", localres.GetString("rc.CustomizeDialog_Toolbars"))
                .SetCustomizedString("CustomizeDialog_New", localres.GetString("rc.CustomizeDialog_New"))
                .SetCustomizedString("CustomizeDialog_Rename", localres.GetString("rc.CustomizeDialog_Rename"))
                .SetCustomizedString("CustomizeDialog_Delete", localres.GetString("rc.CustomizeDialog_Delete"))
                .SetCustomizedString("CustomizeDialog_ResetAmp", localres.GetString("rc.CustomizeDialog_ResetAmp"))
                .SetCustomizedString("CustomizeDialog_KeyboardBeginAmp", localres.GetString("rc.CustomizeDialog_KeyboardBeginAmp"))
                .SetCustomizedString("CustomizeDialog_CloseNoAmp", localres.GetString("rc.CustomizeDialog_CloseNoAmp"))
                .SetCustomizedString("CustomizeDialog_Commands", localres.GetString("rc.CustomizeDialog_Commands"))
                .SetCustomizedString("CustomizeDialog_ModifySelection", localres.GetString("rc.CustomizeDialog_ModifySelection"))
                .SetCustomizedString("CustomizeDialog_PersonalizedMenusAndToolbars", localres.GetString("rc.CustomizeDialog_PersonalizedMenusAndToolbars"))
                .SetCustomizedString("CustomizeDialog_AlwaysShowFullMenus", localres.GetString("rc.CustomizeDialog_AlwaysShowFullMenus"))
                .SetCustomizedString("CustomizeDialog_ShowFullMenusAfterAShortDelay", localres.GetString("rc.CustomizeDialog_ShowFullMenusAfterAShortDelay"))
                .SetCustomizedString("CustomizeConfirmResetUsageData", localres.GetString("rc.CustomizeConfirmResetUsageData"))
                .SetCustomizedString("CustomizeConfirmResetUsageDataTitle", localres.GetString("rc.CustomizeConfirmResetUsageDataTitle"))
                .SetCustomizedString("CustomizeDialog_LargeIconsOnMenus", localres.GetString("rc.CustomizeDialog_LargeIconsOnMenus"))
                .SetCustomizedString("CustomizeDialog_LargeIconsOnToolbars", localres.GetString("rc.CustomizeDialog_LargeIconsOnToolbars"))
                .SetCustomizedString("ListFontNamesInTheirFont", localres.GetString("rc.ListFontNamesInTheirFont"))
                .SetCustomizedString("CustomizeDialog_ShowScreenTipsOnToolbars", localres.GetString("rc.CustomizeDialog_ShowScreenTipsOnToolbars"))
                .SetCustomizedString("CustomizeDialog_ShowShortcutKeysInScreenTips", localres.GetString("rc.CustomizeDialog_ShowShortcutKeysInScreenTips"))
                .SetCustomizedString("CustomizeDialog_MenuAnimations", localres.GetString("rc.CustomizeDialog_MenuAnimations"))
                .SetCustomizedString("CustomizeMenuAnimationFade", localres.GetString("rc.CustomizeMenuAnimationFade"))
                .SetCustomizedString("CustomizeMenuAnimationNone", localres.GetString("rc.CustomizeMenuAnimationNone"))
                .SetCustomizedString("CustomizeMenuAnimationRandom", localres.GetString("rc.CustomizeMenuAnimationRandom"))
                .SetCustomizedString("CustomizeMenuAnimationSlide", localres.GetString("rc.CustomizeMenuAnimationSlide"))
                .SetCustomizedString("CustomizeMenuAnimationUnfold", localres.GetString("rc.CustomizeMenuAnimationUnfold"))
                .SetCustomizedString("CustomizeDialog_CustomizeMain", localres.GetString("rc.CustomizeDialog_CustomizeMain"))
                .SetCustomizedString("CustomizeDialog_CommandsEndAmp", localres.GetString("rc.CustomizeDialog_CommandsEndAmp"))
                .SetCustomizedString("CustomizeDialog_CategoriesMidAmp", localres.GetString("rc.CustomizeDialog_CategoriesMidAmp"))
                .SetCustomizedString("CustomizeDialog_RenameAmp", localres.GetString("rc.CustomizeDialog_RenameAmp"))
                .SetCustomizedString("CustomizeDialog_ResetMyUsageData", localres.GetString("rc.CustomizeDialog_ResetMyUsageData"))
                .SetCustomizedString("CustomizeDialog_Other", localres.GetString("rc.CustomizeDialog_Other"))
                .SetCustomizedString("CustomizeDialog_FloatingToolbarFadeDelay", localres.GetString("rc.CustomizeDialog_FloatingToolbarFadeDelay"))
                .SetCustomizedString("CustomizeDialog_Milliseconds", localres.GetString("rc.CustomizeDialog_Milliseconds"))
                .SetCustomizedString("CustomizeDialog_NewToolbar", localres.GetString("rc.CustomizeDialog_NewToolbar"))
                .SetCustomizedString("CustomDlgNewToolBarUTB", localres.GetString("rc.CustomDlgNewToolBarUTB"))
                .SetCustomizedString("CustomDlgNewToolBarLocation", localres.GetString("rc.CustomDlgNewToolBarLocation"))
                .SetCustomizedString("CustomizeLocationDockedBottom", localres.GetString("rc.CustomizeLocationDockedBottom"))
                .SetCustomizedString("CustomizeLocationDockedLeft", localres.GetString("rc.CustomizeLocationDockedLeft"))
                .SetCustomizedString("CustomizeLocationDockedRight", localres.GetString("rc.CustomizeLocationDockedRight"))
                .SetCustomizedString("CustomizeLocationDockedTop", localres.GetString("rc.CustomizeLocationDockedTop"))
                .SetCustomizedString("CustomizeLocationFloating", localres.GetString("rc.CustomizeLocationFloating"))
                .SetCustomizedString("CustomizeConfirmToolbarReset", localres.GetString("rc.CustomizeConfirmToolbarReset"))
                .SetCustomizedString("CustomizeNewToolbarTitle", localres.GetString("rc.CustomizeNewToolbarTitle"))
                .SetCustomizedString("CustomizeConfirmToolbarResetTitle", localres.GetString("rc.CustomizeConfirmToolbarResetTitle"))
                .SetCustomizedString("CustomizeRenameToolbarTitle", localres.GetString("rc.CustomizeRenameToolbarTitle"))
                .SetCustomizedString("CustomizeConfirmToolbarDelete", localres.GetString("rc.CustomizeConfirmToolbarDelete"))
                .SetCustomizedString("CustomizeConfirmToolbarDeleteTitle", localres.GetString("rc.CustomizeConfirmToolbarDeleteTitle"))
                .SetCustomizedString("CustomizeDlgKbdTitle", localres.GetString("rc.CustomizeDlgKbdTitle"))
                .SetCustomizedString("CustomizeDlgKbdAssign", localres.GetString("rc.CustomizeDlgKbdAssign"))
                .SetCustomizedString("CustomizeDlgKbdCmd", localres.GetString("rc.CustomizeDlgKbdCmd"))
                .SetCustomizedString("CustomizeDlgKbdDesc", localres.GetString("rc.CustomizeDlgKbdDesc"))
                .SetCustomizedString("CustomizeDlgKbdRemove&Remove", localres.GetString("rc.CustomizeDlgKbdRemove&Remove"))
                .SetCustomizedString("CustomizeDlgKbdResetAll", localres.GetString("rc.CustomizeDlgKbdResetAll"))
                .SetCustomizedString("CustomizeDlgKbdSpecCmd", localres.GetString("rc.CustomizeDlgKbdSpecCmd"))
                .SetCustomizedString("CustomizeDlgKbdSpecShrtcut", localres.GetString("rc.CustomizeDlgKbdSpecShrtcut"))
                .SetCustomizedString("CustomizeConfirmShortcutRemoval", localres.GetString("rc.CustomizeConfirmShortcutRemoval"))
                .SetCustomizedString("MoreItemsDlgClose", localres.GetString("rc.MoreItemsDlgClose"))

                ' These keys cover the per-tool context menu in customize mode: reset, display
                ' style, name, begin group, delete, plus the new-tool dialog.
                .SetCustomizedString("CustomizeDlgReset", localres.GetString("rc.CustomizeDlgReset"))
                .SetCustomizedString("CustomizeDlgTextOnAlways", localres.GetString("rc.CustomizeDlgTextOnAlways"))
                .SetCustomizedString("CustomizeDlgTextOnlyInMenus", localres.GetString("rc.CustomizeDlgTextOnlyInMenus"))
                .SetCustomizedString("CustomizeDlgImageAndText", localres.GetString("rc.CustomizeDlgImageAndText"))
                .SetCustomizedString("CustomizeDlgDefStyle", localres.GetString("rc.CustomizeDlgDefStyle"))

                .SetCustomizedString("CustomizeDlgName", localres.GetString("rc.CustomizeDlgName"))
                .SetCustomizedString("CustomizeDlgReset", localres.GetString("rc.CustomizeDlgReset"))
                .SetCustomizedString("CustomizeDlgBeginGrp", localres.GetString("rc.CustomizeDlgBeginGrp"))

                .SetCustomizedString("CustomizeDlgRecentlyUsed", localres.GetString("rc.CustomizeDlgRecentlyUsed"))
                .SetCustomizedString("CustomizeDlgDelete", localres.GetString("rc.CustomizeDlgDelete"))
                .SetCustomizedString("LockToolbars", localres.GetString("rc.LockToolbars"))
                .SetCustomizedString("CustomizeDlgNewToolAdd", localres.GetString("rc.CustomizeDlgNewToolAdd"))
                .SetCustomizedString("CustomizeDlgNewToolCaption", localres.GetString("rc.CustomizeDlgNewToolCaption"))
                .SetCustomizedString("CustomizeDlgNewToolCategory", localres.GetString("rc.CustomizeDlgNewToolCategory"))

            End With

            ' The dock manager has its own customizer, so its pane context menu and pin/unpin
            ' tooltips are localized separately from the toolbar strings.
            With Infragistics.Win.UltraWinDock.Resources.Customizer
                .SetCustomizedString("ContextMenuAutoHide", localres.GetString("rc.ContextMenuAutoHide"))
                .SetCustomizedString("ContextMenuDockable", localres.GetString("rc.ContextMenuDockable"))
                .SetCustomizedString("ContextMenuFloating", localres.GetString("rc.ContextMenuFloating"))
                .SetCustomizedString("ContextMenuHide", localres.GetString("rc.ContextMenuHide"))
                .SetCustomizedString("PaneButtonToolTipPin", localres.GetString("rc.PaneButtonToolTipPin"))
                .SetCustomizedString("PaneButtonToolTipUnpin", localres.GetString("rc.PaneButtonToolTipUnpin"))


            End With
        End If

    End Function


    ''' <summary>
    ''' Rebuilds the property selector for the given child form, clearing the list and
    ''' PropertyGrid.Tag first so entries from the previous window never remain. Book windows get
    ''' plain localized strings. Chart, 3D chart and report windows get XData items that pair an
    ''' object with its caption. Any other form type leaves the list empty. The result is never set,
    ''' so it is always False.
    ''' </summary>
    Public Function UpdateCBOProperty(ByVal frm As System.Windows.Forms.Form) As Boolean

        Me.cboProperty.Items.Clear()
        Me.PropertyGrid.Tag = Nothing

        If TypeOf frm Is frmBook Then

            Me.cboProperty.Items.Add(localres.GetString("property.celltype"))
            Me.cboProperty.Items.Add(localres.GetString("property.column.format"))
            Me.cboProperty.Items.Add(localres.GetString("property.column.header"))
            Me.cboProperty.Items.Add(localres.GetString("property.row.format"))
            Me.cboProperty.Items.Add(localres.GetString("property.row.header"))
            Me.cboProperty.Items.Add(localres.GetString("property.sheetproperty"))
            Me.cboProperty.Items.Add(localres.GetString("property.printinfo"))
            Me.cboProperty.Items.Add(localres.GetString("property.tabstrip"))

        ElseIf TypeOf frm Is frmChart Then

            ' The branch tests frm's type but reads properties from Me.ActiveMdiChild. The caller
            ' must therefore pass the active child, or the cast can fail or describe a different
            ' window.
            With CType(Me.ActiveMdiChild, frmChart)

                ' Item order is summary first, then one entry per series in Group0, then header,
                ' footer, legend and print settings. A chart with two series gives six items, so
                ' header and later entries move with the series count.
                Me.cboProperty.Items.Add(New XData(.Summary, localres.GetString("property.summary")))

                For Each cds As C1.Win.C1Chart.ChartDataSeries In .chtChart.ChartGroups.Group0.ChartData.SeriesList
                    ' The caption is the localized series prefix, the series label and a
                    ' double-quote character. For a series labelled Sales, the text ends in Sales
                    ' followed by a double quote.
                    Me.cboProperty.Items.Add(New XData(cds, localres.GetString("property.serie") & cds.Label & """"))
                Next

                Me.cboProperty.Items.Add(New XData(.chtChart.Header, localres.GetString("property.chartheader")))
                Me.cboProperty.Items.Add(New XData(.chtChart.Footer, localres.GetString("property.chartfooter")))
                Me.cboProperty.Items.Add(New XData(.chtChart.Legend, localres.GetString("property.chartlegend")))
                Me.cboProperty.Items.Add(New XData(.PrintSetting, localres.GetString("property.printsetting")))
            End With

        ElseIf TypeOf frm Is frmChart3D Then

            ' 3D charts have a fixed list of six items: summary, group 0, header, footer, legend
            ' and print settings. Unlike the 2D chart, there are no per-series entries.
            With CType(Me.ActiveMdiChild, frmChart3D)
                Me.cboProperty.Items.Add(New XData(.Summary, localres.GetString("property.summary")))

                With .chtChart3D
                    Me.cboProperty.Items.Add(New XData(.ChartGroups.Group0, localres.GetString("property.group0")))
                    Me.cboProperty.Items.Add(New XData(.Header, localres.GetString("property.chartheader")))
                    Me.cboProperty.Items.Add(New XData(.Footer, localres.GetString("property.chartfooter")))
                    Me.cboProperty.Items.Add(New XData(.Legend, localres.GetString("property.chartlegend")))

                End With

                Me.cboProperty.Items.Add(New XData(.PrintSetting, localres.GetString("property.printsetting")))
            End With

        ElseIf TypeOf frm Is frmReport Then

            ' Reports expose only their summary object to the property grid.
            With CType(Me.ActiveMdiChild, frmReport)
                Me.cboProperty.Items.Add(New XData(.Summary, localres.GetString("property.summary")))
            End With

        End If

    End Function


    ''' <summary>
    ''' Counts only MDI children that are books, charts, 3D charts or reports, so other MDI children
    ''' are left out. With two books, one report and one other child open, the result is 3. With no
    ''' children it is 0.
    ''' </summary>
    Public Function ChildWindowsCount() As Integer

        Dim index As Integer

        For Each frm As System.Windows.Forms.Form In Me.MdiChildren
            If TypeOf frm Is frmBook _
                Or TypeOf frm Is frmChart _
                Or TypeOf frm Is frmChart3D _
                Or TypeOf frm Is frmReport Then
                index += 1
            End If
        Next

        Return index
    End Function


    ''' <summary>
    ''' Reloads the toolbar, dock, explorer bar and session resources for the current culture,
    ''' keeping the recent-file entries across the reload. The MRU item collection is captured
    ''' first, before the loaders can replace the tool. The result is never set, so it is always
    ''' False.
    ''' </summary>
    Public Function UpdateCulture() As Boolean
        Dim items As ListToolItemsCollection = CType(tlbManager.Tools("mnuFileMRUList"), ListTool).ListToolItems

        ' Layout file names carry the neutral culture. With the culture "fr", the toolbar layout
        ' becomes TemplatesFolder\toolbar.fr.dat, and mditab and dock follow the same pattern.
        ' These paths are set before the loaders run, so those loaders see the new culture's
        ' files.
        Me.m_TabbedMdiLayout = VST.TemplatesFolder & "\mditab." & VST.MySystem.NeutralCulture & ".dat"
        Me.m_ToolbarLayout = VST.TemplatesFolder & "\toolbar." & VST.MySystem.NeutralCulture & ".dat"
        Me.m_DockLayout = VST.TemplatesFolder & "\dock." & VST.MySystem.NeutralCulture & ".dat"

        ' Dialog strings are replaced before the toolbars and dock panes are rebuilt by the
        ' loaders that follow.
        Me.LocalizeDlgBox()

        ' Localize Toolbar and Menu
        Me.LoadToolbarResource()

        ' Localize Docking Layout
        Me.LoadDockResource()

        ' Localize Explorer Bar
        Me.LoadExplorerBarResource()

        ' The session resource is loaded last among the loaders, after the explorer bar.
        Me.LoadSessionResource()

        ' The tool is fetched again by key because the loaders may have put a new ListTool under
        ' "mnuFileMRUList".
        Dim lst As ListTool = CType(tlbManager.Tools("mnuFileMRUList"), ListTool)
        Dim item As ListToolItem

        ' This copies the earlier entries back by key and text, so the recent-file list survives a
        ' culture switch. A reload that kept the tool kept its entries too.
        If lst.ListToolItems IsNot items Then
            ' Only key and text are carried over to the new list, in their original order.
            For Each item In items
                lst.ListToolItems.Add(item.Key, item.Text)
            Next
        End If

    End Function


    ''' <summary>
    ''' Sets the toolbar manager style and matches the MRU explorer bar to it. Values not listed
    ''' leave both controls unchanged. The result is never set, so it is always False.
    ''' </summary>
    Public Function SetViewStyle(ByVal opt As Infragistics.Win.UltraWinToolbars.ToolbarStyle) As Boolean
        Select Case opt
            ' Office XP pairs with the explorer-bar look and a vertical gradient. The background
            ' colour is set to Color.Empty, which is what New Color() produces.
            Case Infragistics.Win.UltraWinToolbars.ToolbarStyle.OfficeXP
                With exbMRUExplorerBar
                    .Style = UltraExplorerBarStyle.ExplorerBar
                    .GroupSettings.Style = GroupStyle.Default
                    .Appearance.BackColor = New System.Drawing.Color()
                    .Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
                    tlbManager.Style = ToolbarStyle.OfficeXP
                End With

            ' Default and Office 2000 set the explorer bar identically, as a large-image list bar
            ' on the system window colour with no gradient. They differ only in the toolbar
            ' manager style.
            Case Infragistics.Win.UltraWinToolbars.ToolbarStyle.Default

                With exbMRUExplorerBar
                    .Style = UltraExplorerBarStyle.Listbar
                    .GroupSettings.Style = GroupStyle.LargeImages
                    .Appearance.BackColor = System.Drawing.SystemColors.Window
                    .Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
                    tlbManager.Style = ToolbarStyle.Default
                End With

            Case Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2000
                With exbMRUExplorerBar
                    .Style = UltraExplorerBarStyle.Listbar
                    .GroupSettings.Style = GroupStyle.LargeImages
                    .Appearance.BackColor = System.Drawing.SystemColors.Window
                    .Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
                    tlbManager.Style = ToolbarStyle.Office2000
                End With
        End Select
    End Function

    ''' <summary>
    ''' Returns False when no book is given or the book has no sheets. Otherwise it refreshes the
    ''' text and formula display for the active sheet through the book's UpdateTextFormula and
    ''' returns True.
    ''' </summary>
    Public Function UpdateSheetCellPosition(ByVal Book As frmBook) As Boolean
        If Book Is Nothing Then Exit Function
        With Book.vspBook
            If .Sheets.Count = 0 Then
                Exit Function
            Else

                Book.UpdateTextFormula(.ActiveSheet, False)

                Return True
            End If
        End With
    End Function

    ''' <summary>
    ''' Writes the active sheet's row count into the status-bar row-count panel. It returns False
    ''' when the book, its spread control or its active sheet is Nothing, and also when the book has
    ''' no sheets.
    ''' </summary>
    Public Function UpdateSheetRowCount(ByVal Book As frmBook) As Boolean

        If Book Is Nothing Then
            Return False
        ElseIf Book.vspBook Is Nothing Then
            Return False
        ElseIf Book.vspBook.ActiveSheet Is Nothing Then
            Return False
        Else
            With Book.vspBook
                If .Sheets.Count = 0 Then
                    Exit Function
                Else
                    ' A sheet with 500 rows shows "500".
                    Me.stbMain.Panels("cbtStatusRowCount").Text = Book.vspBook.ActiveSheet.RowCount.ToString
                    ' The integer 1 converts to True for the Boolean result.
                    Return 1
                End If
            End With
        End If

    End Function

    ''' <summary>
    ''' Shows the row count of the sheet passed in rather than the active one, so it can report a
    ''' sheet before it becomes active. It returns False for a missing book or a book without
    ''' sheets. SheetView itself must not be Nothing.
    ''' </summary>
    Public Function UpdateSheetRowCount(ByVal Book As frmBook, ByVal SheetView As FarPoint.Win.Spread.SheetView) As Boolean

        If Book Is Nothing Then
            Return False
        Else
            With Book.vspBook
                If .Sheets.Count = 0 Then
                    Exit Function
                Else
                    Me.stbMain.Panels("cbtStatusRowCount").Text = SheetView.RowCount.ToString
                    Return 1
                End If
            End With
        End If

    End Function

#End Region

#Region " Document "

    ''' <summary>
    ''' Returns the first MDI child that is a Document and whose FileName equals the given name, or
    ''' Nothing when none matches. New windows take their title as FileName, so an unsaved new
    ''' window matches only by that title.
    ''' </summary>
    Private Function GetExistingChildForm(ByVal FileName As String) As System.Windows.Forms.Form
        For Each form As System.Windows.Forms.Form In Me.MdiChildren
            If TypeOf form Is Document Then
                If CType(form, Document).FileName = FileName Then
                    Return form
                End If
            End If
        Next
        Return Nothing

    End Function

    ''' <summary>
    ''' Creates a data book with SheetCount sheets, titles it from the next book number, adds it to
    ''' the data tree and resets the cell position in the status bar. On any exception it shows the
    ''' message through VST.SetMessage and returns Nothing.
    ''' </summary>
    Public Function NewDataBook(Optional ByVal bShow As Boolean = True, Optional ByVal SheetCount As Integer = 3) As frmBook

        Try
            Cursor.Current = Cursors.WaitCursor

            ' Increment Sequence
            Me.LastDataBookNumber += 1

            ' The counter is raised before construction, so the first book is numbered 1. A
            ' failure after that point still uses up the number.
            Dim formdoc As New frmBook(SheetCount)

            With formdoc
                .MdiParent = Me
                .Text = VST.mainres.GetString("new.databook") & " " & Me.LastDataBookNumber

                ' DefaultSetting runs before the sheet tags are filled in below.
                .DefaultSetting(True)

                With formdoc.vspBook
                    For Each sheet As FarPoint.Win.Spread.SheetView In .Sheets
                        ' Only untagged sheets get a new Summary, so a tag already set by this
                        ' point is kept. After the loop, every sheet carries a tag.
                        If sheet.Tag Is Nothing Then
                            sheet.Tag = New Summary(True)
                        End If
                    Next
                End With

                ' With bShow False, the book stays hidden but is already an MDI child. It is still
                ' given a FileName and added to the tree.
                If bShow Then .Show()
                .FileName = .Text

            End With

            ' Insert TreeNode
            ' =================================================================
            Dim bSelected As Boolean = treData.Selected
            ' Adding the tree node can change the data tree's selection, so the earlier selection
            ' state is saved before the call and restored after it.
            Call VST.AddBookTreeNode(formdoc)
            treData.Selected = bSelected

            ' Update StatusBar 
            ' ================================================================

            Me.stbMain.Panels("cbtStatusCellPosition").Text = VST.mainres.GetString("cellpos.row") & 1 & VST.mainres.GetString("cellpos.column") & 1
            ' The formula cell reference is set to match the row 1, column 1 position written to
            ' the status bar above.
            CType(Me.tlbManager.Tools("cbtFormulaCellRef").SharedProps, ToolPropsBase).Caption = "A1"
            Cursor.Current = Cursors.Default

            Return formdoc

        Catch ex As Exception
            Call VST.SetMessage(ex)
            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' Creates and always shows a 3D chart window with a thin area border. It shares
    ''' LastChartNumber with NewChart, so 2D and 3D charts count in one sequence: a 2D chart then a
    ''' 3D chart are numbered 1 and 2.
    ''' </summary>
    Public Sub NewChart3D()

        Dim frm As frmChart3D

        Try
            Cursor.Current = Cursors.WaitCursor

            ' Increment Sequence
            Me.LastChartNumber += 1

            frm = New frmChart3D()
            With frm
                .MdiParent = Me
                .Text = VST.mainres.GetString("new.chart") & " " & Me.LastChartNumber
                .chtChart3D.AreaStyle.Border.BorderStyle = C1.Win.C1Chart3D.BorderStyleEnum.Thin
                .FileName = .Text
                .Show()
            End With

            ' The right pane is refreshed only while the graph tree is active, so the new chart
            ' appears there at once.
            If treGraph.IsActive = True Then
                STAT.UpdateRightPane(treGraph)
            End If

            Cursor.Current = Cursors.Default

        Catch ex As Exception
            Call VST.SetMessage(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Creates a chart window, loading its layout from ChartString when that string is not empty
    ''' and otherwise keeping the default chart. On failure it reports the exception and returns
    ''' Nothing.
    ''' </summary>
    Public Function NewChart(Optional ByVal ChartString As String = "", Optional ByVal bShow As Boolean = True) As frmChart

        Dim frm As frmChart

        Try
            Cursor.Current = Cursors.WaitCursor

            ' Increment Sequence
            Me.LastChartNumber += 1

            frm = New frmChart()
            With frm
                .MdiParent = Me
                .Text = VST.mainres.GetString("new.chart") & " " & Me.LastChartNumber
                ' An empty string skips LoadChartFromString, so the caller never has to supply a
                ' layout.
                If ChartString <> "" Then
                    .chtChart.LoadChartFromString(ChartString)
                End If

                ' A hidden chart (bShow False) is still an MDI child and still gets its FileName.
                If bShow Then
                    .Show()
                End If

                .FileName = .Text
            End With

            If treGraph.IsActive = True Then
                STAT.UpdateRightPane(treGraph)
            End If

            Cursor.Current = Cursors.Default
            Return frm

        Catch ex As Exception
            Call VST.SetMessage(ex)
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Creates a report window, numbered from LastReportNumber. The counter is raised after the
    ''' form is built, so a constructor failure leaves the sequence unchanged.
    ''' </summary>
    Public Function NewReport(Optional ByVal bShow As Boolean = True) As frmReport

        Dim rpt As frmReport
        Try
            Cursor.Current = Cursors.WaitCursor

            rpt = New frmReport

            Me.LastReportNumber += 1

            With rpt
                .MdiParent = Me
                ' Mono's RichTextBox gives all text its own font when its handle is made: made here,
                ' before any text is written into the report (it shows later).
                Dim h As IntPtr = .rtfReport.Handle
                .Text = VST.mainres.GetString("new.report") & " " & Me.LastReportNumber
                If bShow Then
                    .Show()
                End If
                .FileName = .Text
            End With

            ' The report tree's right pane is refreshed only while that tree is active.
            If treReport.IsActive = True Then
                STAT.UpdateRightPane(treReport)
            End If
            Cursor.Current = Cursors.Default
            Return rpt

        Catch ex As Exception
            Call VST.SetMessage(ex)
            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' With no file name, this shows the open dialog and passes the chosen file to Open with True;
    ''' a given name goes to Open with False. A cancelled dialog reaches no Return, so the result is
    ''' Nothing.
    ''' </summary>
    Public Function OpenDocument(Optional ByVal FileName As String = "") As System.Windows.Forms.Form

        If FileName = "" Then
            With OpenFileDlg
                .ShowHelp = True
                .ShowReadOnly = True
                .CheckFileExists = True
                .CheckPathExists = True
                ' Filter needs description|pattern pairs. Each of the eight resource strings must
                ' therefore hold one whole pair, and the strings are joined with "|" between them.
                .Filter = VST.mainres.GetString("filter.vst", Thread.CurrentThread.CurrentUICulture) & "|" & _
                                            VST.mainres.GetString("filter.vsc", Thread.CurrentThread.CurrentUICulture) & "|" & _
                                            VST.mainres.GetString("filter.vsc3d", Thread.CurrentThread.CurrentUICulture) & "|" & _
                                            VST.mainres.GetString("filter.vsr", Thread.CurrentThread.CurrentUICulture) & "|" & _
                                            VST.mainres.GetString("filter.rtf", Thread.CurrentThread.CurrentUICulture) & "|" & _
                                            VST.mainres.GetString("filter.xls", Thread.CurrentThread.CurrentUICulture) & "|" & _
                                            VST.mainres.GetString("filter.txt", Thread.CurrentThread.CurrentUICulture) & "|" & _
                                            VST.mainres.GetString("filter.all", Thread.CurrentThread.CurrentUICulture)

                ' Only an OK result opens a file. CheckFileExists and CheckPathExists make the
                ' dialog refuse names that do not exist.
                If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Return Open(OpenFileDlg.FileName, True)
                End If

            End With
        Else
            Return Open(FileName, False)
        End If

    End Function


#End Region

#Region " Properties "

#End Region

End Class
