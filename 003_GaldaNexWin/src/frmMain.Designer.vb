' Designer code of frmMain (written new: properties set here in English, not read from resources).
' Creates the main window's components declared in frmMain.vb: the toolbars manager with the main
' menu bar (child windows' menus merge into its File/Edit/View/Insert/Format/Tools/Windows/Help
' popups by key) and the toolbars barStandard, barFormat, barFormula, barWeb, the session context
' menus, the dock manager and its panes, the tabbed MDI manager, the task pane, the status bars, the
' session explorer, the property pane, the Messages/Commands panes, the task list, the help contents
' tree and the web browser.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain

    Friend WithEvents hpMainCHM As System.Windows.Forms.HelpProvider

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim OptionSet1 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("ObjectView")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("MenuBar")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuFile")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuEdit")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuView")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuInsert")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuFormat")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuTools")
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuWindows")
        Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuHelp")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("barStandard")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileNewDocument")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileOpen")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewSessionExplorer")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewProperties")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewTaskPane")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewMessages")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpContents")
        Dim UltraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("barFormat")
        Dim UltraToolbar4 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("barFormula")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("cbtFormulaCellRef")
        Dim TextBoxTool1 As Infragistics.Win.UltraWinToolbars.TextBoxTool = New Infragistics.Win.UltraWinToolbars.TextBoxTool("cbtFormulaBar")
        Dim UltraToolbar5 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("barWeb")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuWebBack")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuWebForward")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuWebStop")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuWebRefresh")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuWebHome")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuWebSearch")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuWebHistory")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuWebFavorites")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuWebAddToFavorites")
        Dim ComboBoxTool1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("mnuWebAddressBar")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuWebTOCPrev")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuWebTOCNext")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuWebTOCSynchro")
        Dim PopupMenuTool9 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuFile")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileNew")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileNewDataBook")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileNewDataChart")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileNewDataChart3D")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileNewReport")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileOpen")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileDataBase")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileClose")
        Dim PopupMenuTool10 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuFileRecent")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileExit")
        Dim PopupMenuTool11 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuEdit")
        Dim PopupMenuTool12 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuEditPane")
        Dim PopupMenuTool13 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuView")
        Dim PopupMenuTool14 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuViewToolBar")
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("mnuViewFormula", "")
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("mnuViewStatusBar", "")
        Dim StateButtonTool3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("mnuViewMDIList", "")
        Dim StateButtonTool4 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("mnuViewFullScreen", "")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewSessionExplorer")
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewProperties")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewTaskPane")
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewMessages")
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewCommand")
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewTaskList")
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewWebBrowser")
        Dim StateButtonTool5 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("mnuViewRightPane", "")
        Dim StateButtonTool6 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("mnuViewObjectLargeIcon", "ObjectView")
        Dim StateButtonTool7 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("mnuViewObjectsSmallIcon", "ObjectView")
        Dim StateButtonTool8 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("mnuViewObjectListIcon", "ObjectView")
        Dim StateButtonTool9 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("mnuViewObjectListDetail", "ObjectView")
        Dim PopupMenuTool15 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuViewArrangeIcon")
        Dim PopupMenuTool16 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuInsert")
        Dim PopupMenuTool17 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuFormat")
        Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFormatSessionExplorer")
        Dim PopupMenuTool18 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuTools")
        Dim ButtonTool37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuToolsConvert")
        Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuToolsCustomize")
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuToolsOption")
        Dim PopupMenuTool19 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuWindows")
        Dim StateButtonTool10 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("mnuWindowsTabbedMDI", "")
        Dim MdiWindowListTool1 As Infragistics.Win.UltraWinToolbars.MdiWindowListTool = New Infragistics.Win.UltraWinToolbars.MdiWindowListTool("mnuWindowsList")
        Dim MdiWindowListTool2 As Infragistics.Win.UltraWinToolbars.MdiWindowListTool = New Infragistics.Win.UltraWinToolbars.MdiWindowListTool("mnuWindowsList")
        Dim PopupMenuTool20 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuHelp")
        Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpContents")
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpIndex")
        Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpSearch")
        Dim ButtonTool43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpIndexResults")
        Dim ButtonTool44 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpSearchResults")
        Dim ButtonTool45 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpDynamic")
        Dim ButtonTool46 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpWebHome")
        Dim ButtonTool47 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpWebInfos")
        Dim ButtonTool48 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpWebSupport")
        Dim ButtonTool49 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpWebPurchasing")
        Dim ButtonTool50 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpNewsletter")
        Dim ButtonTool51 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpFeedback")
        Dim ButtonTool52 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpBug")
        Dim ButtonTool53 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpCheckLatestVersion")
        Dim ButtonTool54 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpRegister")
        Dim ButtonTool55 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpLicense")
        Dim ButtonTool56 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpAbout")
        Dim ButtonTool57 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileNew")
        Dim ButtonTool58 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileNewDocument")
        Dim ButtonTool59 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileNewDataBook")
        Dim ButtonTool60 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileNewDataChart")
        Dim ButtonTool61 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileNewDataChart3D")
        Dim ButtonTool62 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileNewReport")
        Dim ButtonTool63 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileOpen")
        Dim ButtonTool64 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileDataBase")
        Dim ButtonTool65 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileClose")
        Dim PopupMenuTool21 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuFileRecent")
        Dim ListTool1 As Infragistics.Win.UltraWinToolbars.ListTool = New Infragistics.Win.UltraWinToolbars.ListTool("mnuFileMRUList")
        Dim ListTool2 As Infragistics.Win.UltraWinToolbars.ListTool = New Infragistics.Win.UltraWinToolbars.ListTool("mnuFileMRUList")
        Dim ButtonTool66 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileExit")
        Dim PopupMenuTool22 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuEditPane")
        Dim ButtonTool67 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditPaneUndo")
        Dim ButtonTool68 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditPaneCut")
        Dim ButtonTool69 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditPaneCopy")
        Dim ButtonTool70 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditPanePaste")
        Dim ButtonTool71 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditPaneDelete")
        Dim ButtonTool72 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditPaneSelAll")
        Dim ButtonTool73 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditPaneUndo")
        Dim ButtonTool74 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditPaneCut")
        Dim ButtonTool75 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditPaneCopy")
        Dim ButtonTool76 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditPanePaste")
        Dim ButtonTool77 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditPaneDelete")
        Dim ButtonTool78 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditPaneSelAll")
        Dim PopupMenuTool23 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuViewToolBar")
        Dim ButtonTool79 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuToolsCustomize")
        Dim StateButtonTool11 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("mnuViewFormula", "")
        Dim StateButtonTool12 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("mnuViewStatusBar", "")
        Dim StateButtonTool13 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("mnuViewMDIList", "")
        Dim StateButtonTool14 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("mnuViewFullScreen", "")
        Dim ButtonTool80 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewMessages")
        Dim ButtonTool81 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewCommand")
        Dim ButtonTool82 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewWebBrowser")
        Dim ButtonTool83 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewTaskPane")
        Dim ButtonTool84 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewProperties")
        Dim ButtonTool85 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewTaskList")
        Dim ButtonTool86 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewSessionExplorer")
        Dim StateButtonTool15 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("mnuViewRightPane", "")
        Dim StateButtonTool16 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("mnuViewObjectLargeIcon", "ObjectView")
        Dim StateButtonTool17 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("mnuViewObjectsSmallIcon", "ObjectView")
        Dim StateButtonTool18 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("mnuViewObjectListIcon", "ObjectView")
        Dim StateButtonTool19 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("mnuViewObjectListDetail", "ObjectView")
        Dim PopupMenuTool24 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuViewArrangeIcon")
        Dim ButtonTool87 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewArrangeIconByName")
        Dim ButtonTool88 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewArrangeIconByType")
        Dim ButtonTool89 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewArrangeIconByCreated")
        Dim ButtonTool90 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewArrangeIconByModified")
        Dim ButtonTool91 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewArrangeIconByOriginalOrder")
        Dim ButtonTool92 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewArrangeIconByName")
        Dim ButtonTool93 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewArrangeIconByType")
        Dim ButtonTool94 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewArrangeIconByCreated")
        Dim ButtonTool95 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewArrangeIconByModified")
        Dim ButtonTool96 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewArrangeIconByOriginalOrder")
        Dim ButtonTool97 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFormatSessionExplorer")
        Dim ButtonTool98 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuToolsConvert")
        Dim ButtonTool99 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuToolsCustomize")
        Dim ButtonTool100 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuToolsOption")
        Dim StateButtonTool20 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("mnuWindowsTabbedMDI", "")
        Dim ButtonTool101 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpContents")
        Dim ButtonTool102 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpIndex")
        Dim ButtonTool103 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpSearch")
        Dim ButtonTool104 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpIndexResults")
        Dim ButtonTool105 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpSearchResults")
        Dim ButtonTool106 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpDynamic")
        Dim ButtonTool107 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpWebHome")
        Dim ButtonTool108 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpWebInfos")
        Dim ButtonTool109 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpWebSupport")
        Dim ButtonTool110 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpWebPurchasing")
        Dim ButtonTool111 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpNewsletter")
        Dim ButtonTool112 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpFeedback")
        Dim ButtonTool113 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpBug")
        Dim ButtonTool114 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpCheckLatestVersion")
        Dim ButtonTool115 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpRegister")
        Dim ButtonTool116 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpLicense")
        Dim ButtonTool117 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuHelpAbout")
        Dim ButtonTool118 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuWebBack")
        Dim ButtonTool119 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuWebForward")
        Dim ButtonTool120 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuWebStop")
        Dim ButtonTool121 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuWebRefresh")
        Dim ButtonTool122 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuWebHome")
        Dim ButtonTool123 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuWebSearch")
        Dim ButtonTool124 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuWebHistory")
        Dim ButtonTool125 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuWebFavorites")
        Dim ButtonTool126 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuWebAddToFavorites")
        Dim ComboBoxTool2 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("mnuWebAddressBar")
        Dim ValueList1 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ButtonTool127 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuWebTOCPrev")
        Dim ButtonTool128 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuWebTOCNext")
        Dim ButtonTool129 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuWebTOCSynchro")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("cbtFormulaCellRef")
        Dim TextBoxTool2 As Infragistics.Win.UltraWinToolbars.TextBoxTool = New Infragistics.Win.UltraWinToolbars.TextBoxTool("cbtFormulaBar")
        Dim ButtonTool130 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuWindowsActivateSession")
        Dim ButtonTool131 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileCloseSession")
        Dim ButtonTool132 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFormatSheetRenameSession")
        Dim ButtonTool133 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFormatDocumentSession")
        Dim ButtonTool134 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileExportSession")
        Dim ButtonTool135 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileImportSession")
        Dim ButtonTool136 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFilePrintSession")
        Dim ButtonTool137 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFilePreviewSession")
        Dim ButtonTool138 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileSaveAsSession")
        Dim ButtonTool139 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditCutSession")
        Dim ButtonTool140 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditCopySession")
        Dim ButtonTool141 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditUndoSession")
        Dim ButtonTool142 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditSelAllSession")
        Dim ButtonTool143 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditPasteSession")
        Dim ButtonTool144 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuInsertColumnSession")
        Dim ButtonTool145 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditDeleteSheetSession")
        Dim ButtonTool146 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuDataChangeDataTypeSession")
        Dim ButtonTool147 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFormatColumnPropertySession")
        Dim ButtonTool148 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditDeleteSession")
        Dim ButtonTool149 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFormatSheetInformationSession")
        Dim ButtonTool150 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFormatSheetPropertySession")
        Dim PopupMenuTool25 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuContextSessionExplorer")
        Dim ButtonTool151 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileNewDataBook")
        Dim ButtonTool152 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileNewDataChart")
        Dim ButtonTool153 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileNewDataChart3D")
        Dim ButtonTool154 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileNewReport")
        Dim StateButtonTool21 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("mnuViewRightPane", "")
        Dim ButtonTool155 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFormatSessionExplorer")
        Dim PopupMenuTool26 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuContextSessionBook")
        Dim ButtonTool156 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuWindowsActivateSession")
        Dim ButtonTool157 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileSaveAsSession")
        Dim ButtonTool158 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileImportSession")
        Dim ButtonTool159 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileExportSession")
        Dim ButtonTool160 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFilePrintSession")
        Dim ButtonTool161 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFilePreviewSession")
        Dim ButtonTool162 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFormatSheetRenameSession")
        Dim ButtonTool163 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileCloseSession")
        Dim ButtonTool164 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFormatDocumentSession")
        Dim PopupMenuTool27 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuContextSessionGraph")
        Dim ButtonTool165 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuWindowsActivateSession")
        Dim ButtonTool166 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileSaveAsSession")
        Dim ButtonTool167 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileExportSession")
        Dim ButtonTool168 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFilePrintSession")
        Dim ButtonTool169 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFilePreviewSession")
        Dim ButtonTool170 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditCopySession")
        Dim ButtonTool171 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileCloseSession")
        Dim ButtonTool172 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFormatDocumentSession")
        Dim PopupMenuTool28 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuContextSessionReport")
        Dim ButtonTool173 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuWindowsActivateSession")
        Dim ButtonTool174 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileSaveAsSession")
        Dim ButtonTool175 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileImportSession")
        Dim ButtonTool176 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileExportSession")
        Dim ButtonTool177 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFilePrintSession")
        Dim ButtonTool178 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFilePreviewSession")
        Dim ButtonTool179 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditUndoSession")
        Dim ButtonTool180 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditCutSession")
        Dim ButtonTool181 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditCopySession")
        Dim ButtonTool182 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditPasteSession")
        Dim ButtonTool183 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditSelAllSession")
        Dim ButtonTool184 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileCloseSession")
        Dim ButtonTool185 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFormatDocumentSession")
        Dim PopupMenuTool29 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuContextSessionSheet")
        Dim ButtonTool186 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuWindowsActivateSession")
        Dim ButtonTool187 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuInsertColumnSession")
        Dim ButtonTool188 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileExportSession")
        Dim ButtonTool189 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFilePrintSession")
        Dim ButtonTool190 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFilePreviewSession")
        Dim ButtonTool191 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFormatSheetRenameSession")
        Dim ButtonTool192 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditDeleteSheetSession")
        Dim ButtonTool193 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFormatSheetInformationSession")
        Dim ButtonTool194 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFormatSheetPropertySession")
        Dim PopupMenuTool30 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuContextSessionVariable")
        Dim ButtonTool195 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuWindowsActivateSession")
        Dim ButtonTool196 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditCutSession")
        Dim ButtonTool197 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditCopySession")
        Dim ButtonTool198 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditPasteSession")
        Dim ButtonTool199 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditDeleteSession")
        Dim ButtonTool200 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuDataChangeDataTypeSession")
        Dim ButtonTool201 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFormatColumnPropertySession")
        Dim PopupMenuTool31 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuContextSessionRightPane")
        Dim StateButtonTool22 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("mnuViewObjectLargeIcon", "ObjectView")
        Dim StateButtonTool23 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("mnuViewObjectsSmallIcon", "ObjectView")
        Dim StateButtonTool24 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("mnuViewObjectListIcon", "ObjectView")
        Dim StateButtonTool25 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("mnuViewObjectListDetail", "ObjectView")
        Dim PopupMenuTool32 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuViewArrangeIcon")
        Dim StateButtonTool26 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("mnuViewRightPane", "")
        Dim UltraStatusPanel1 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim UltraStatusPanel2 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim UltraStatusPanel3 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim UltraStatusPanel4 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim UltraStatusPanel5 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim UltraStatusPanel6 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim UltraStatusPanel7 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem7 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraTreeNode1 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode2 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode3 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft)
        Dim DockAreaPane2 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedRight)
        Dim DockAreaPane3 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedBottom)
        Me.hpMainCHM = New System.Windows.Forms.HelpProvider
        Me.ilsLarge = New System.Windows.Forms.ImageList(Me.components)
        Me.ilsSmall = New System.Windows.Forms.ImageList(Me.components)
        Me.ilsMain = New System.Windows.Forms.ImageList(Me.components)
        Me.tlbManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frmMain_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmMain_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmMain_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmMain_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.dockManager = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._frmMainUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmMainUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmMainUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmMainUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmMainAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.WindowDockingArea4 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.WindowDockingArea5 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.WindowDockingArea6 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.WindowDockingArea7 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow3 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow4 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow5 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow6 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow7 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow8 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.tabMDIManager = New Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager(Me.components)
        Me.stbMain = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar
        Me.stbMDIList = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar
        Me.exbMRUExplorerBar = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.pnlProperty = New System.Windows.Forms.Panel
        Me.PropertyGrid = New System.Windows.Forms.PropertyGrid
        Me.cboProperty = New System.Windows.Forms.ComboBox
        Me.pnlSession = New System.Windows.Forms.Panel
        Me.lvwSession = New System.Windows.Forms.ListView
        Me.sptSession = New System.Windows.Forms.Splitter
        Me.treSession = New Infragistics.Win.UltraWinTree.UltraTree
        Me.clhName = New System.Windows.Forms.ColumnHeader
        Me.clhIndex = New System.Windows.Forms.ColumnHeader
        Me.clhType = New System.Windows.Forms.ColumnHeader
        Me.clhSize = New System.Windows.Forms.ColumnHeader
        Me.clhCreated = New System.Windows.Forms.ColumnHeader
        Me.clhModified = New System.Windows.Forms.ColumnHeader
        Me.clhTitle = New System.Windows.Forms.ColumnHeader
        Me.clhSubject = New System.Windows.Forms.ColumnHeader
        Me.clhAuthor = New System.Windows.Forms.ColumnHeader
        Me.clhCategory = New System.Windows.Forms.ColumnHeader
        Me.clhKeyword = New System.Windows.Forms.ColumnHeader
        Me.clhComment = New System.Windows.Forms.ColumnHeader
        Me.lvwTaskList = New System.Windows.Forms.ListView
        Me.colTask = New System.Windows.Forms.ColumnHeader
        Me.colDescription = New System.Windows.Forms.ColumnHeader
        Me.colAssign = New System.Windows.Forms.ColumnHeader
        Me.rtfMessages = New System.Windows.Forms.RichTextBox
        Me.rtfCommands = New System.Windows.Forms.RichTextBox
        Me.treTOC = New Infragistics.Win.UltraWinTree.UltraTree
        Me.brwWebBrowser = New AxSHDocVw.AxWebBrowser
        CType(Me.tlbManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dockManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlProperty.SuspendLayout()
        Me.pnlSession.SuspendLayout()
        Me.SuspendLayout()
        '
        'ilsLarge, ilsSmall, ilsMain
        '
        Me.ilsLarge.ImageSize = New System.Drawing.Size(32, 32)
        Me.ilsSmall.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilsMain.ImageSize = New System.Drawing.Size(16, 16)
        '
        'tlbManager
        '
        Me.tlbManager.DockWithinContainer = Me
        Me.tlbManager.ShowFullMenusDelay = 500
        Me.tlbManager.OptionSets.Add(OptionSet1)
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.Text = "Menu Bar"
        UltraToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2, PopupMenuTool3, PopupMenuTool4, PopupMenuTool5, PopupMenuTool6, PopupMenuTool7, PopupMenuTool8})
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        ButtonTool7.InstanceProps.IsFirstInGroup = True
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 1
        UltraToolbar2.Text = "Standard"
        UltraToolbar2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7})
        UltraToolbar3.DockedColumn = 1
        UltraToolbar3.DockedRow = 1
        UltraToolbar3.Text = "Formatting"
        LabelTool1.InstanceProps.Width = 60
        TextBoxTool1.InstanceProps.Width = 500
        UltraToolbar4.DockedColumn = 0
        UltraToolbar4.DockedRow = 2
        UltraToolbar4.Text = "Formula Bar"
        UltraToolbar4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {LabelTool1, TextBoxTool1})
        ButtonTool13.InstanceProps.IsFirstInGroup = True
        ComboBoxTool1.InstanceProps.IsFirstInGroup = True
        ComboBoxTool1.InstanceProps.Width = 300
        ButtonTool17.InstanceProps.IsFirstInGroup = True
        UltraToolbar5.DockedColumn = 0
        UltraToolbar5.DockedRow = 3
        UltraToolbar5.Text = "Web"
        UltraToolbar5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16, ComboBoxTool1, ButtonTool17, ButtonTool18, ButtonTool19})
        Me.tlbManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1, UltraToolbar2, UltraToolbar3, UltraToolbar4, UltraToolbar5})
        PopupMenuTool9.SharedProps.Caption = "&File"
        PopupMenuTool9.SharedProps.CustomizerDescription = "File"
        PopupMenuTool9.SharedProps.MergeOrder = 0
        ButtonTool25.InstanceProps.IsFirstInGroup = True
        PopupMenuTool10.InstanceProps.IsFirstInGroup = True
        ButtonTool28.InstanceProps.IsFirstInGroup = True
        PopupMenuTool9.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool20, ButtonTool21, ButtonTool22, ButtonTool23, ButtonTool24, ButtonTool25, ButtonTool26, ButtonTool27, PopupMenuTool10, ButtonTool28})
        PopupMenuTool11.SharedProps.Caption = "&Edit"
        PopupMenuTool11.SharedProps.CustomizerDescription = "Edit"
        PopupMenuTool11.SharedProps.MergeOrder = 1
        PopupMenuTool12.InstanceProps.IsFirstInGroup = True
        PopupMenuTool11.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool12})
        PopupMenuTool13.SharedProps.Caption = "&View"
        PopupMenuTool13.SharedProps.CustomizerDescription = "View"
        PopupMenuTool13.SharedProps.MergeOrder = 2
        ButtonTool29.InstanceProps.IsFirstInGroup = True
        StateButtonTool5.InstanceProps.IsFirstInGroup = True
        PopupMenuTool13.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool14, StateButtonTool1, StateButtonTool2, StateButtonTool3, StateButtonTool4, ButtonTool29, ButtonTool30, ButtonTool31, ButtonTool32, ButtonTool33, ButtonTool34, ButtonTool35, StateButtonTool5, StateButtonTool6, StateButtonTool7, StateButtonTool8, StateButtonTool9, PopupMenuTool15})
        PopupMenuTool16.SharedProps.Caption = "&Insert"
        PopupMenuTool16.SharedProps.CustomizerDescription = "Insert"
        PopupMenuTool16.SharedProps.MergeOrder = 3
        PopupMenuTool17.SharedProps.Caption = "F&ormat"
        PopupMenuTool17.SharedProps.CustomizerDescription = "Format"
        PopupMenuTool17.SharedProps.MergeOrder = 4
        ButtonTool36.InstanceProps.IsFirstInGroup = True
        PopupMenuTool17.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool36})
        PopupMenuTool18.SharedProps.Caption = "&Tools"
        PopupMenuTool18.SharedProps.CustomizerDescription = "Tools"
        PopupMenuTool18.SharedProps.MergeOrder = 8
        ButtonTool38.InstanceProps.IsFirstInGroup = True
        PopupMenuTool18.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool37, ButtonTool38, ButtonTool39})
        PopupMenuTool19.SharedProps.Caption = "&Windows"
        PopupMenuTool19.SharedProps.CustomizerDescription = "Windows"
        PopupMenuTool19.SharedProps.MergeOrder = 9
        MdiWindowListTool1.InstanceProps.IsFirstInGroup = True
        PopupMenuTool19.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool10, MdiWindowListTool1})
        PopupMenuTool20.SharedProps.Caption = "&Help"
        PopupMenuTool20.SharedProps.CustomizerDescription = "Help"
        PopupMenuTool20.SharedProps.MergeOrder = 10
        ButtonTool46.InstanceProps.IsFirstInGroup = True
        ButtonTool54.InstanceProps.IsFirstInGroup = True
        ButtonTool56.InstanceProps.IsFirstInGroup = True
        PopupMenuTool20.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool40, ButtonTool41, ButtonTool42, ButtonTool43, ButtonTool44, ButtonTool45, ButtonTool46, ButtonTool47, ButtonTool48, ButtonTool49, ButtonTool50, ButtonTool51, ButtonTool52, ButtonTool53, ButtonTool54, ButtonTool55, ButtonTool56})
        ButtonTool57.SharedProps.Caption = "&New..."
        ButtonTool57.SharedProps.CustomizerDescription = "New"
        ButtonTool57.SharedProps.MergeOrder = 0
        ButtonTool58.SharedProps.Caption = "New Data Book"
        ButtonTool58.SharedProps.CustomizerDescription = "New Data Book"
        ButtonTool58.SharedProps.Tag = "NewDataBook"
        ButtonTool58.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlN
        ButtonTool59.SharedProps.Caption = "New &Data Book"
        ButtonTool59.SharedProps.CustomizerDescription = "New Data Book"
        ButtonTool59.SharedProps.Tag = "NewDataBook"
        ButtonTool59.SharedProps.MergeOrder = 0
        ButtonTool60.SharedProps.Caption = "New &Chart"
        ButtonTool60.SharedProps.CustomizerDescription = "New Chart"
        ButtonTool60.SharedProps.Tag = "NewDataChart"
        ButtonTool60.SharedProps.MergeOrder = 0
        ButtonTool61.SharedProps.Caption = "New Chart &3D"
        ButtonTool61.SharedProps.CustomizerDescription = "New Chart 3D"
        ButtonTool61.SharedProps.Tag = "NewDataChart3D"
        ButtonTool61.SharedProps.MergeOrder = 0
        ButtonTool62.SharedProps.Caption = "New &Report"
        ButtonTool62.SharedProps.CustomizerDescription = "New Report"
        ButtonTool62.SharedProps.Tag = "NewReport"
        ButtonTool62.SharedProps.MergeOrder = 0
        ButtonTool63.SharedProps.Caption = "&Open..."
        ButtonTool63.SharedProps.CustomizerDescription = "Open"
        ButtonTool63.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        ButtonTool63.SharedProps.MergeOrder = 0
        ButtonTool64.SharedProps.Caption = "Open Data&base..."
        ButtonTool64.SharedProps.CustomizerDescription = "Open Database"
        ButtonTool64.SharedProps.MergeOrder = 0
        ButtonTool65.SharedProps.Caption = "&Close"
        ButtonTool65.SharedProps.CustomizerDescription = "Close"
        ButtonTool65.SharedProps.MergeOrder = 0
        PopupMenuTool21.SharedProps.Caption = "Recent &Files"
        PopupMenuTool21.SharedProps.CustomizerDescription = "Recent Files"
        PopupMenuTool21.SharedProps.MergeOrder = 10
        PopupMenuTool21.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ListTool1})
        ListTool2.SharedProps.Caption = "Recent Files"
        ListTool2.SharedProps.CustomizerDescription = "Recent Files"
        ButtonTool66.SharedProps.Caption = "E&xit"
        ButtonTool66.SharedProps.CustomizerDescription = "Exit"
        ButtonTool66.SharedProps.MergeOrder = 10
        PopupMenuTool22.SharedProps.Caption = "&Messages Pane"
        PopupMenuTool22.SharedProps.CustomizerDescription = "Messages Pane"
        PopupMenuTool22.SharedProps.MergeOrder = 10
        ButtonTool68.InstanceProps.IsFirstInGroup = True
        ButtonTool72.InstanceProps.IsFirstInGroup = True
        PopupMenuTool22.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool67, ButtonTool68, ButtonTool69, ButtonTool70, ButtonTool71, ButtonTool72})
        ButtonTool73.SharedProps.Caption = "&Undo"
        ButtonTool73.SharedProps.CustomizerDescription = "Undo"
        ButtonTool74.SharedProps.Caption = "Cu&t"
        ButtonTool74.SharedProps.CustomizerDescription = "Cut"
        ButtonTool75.SharedProps.Caption = "&Copy"
        ButtonTool75.SharedProps.CustomizerDescription = "Copy"
        ButtonTool76.SharedProps.Caption = "&Paste"
        ButtonTool76.SharedProps.CustomizerDescription = "Paste"
        ButtonTool77.SharedProps.Caption = "&Delete"
        ButtonTool77.SharedProps.CustomizerDescription = "Delete"
        ButtonTool78.SharedProps.Caption = "Select &All"
        ButtonTool78.SharedProps.CustomizerDescription = "Select All"
        PopupMenuTool23.SharedProps.Caption = "&Toolbars"
        PopupMenuTool23.SharedProps.CustomizerDescription = "Toolbars"
        PopupMenuTool23.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool79})
        StateButtonTool11.SharedProps.Caption = "&Formula Bar"
        StateButtonTool11.SharedProps.CustomizerDescription = "Formula Bar"
        StateButtonTool11.Checked = True
        StateButtonTool12.SharedProps.Caption = "&Status Bar"
        StateButtonTool12.SharedProps.CustomizerDescription = "Status Bar"
        StateButtonTool12.Checked = True
        StateButtonTool13.SharedProps.Caption = "&Window List Bar"
        StateButtonTool13.SharedProps.CustomizerDescription = "Window List Bar"
        StateButtonTool13.SharedProps.Visible = False
        StateButtonTool14.SharedProps.Caption = "F&ull Screen"
        StateButtonTool14.SharedProps.CustomizerDescription = "Full Screen"
        StateButtonTool14.Checked = True
        ButtonTool80.SharedProps.Caption = "&Messages"
        ButtonTool80.SharedProps.CustomizerDescription = "Messages"
        ButtonTool81.SharedProps.Caption = "&Commands"
        ButtonTool81.SharedProps.CustomizerDescription = "Commands"
        ButtonTool82.SharedProps.Caption = "&Web Browser"
        ButtonTool82.SharedProps.CustomizerDescription = "Web Browser"
        ButtonTool83.SharedProps.Caption = "Task &Pane"
        ButtonTool83.SharedProps.CustomizerDescription = "Task Pane"
        ButtonTool84.SharedProps.Caption = "P&roperties"
        ButtonTool84.SharedProps.CustomizerDescription = "Properties"
        ButtonTool85.SharedProps.Caption = "Task &List"
        ButtonTool85.SharedProps.CustomizerDescription = "Task List"
        ButtonTool86.SharedProps.Caption = "Session &Explorer"
        ButtonTool86.SharedProps.CustomizerDescription = "Session Explorer"
        StateButtonTool15.SharedProps.Caption = "Session &Files Pane"
        StateButtonTool15.SharedProps.CustomizerDescription = "Session Files Pane"
        StateButtonTool16.SharedProps.Caption = "Lar&ge Icons"
        StateButtonTool16.SharedProps.CustomizerDescription = "Large Icons"
        StateButtonTool16.SharedProps.Visible = False
        StateButtonTool17.SharedProps.Caption = "S&mall Icons"
        StateButtonTool17.SharedProps.CustomizerDescription = "Small Icons"
        StateButtonTool17.SharedProps.Visible = False
        StateButtonTool18.SharedProps.Caption = "L&ist"
        StateButtonTool18.SharedProps.CustomizerDescription = "List"
        StateButtonTool18.SharedProps.Visible = False
        StateButtonTool19.SharedProps.Caption = "&Details"
        StateButtonTool19.SharedProps.CustomizerDescription = "Details"
        StateButtonTool19.SharedProps.Visible = False
        PopupMenuTool24.SharedProps.Caption = "Arrange &Icons"
        PopupMenuTool24.SharedProps.CustomizerDescription = "Arrange Icons"
        PopupMenuTool24.SharedProps.Visible = False
        ButtonTool91.InstanceProps.IsFirstInGroup = True
        PopupMenuTool24.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool87, ButtonTool88, ButtonTool89, ButtonTool90, ButtonTool91})
        ButtonTool92.SharedProps.Caption = "By &Name"
        ButtonTool92.SharedProps.CustomizerDescription = "By Name"
        ButtonTool93.SharedProps.Caption = "By &Type"
        ButtonTool93.SharedProps.CustomizerDescription = "By Type"
        ButtonTool94.SharedProps.Caption = "By &Created"
        ButtonTool94.SharedProps.CustomizerDescription = "By Created"
        ButtonTool95.SharedProps.Caption = "By &Modified"
        ButtonTool95.SharedProps.CustomizerDescription = "By Modified"
        ButtonTool96.SharedProps.Caption = "By &Original Order"
        ButtonTool96.SharedProps.CustomizerDescription = "By Original Order"
        ButtonTool97.SharedProps.Caption = "&Session Explorer..."
        ButtonTool97.SharedProps.CustomizerDescription = "Session Explorer"
        ButtonTool97.SharedProps.MergeOrder = 10
        ButtonTool98.SharedProps.Caption = "&Convert Old Data Book..."
        ButtonTool98.SharedProps.CustomizerDescription = "Convert Old Data Book"
        ButtonTool99.SharedProps.Caption = "C&ustomize..."
        ButtonTool99.SharedProps.CustomizerDescription = "Customize"
        ButtonTool100.SharedProps.Caption = "&Options..."
        ButtonTool100.SharedProps.CustomizerDescription = "Options"
        StateButtonTool20.SharedProps.Caption = "&Tabbed Windows"
        StateButtonTool20.SharedProps.CustomizerDescription = "Tabbed Windows"
        StateButtonTool20.Checked = True
        ButtonTool101.SharedProps.Caption = "&Contents"
        ButtonTool101.SharedProps.CustomizerDescription = "Contents"
        ButtonTool102.SharedProps.Caption = "&Index"
        ButtonTool102.SharedProps.CustomizerDescription = "Index"
        ButtonTool103.SharedProps.Caption = "&Search"
        ButtonTool103.SharedProps.CustomizerDescription = "Search"
        ButtonTool104.SharedProps.Caption = "Index &Results"
        ButtonTool104.SharedProps.CustomizerDescription = "Index Results"
        ButtonTool105.SharedProps.Caption = "Search R&esults"
        ButtonTool105.SharedProps.CustomizerDescription = "Search Results"
        ButtonTool106.SharedProps.Caption = "&Dynamic Help"
        ButtonTool106.SharedProps.CustomizerDescription = "Dynamic Help"
        ButtonTool107.SharedProps.Caption = "GaldaNex on the &Web"
        ButtonTool107.SharedProps.CustomizerDescription = "GaldaNex on the Web"
        ButtonTool108.SharedProps.Caption = "Product &Information"
        ButtonTool108.SharedProps.CustomizerDescription = "Product Information"
        ButtonTool109.SharedProps.Caption = "Online Su&pport"
        ButtonTool109.SharedProps.CustomizerDescription = "Online Support"
        ButtonTool110.SharedProps.Caption = "&Purchasing"
        ButtonTool110.SharedProps.CustomizerDescription = "Purchasing"
        ButtonTool111.SharedProps.Caption = "Subscribe to the &Newsletter"
        ButtonTool111.SharedProps.CustomizerDescription = "Subscribe to the Newsletter"
        ButtonTool112.SharedProps.Caption = "Send &Feedback"
        ButtonTool112.SharedProps.CustomizerDescription = "Send Feedback"
        ButtonTool113.SharedProps.Caption = "Report a &Bug"
        ButtonTool113.SharedProps.CustomizerDescription = "Report a Bug"
        ButtonTool114.SharedProps.Caption = "Check for the &Latest Version"
        ButtonTool114.SharedProps.CustomizerDescription = "Check for the Latest Version"
        ButtonTool115.SharedProps.Caption = "&Register..."
        ButtonTool115.SharedProps.CustomizerDescription = "Register"
        ButtonTool116.SharedProps.Caption = "&License..."
        ButtonTool116.SharedProps.CustomizerDescription = "License"
        ButtonTool117.SharedProps.Caption = "&About GaldaNex..."
        ButtonTool117.SharedProps.CustomizerDescription = "About GaldaNex"
        ButtonTool118.SharedProps.Caption = "Back"
        ButtonTool118.SharedProps.CustomizerDescription = "Back"
        ButtonTool119.SharedProps.Caption = "Forward"
        ButtonTool119.SharedProps.CustomizerDescription = "Forward"
        ButtonTool120.SharedProps.Caption = "Stop"
        ButtonTool120.SharedProps.CustomizerDescription = "Stop"
        ButtonTool121.SharedProps.Caption = "Refresh"
        ButtonTool121.SharedProps.CustomizerDescription = "Refresh"
        ButtonTool122.SharedProps.Caption = "Home"
        ButtonTool122.SharedProps.CustomizerDescription = "Home"
        ButtonTool123.SharedProps.Caption = "Search"
        ButtonTool123.SharedProps.CustomizerDescription = "Search"
        ButtonTool124.SharedProps.Caption = "History"
        ButtonTool124.SharedProps.CustomizerDescription = "History"
        ButtonTool125.SharedProps.Caption = "Favorites"
        ButtonTool125.SharedProps.CustomizerDescription = "Favorites"
        ButtonTool126.SharedProps.Caption = "Add to Favorites"
        ButtonTool126.SharedProps.CustomizerDescription = "Add to Favorites"
        ComboBoxTool2.SharedProps.Caption = "Address"
        ComboBoxTool2.SharedProps.CustomizerDescription = "Address"
        ComboBoxTool2.SharedProps.Width = 300
        ComboBoxTool2.ValueList = ValueList1
        ButtonTool127.SharedProps.Caption = "Previous Topic"
        ButtonTool127.SharedProps.CustomizerDescription = "Previous Topic"
        ButtonTool128.SharedProps.Caption = "Next Topic"
        ButtonTool128.SharedProps.CustomizerDescription = "Next Topic"
        ButtonTool129.SharedProps.Caption = "Sync Contents"
        ButtonTool129.SharedProps.CustomizerDescription = "Sync Contents"
        LabelTool2.SharedProps.Caption = "A1"
        LabelTool2.SharedProps.CustomizerDescription = "A1"
        LabelTool2.SharedProps.Width = 60
        TextBoxTool2.SharedProps.Caption = "Formula"
        TextBoxTool2.SharedProps.CustomizerDescription = "Formula"
        TextBoxTool2.SharedProps.Width = 500
        ButtonTool130.SharedProps.Caption = "&Activate"
        ButtonTool130.SharedProps.CustomizerDescription = "Activate"
        ButtonTool131.SharedProps.Caption = "&Close"
        ButtonTool131.SharedProps.CustomizerDescription = "Close"
        ButtonTool132.SharedProps.Caption = "Re&name"
        ButtonTool132.SharedProps.CustomizerDescription = "Rename"
        ButtonTool133.SharedProps.Caption = "&Properties..."
        ButtonTool133.SharedProps.CustomizerDescription = "Properties"
        ButtonTool134.SharedProps.Caption = "&Export..."
        ButtonTool134.SharedProps.CustomizerDescription = "Export"
        ButtonTool135.SharedProps.Caption = "&Import..."
        ButtonTool135.SharedProps.CustomizerDescription = "Import"
        ButtonTool136.SharedProps.Caption = "&Print..."
        ButtonTool136.SharedProps.CustomizerDescription = "Print"
        ButtonTool137.SharedProps.Caption = "Print Pre&view"
        ButtonTool137.SharedProps.CustomizerDescription = "Print Preview"
        ButtonTool138.SharedProps.Caption = "Save &As..."
        ButtonTool138.SharedProps.CustomizerDescription = "Save As"
        ButtonTool139.SharedProps.Caption = "Cu&t"
        ButtonTool139.SharedProps.CustomizerDescription = "Cut"
        ButtonTool140.SharedProps.Caption = "&Copy"
        ButtonTool140.SharedProps.CustomizerDescription = "Copy"
        ButtonTool141.SharedProps.Caption = "&Undo"
        ButtonTool141.SharedProps.CustomizerDescription = "Undo"
        ButtonTool142.SharedProps.Caption = "Select &All"
        ButtonTool142.SharedProps.CustomizerDescription = "Select All"
        ButtonTool143.SharedProps.Caption = "&Paste"
        ButtonTool143.SharedProps.CustomizerDescription = "Paste"
        ButtonTool144.SharedProps.Caption = "Insert C&olumn"
        ButtonTool144.SharedProps.CustomizerDescription = "Insert Column"
        ButtonTool145.SharedProps.Caption = "&Delete Sheet"
        ButtonTool145.SharedProps.CustomizerDescription = "Delete Sheet"
        ButtonTool146.SharedProps.Caption = "Change Data &Type..."
        ButtonTool146.SharedProps.CustomizerDescription = "Change Data Type"
        ButtonTool147.SharedProps.Caption = "Column P&roperties..."
        ButtonTool147.SharedProps.CustomizerDescription = "Column Properties"
        ButtonTool148.SharedProps.Caption = "&Delete"
        ButtonTool148.SharedProps.CustomizerDescription = "Delete"
        ButtonTool149.SharedProps.Caption = "Sheet &Information"
        ButtonTool149.SharedProps.CustomizerDescription = "Sheet Information"
        ButtonTool150.SharedProps.Caption = "Sheet P&roperties..."
        ButtonTool150.SharedProps.CustomizerDescription = "Sheet Properties"
        PopupMenuTool25.SharedProps.Caption = "Session Explorer"
        PopupMenuTool25.SharedProps.CustomizerDescription = "Session Explorer"
        StateButtonTool21.InstanceProps.IsFirstInGroup = True
        ButtonTool155.InstanceProps.IsFirstInGroup = True
        PopupMenuTool25.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool151, ButtonTool152, ButtonTool153, ButtonTool154, StateButtonTool21, ButtonTool155})
        PopupMenuTool26.SharedProps.Caption = "Session Book"
        PopupMenuTool26.SharedProps.CustomizerDescription = "Session Book"
        ButtonTool157.InstanceProps.IsFirstInGroup = True
        ButtonTool160.InstanceProps.IsFirstInGroup = True
        ButtonTool162.InstanceProps.IsFirstInGroup = True
        ButtonTool164.InstanceProps.IsFirstInGroup = True
        PopupMenuTool26.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool156, ButtonTool157, ButtonTool158, ButtonTool159, ButtonTool160, ButtonTool161, ButtonTool162, ButtonTool163, ButtonTool164})
        PopupMenuTool27.SharedProps.Caption = "Session Graph"
        PopupMenuTool27.SharedProps.CustomizerDescription = "Session Graph"
        ButtonTool166.InstanceProps.IsFirstInGroup = True
        ButtonTool168.InstanceProps.IsFirstInGroup = True
        ButtonTool170.InstanceProps.IsFirstInGroup = True
        ButtonTool171.InstanceProps.IsFirstInGroup = True
        ButtonTool172.InstanceProps.IsFirstInGroup = True
        PopupMenuTool27.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool165, ButtonTool166, ButtonTool167, ButtonTool168, ButtonTool169, ButtonTool170, ButtonTool171, ButtonTool172})
        PopupMenuTool28.SharedProps.Caption = "Session Report"
        PopupMenuTool28.SharedProps.CustomizerDescription = "Session Report"
        ButtonTool174.InstanceProps.IsFirstInGroup = True
        ButtonTool177.InstanceProps.IsFirstInGroup = True
        ButtonTool179.InstanceProps.IsFirstInGroup = True
        ButtonTool180.InstanceProps.IsFirstInGroup = True
        ButtonTool184.InstanceProps.IsFirstInGroup = True
        ButtonTool185.InstanceProps.IsFirstInGroup = True
        PopupMenuTool28.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool173, ButtonTool174, ButtonTool175, ButtonTool176, ButtonTool177, ButtonTool178, ButtonTool179, ButtonTool180, ButtonTool181, ButtonTool182, ButtonTool183, ButtonTool184, ButtonTool185})
        PopupMenuTool29.SharedProps.Caption = "Session Sheet"
        PopupMenuTool29.SharedProps.CustomizerDescription = "Session Sheet"
        ButtonTool187.InstanceProps.IsFirstInGroup = True
        ButtonTool188.InstanceProps.IsFirstInGroup = True
        ButtonTool191.InstanceProps.IsFirstInGroup = True
        ButtonTool193.InstanceProps.IsFirstInGroup = True
        PopupMenuTool29.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool186, ButtonTool187, ButtonTool188, ButtonTool189, ButtonTool190, ButtonTool191, ButtonTool192, ButtonTool193, ButtonTool194})
        PopupMenuTool30.SharedProps.Caption = "Session Variable"
        PopupMenuTool30.SharedProps.CustomizerDescription = "Session Variable"
        ButtonTool196.InstanceProps.IsFirstInGroup = True
        ButtonTool200.InstanceProps.IsFirstInGroup = True
        PopupMenuTool30.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool195, ButtonTool196, ButtonTool197, ButtonTool198, ButtonTool199, ButtonTool200, ButtonTool201})
        PopupMenuTool31.SharedProps.Caption = "Session RightPane"
        PopupMenuTool31.SharedProps.CustomizerDescription = "Session RightPane"
        PopupMenuTool32.InstanceProps.IsFirstInGroup = True
        StateButtonTool26.InstanceProps.IsFirstInGroup = True
        PopupMenuTool31.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool22, StateButtonTool23, StateButtonTool24, StateButtonTool25, PopupMenuTool32, StateButtonTool26})
        Me.tlbManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool9, PopupMenuTool11, PopupMenuTool13, PopupMenuTool16, PopupMenuTool17, PopupMenuTool18, PopupMenuTool19, PopupMenuTool20, ButtonTool57, ButtonTool58, ButtonTool59, ButtonTool60, ButtonTool61, ButtonTool62, ButtonTool63, ButtonTool64, ButtonTool65, PopupMenuTool21, ListTool2, ButtonTool66, PopupMenuTool22, ButtonTool73, ButtonTool74, ButtonTool75, ButtonTool76, ButtonTool77, ButtonTool78, PopupMenuTool23, StateButtonTool11, StateButtonTool12, StateButtonTool13, StateButtonTool14, ButtonTool80, ButtonTool81, ButtonTool82, ButtonTool83, ButtonTool84, ButtonTool85, ButtonTool86, StateButtonTool15, StateButtonTool16, StateButtonTool17, StateButtonTool18, StateButtonTool19, PopupMenuTool24, ButtonTool92, ButtonTool93, ButtonTool94, ButtonTool95, ButtonTool96, ButtonTool97, ButtonTool98, ButtonTool99, ButtonTool100, StateButtonTool20, ButtonTool101, ButtonTool102, ButtonTool103, ButtonTool104, ButtonTool105, ButtonTool106, ButtonTool107, ButtonTool108, ButtonTool109, ButtonTool110, ButtonTool111, ButtonTool112, ButtonTool113, ButtonTool114, ButtonTool115, ButtonTool116, ButtonTool117, ButtonTool118, ButtonTool119, ButtonTool120, ButtonTool121, ButtonTool122, ButtonTool123, ButtonTool124, ButtonTool125, ButtonTool126, ComboBoxTool2, ButtonTool127, ButtonTool128, ButtonTool129, LabelTool2, TextBoxTool2, ButtonTool130, ButtonTool131, ButtonTool132, ButtonTool133, ButtonTool134, ButtonTool135, ButtonTool136, ButtonTool137, ButtonTool138, ButtonTool139, ButtonTool140, ButtonTool141, ButtonTool142, ButtonTool143, ButtonTool144, ButtonTool145, ButtonTool146, ButtonTool147, ButtonTool148, ButtonTool149, ButtonTool150, PopupMenuTool25, PopupMenuTool26, PopupMenuTool27, PopupMenuTool28, PopupMenuTool29, PopupMenuTool30, PopupMenuTool31, MdiWindowListTool2})
        '
        '_frmMain_Toolbars_Dock_Area_Left
        '
        Me._frmMain_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMain_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._frmMain_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmMain_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMain_Toolbars_Dock_Area_Left.Name = "_frmMain_Toolbars_Dock_Area_Left"
        Me._frmMain_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tlbManager
        '
        '_frmMain_Toolbars_Dock_Area_Right
        '
        Me._frmMain_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMain_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._frmMain_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmMain_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMain_Toolbars_Dock_Area_Right.Name = "_frmMain_Toolbars_Dock_Area_Right"
        Me._frmMain_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tlbManager
        '
        '_frmMain_Toolbars_Dock_Area_Top
        '
        Me._frmMain_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMain_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._frmMain_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmMain_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMain_Toolbars_Dock_Area_Top.Name = "_frmMain_Toolbars_Dock_Area_Top"
        Me._frmMain_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tlbManager
        '
        '_frmMain_Toolbars_Dock_Area_Bottom
        '
        Me._frmMain_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMain_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._frmMain_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmMain_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMain_Toolbars_Dock_Area_Bottom.Name = "_frmMain_Toolbars_Dock_Area_Bottom"
        Me._frmMain_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tlbManager
        '
        'stbMain
        '
        UltraStatusPanel1.Key = "cbtStatusMsg"
        UltraStatusPanel1.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring
        UltraStatusPanel2.Key = "cbtStatusProgressBar"
        UltraStatusPanel2.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.Progress
        UltraStatusPanel2.Width = 120
        UltraStatusPanel3.Key = "cbtStatusCellPosition"
        UltraStatusPanel3.Width = 150
        UltraStatusPanel4.Key = "cbtStatusRowCount"
        UltraStatusPanel4.Width = 70
        UltraStatusPanel5.Key = "cbtStatusCharPosition"
        UltraStatusPanel5.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.CharacterPosition
        UltraStatusPanel5.Visible = False
        UltraStatusPanel5.Width = 150
        UltraStatusPanel6.Key = "cbtStatusCursorPosition"
        UltraStatusPanel6.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.CursorPosition
        UltraStatusPanel6.Visible = False
        UltraStatusPanel6.Width = 150
        Me.stbMain.Panels.AddRange(New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel() {UltraStatusPanel1, UltraStatusPanel2, UltraStatusPanel3, UltraStatusPanel4, UltraStatusPanel5, UltraStatusPanel6})
        Me.stbMain.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.stbMain.Name = "stbMain"
        Me.stbMain.Size = New System.Drawing.Size(1000, 23)
        Me.stbMain.TabIndex = 1
        '
        'stbMDIList
        '
        UltraStatusPanel7.Key = "MDIList"
        UltraStatusPanel7.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring
        UltraStatusPanel7.Style = Infragistics.Win.UltraWinStatusBar.PanelStyle.MDIList
        Me.stbMDIList.Panels.AddRange(New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel() {UltraStatusPanel7})
        Me.stbMDIList.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.stbMDIList.Name = "stbMDIList"
        Me.stbMDIList.Size = New System.Drawing.Size(1000, 23)
        Me.stbMDIList.TabIndex = 2
        Me.stbMDIList.Visible = False
        '
        'exbMRUExplorerBar
        '
        UltraExplorerBarItem1.Key = "OpenDocument"
        UltraExplorerBarItem1.Text = "Open a document"
        UltraExplorerBarItem1.Settings.AppearancesSmall.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        UltraExplorerBarItem2.Key = "MoreDocuments"
        UltraExplorerBarItem2.Text = "More documents..."
        UltraExplorerBarItem3.Key = "NewDocument"
        UltraExplorerBarItem3.Text = "New"
        UltraExplorerBarItem3.Settings.AppearancesSmall.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        UltraExplorerBarItem4.Key = "BlankDataBook"
        UltraExplorerBarItem4.Text = "Blank data book"
        UltraExplorerBarItem5.Key = "BlankDataChart"
        UltraExplorerBarItem5.Text = "Blank chart"
        UltraExplorerBarItem6.Key = "BlankDataChart3D"
        UltraExplorerBarItem6.Text = "Blank 3D chart"
        UltraExplorerBarItem7.Key = "BlankReport"
        UltraExplorerBarItem7.Text = "Blank report"
        UltraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1, UltraExplorerBarItem2, UltraExplorerBarItem3, UltraExplorerBarItem4, UltraExplorerBarItem5, UltraExplorerBarItem6, UltraExplorerBarItem7})
        UltraExplorerBarGroup1.Key = "NewDocument"
        UltraExplorerBarGroup1.Text = "New Document"
        Me.exbMRUExplorerBar.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1})
        Me.exbMRUExplorerBar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.exbMRUExplorerBar.Name = "exbMRUExplorerBar"
        Me.exbMRUExplorerBar.Size = New System.Drawing.Size(240, 400)
        Me.exbMRUExplorerBar.TabIndex = 0
        '
        'pnlProperty
        '
        Me.cboProperty.Dock = System.Windows.Forms.DockStyle.Top
        Me.cboProperty.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProperty.DisplayMember = "Text"
        Me.cboProperty.Name = "cboProperty"
        Me.cboProperty.TabIndex = 0
        Me.PropertyGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PropertyGrid.Name = "PropertyGrid"
        Me.PropertyGrid.TabIndex = 1
        Me.pnlProperty.Controls.Add(Me.PropertyGrid)
        Me.pnlProperty.Controls.Add(Me.cboProperty)
        Me.pnlProperty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlProperty.Name = "pnlProperty"
        Me.pnlProperty.Size = New System.Drawing.Size(240, 400)
        '
        'pnlSession
        '
        UltraTreeNode1.Key = "Data"
        UltraTreeNode1.Text = "Data"
        UltraTreeNode2.Key = "Graph"
        UltraTreeNode2.Text = "Graphs"
        UltraTreeNode3.Key = "Report"
        UltraTreeNode3.Text = "Reports"
        Me.treSession.Nodes.Add(UltraTreeNode1)
        Me.treSession.Nodes.Add(UltraTreeNode2)
        Me.treSession.Nodes.Add(UltraTreeNode3)
        Me.treSession.AllowDrop = True
        Me.treSession.Dock = System.Windows.Forms.DockStyle.Left
        Me.treSession.HideSelection = False
        Me.treSession.ImageList = Me.ilsMain
        Me.treSession.Name = "treSession"
        Me.treSession.Size = New System.Drawing.Size(160, 400)
        Me.treSession.TabIndex = 0
        Me.sptSession.Dock = System.Windows.Forms.DockStyle.Left
        Me.sptSession.Name = "sptSession"
        Me.sptSession.Size = New System.Drawing.Size(3, 400)
        Me.clhName.Text = "Name"
        Me.clhName.Width = 120
        Me.clhIndex.Text = "Index"
        Me.clhType.Text = "Type"
        Me.clhSize.Text = "Size"
        Me.clhCreated.Text = "Created"
        Me.clhModified.Text = "Modified"
        Me.clhTitle.Text = "Title"
        Me.clhSubject.Text = "Subject"
        Me.clhAuthor.Text = "Author"
        Me.clhCategory.Text = "Category"
        Me.clhKeyword.Text = "Keyword"
        Me.clhComment.Text = "Comment"
        Me.lvwSession.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clhName, Me.clhIndex, Me.clhType, Me.clhSize, Me.clhCreated, Me.clhModified, Me.clhTitle, Me.clhSubject, Me.clhAuthor, Me.clhCategory, Me.clhKeyword, Me.clhComment})
        Me.lvwSession.AllowDrop = True
        Me.lvwSession.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwSession.FullRowSelect = True
        Me.lvwSession.HideSelection = False
        Me.lvwSession.LabelEdit = True
        Me.lvwSession.LargeImageList = Me.ilsLarge
        Me.lvwSession.Name = "lvwSession"
        Me.lvwSession.SmallImageList = Me.ilsSmall
        Me.lvwSession.TabIndex = 2
        Me.lvwSession.View = System.Windows.Forms.View.Details
        Me.pnlSession.Controls.Add(Me.lvwSession)
        Me.pnlSession.Controls.Add(Me.sptSession)
        Me.pnlSession.Controls.Add(Me.treSession)
        Me.pnlSession.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSession.Name = "pnlSession"
        Me.pnlSession.Size = New System.Drawing.Size(240, 400)
        '
        'lvwTaskList
        '
        Me.colTask.Text = "Task"
        Me.colTask.Width = 160
        Me.colDescription.Text = "Description"
        Me.colDescription.Width = 320
        Me.colAssign.Text = "Assigned To"
        Me.colAssign.Width = 120
        Me.lvwTaskList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colTask, Me.colDescription, Me.colAssign})
        Me.lvwTaskList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwTaskList.FullRowSelect = True
        Me.lvwTaskList.Name = "lvwTaskList"
        Me.lvwTaskList.View = System.Windows.Forms.View.Details
        '
        'rtfMessages, rtfCommands
        '
        Me.rtfMessages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfMessages.Name = "rtfMessages"
        Me.rtfMessages.WordWrap = False
        Me.rtfCommands.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rtfCommands.Name = "rtfCommands"
        Me.rtfCommands.WordWrap = False
        '
        'treTOC
        '
        Me.treTOC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treTOC.HideSelection = False
        Me.treTOC.ImageList = Me.ilsMain
        Me.treTOC.Name = "treTOC"
        '
        'brwWebBrowser
        '
        Me.brwWebBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.brwWebBrowser.Name = "brwWebBrowser"
        '
        'dockManager
        '
        Me.dockManager.DockWithinContainer = Me
        DockAreaPane1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
        DockAreaPane1.Size = New System.Drawing.Size(240, 500)
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {New Infragistics.Win.UltraWinDock.DockableControlPane("Session", "Session Explorer", Me.pnlSession), New Infragistics.Win.UltraWinDock.DockableControlPane("TOC", "Contents", Me.treTOC)})
        DockAreaPane2.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
        DockAreaPane2.Size = New System.Drawing.Size(260, 500)
        DockAreaPane2.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {New Infragistics.Win.UltraWinDock.DockableControlPane("TaskPane", "Task Pane", Me.exbMRUExplorerBar), New Infragistics.Win.UltraWinDock.DockableControlPane("Property", "Properties", Me.pnlProperty)})
        DockAreaPane3.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
        DockAreaPane3.Size = New System.Drawing.Size(1000, 150)
        DockAreaPane3.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {New Infragistics.Win.UltraWinDock.DockableControlPane("Messages", "Messages", Me.rtfMessages), New Infragistics.Win.UltraWinDock.DockableControlPane("Commands", "Commands", Me.rtfCommands), New Infragistics.Win.UltraWinDock.DockableControlPane("TaskList", "Task List", Me.lvwTaskList), New Infragistics.Win.UltraWinDock.DockableControlPane("Web", "Web", Me.brwWebBrowser)})
        Me.dockManager.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1, DockAreaPane2, DockAreaPane3})
        Me.dockManager.ControlPanes("TOC").Closed = True
        Me.dockManager.ControlPanes("Commands").Closed = True
        Me.dockManager.ControlPanes("TaskList").Closed = True
        Me.dockManager.ControlPanes("Web").Closed = True
        Me._frmMainUnpinnedTabAreaLeft.Name = "_frmMainUnpinnedTabAreaLeft"
        Me._frmMainUnpinnedTabAreaRight.Name = "_frmMainUnpinnedTabAreaRight"
        Me._frmMainUnpinnedTabAreaTop.Name = "_frmMainUnpinnedTabAreaTop"
        Me._frmMainUnpinnedTabAreaBottom.Name = "_frmMainUnpinnedTabAreaBottom"
        Me._frmMainAutoHideControl.Name = "_frmMainAutoHideControl"
        '
        'tabMDIManager
        '
        Me.tabMDIManager.MdiParent = Me
        '
        'frmMain
        '
        Me.AllowDrop = True
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.stbMDIList)
        Me.Controls.Add(Me._frmMain_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmMain_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmMain_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frmMain_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me.stbMain)
        Me.IsMdiContainer = True
        Me.Name = "frmMain"
        Me.Text = "GaldaNex"
        CType(Me.tlbManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dockManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlProperty.ResumeLayout(False)
        Me.pnlSession.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

End Class
