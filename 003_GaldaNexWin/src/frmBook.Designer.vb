Option Strict Off
Option Explicit On
' Designer code of the data book window, after frmReport.Designer.vb: the spreadsheet vspBook, the
' toolbar manager tlbChildManager (docked in the form through the _frmRTFDocument_* dock areas)
' with its main menu bar (File, Edit, View, Insert, Format, Data, Statistics, Chart, Tools, merged
' into the main window's by key and MergeOrder), the toolbars barStandard and barFormat, the
' context menus mnuContextSheet{Cell,Column,Row,All,Tab}, and tmrBook. Written new: captions are
' set here in English (no resources). The fields are declared in frmBook.vb.

Imports Infragistics.Win.UltraWinToolbars

Partial Public Class frmBook

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.vspBook = New FarPoint.Win.Spread.FpSpread
        Me.tlbChildManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frmRTFDocument_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmRTFDocument_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmRTFDocument_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmRTFDocument_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.tmrBook = New System.Windows.Forms.Timer(Me.components)
        CType(Me.tlbChildManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'vspBook
        '
        Me.vspBook.AllowDrop = True
        Me.vspBook.Dock = System.Windows.Forms.DockStyle.Fill
        Me.vspBook.Location = New System.Drawing.Point(0, 52)
        Me.vspBook.Name = "vspBook"
        Me.vspBook.Size = New System.Drawing.Size(640, 348)
        Me.vspBook.TabIndex = 0
        '
        'tmrBook
        '
        Me.tmrBook.Interval = 100
        '
        'tlbChildManager
        '
        Me.tlbChildManager.DockWithinContainer = Me
        Me.tlbChildManager.OptionSets.Add(New Infragistics.Win.UltraWinToolbars.OptionSet("Align"))
        Me.tlbChildManager.ShowFullMenusDelay = 500
        ' Root tools: key, caption, MergeOrder (position in the main window's merged menu), shortcut.
        Dim cboZoom As New ComboBoxTool("mnuViewZoomFactor")
        cboZoom.DropDownStyle = Infragistics.Win.DropDownStyle.Default
        cboZoom.ValueList = NewValueList("200%", "150%", "125%", "100%", "75%", "50%", "25%")
        cboZoom.Text = "100%"
        Dim cboFontSize As New ComboBoxTool("mnuFormatFontSize")
        cboFontSize.DropDownStyle = Infragistics.Win.DropDownStyle.Default
        cboFontSize.ValueList = NewValueList("8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "36", "48", "72")
        Dim cbtVoiceProgressBar As New StateButtonTool("mnuToolsVoiceProgressBar", "")
        cbtVoiceProgressBar.Checked = True
        Me.tlbChildManager.Tools.AddRange(New ToolBase() { _
            SetProps(New ButtonTool("mnuFileClose"), "&Close"), _
            SetProps(New ButtonTool("mnuFileSave"), "&Save", 1, Shortcut.CtrlS), _
            SetProps(New ButtonTool("mnuFileSaveAs"), "Save &As...", 1), _
            SetProps(New ButtonTool("mnuFileImport"), "&Import...", 2), _
            SetProps(New ButtonTool("mnuFileExport"), "&Export...", 2), _
            SetProps(New ButtonTool("mnuFilePageSetup"), "Page Set&up...", 2), _
            SetProps(New ButtonTool("mnuFilePreview"), "Print Pre&view", 2), _
            SetProps(New ButtonTool("mnuFilePrint"), "&Print...", 2, Shortcut.CtrlP), _
            SetProps(New ButtonTool("mnuFileSendRecipient"), "Mail &Recipient", 2), _
            SetProps(New ButtonTool("mnuFileSendAttachment"), "Mail Recipient (as &Attachment)", 2), _
            SetProps(New ButtonTool("mnuFileProperties"), "Propert&ies", 2), _
            SetProps(New ButtonTool("mnuEditUndo"), "&Undo", 1, Shortcut.CtrlZ), _
            SetProps(New ButtonTool("mnuEditCut"), "Cu&t", 1), _
            SetProps(New ButtonTool("mnuEditCopy"), "&Copy", 1), _
            SetProps(New ButtonTool("mnuEditPaste"), "&Paste", 1), _
            SetProps(New ButtonTool("mnuEditPasteSpecial"), "Paste &Special...", 1), _
            SetProps(New ButtonTool("mnuEditPasteSheet"), "Paste as New S&heet...", 1), _
            SetProps(New ButtonTool("mnuEditDelete"), "&Delete", 1), _
            SetProps(New ButtonTool("mnuEditDeleteSheet"), "Delete Shee&t", 1), _
            SetProps(New ButtonTool("mnuEditErase"), "Cle&ar Contents", 1), _
            SetProps(New ButtonTool("mnuEditSelAll"), "Select A&ll", 1), _
            SetProps(New ButtonTool("mnuEditFind"), "&Find...", 1, Shortcut.CtrlF), _
            SetProps(New ButtonTool("mnuEditFindNext"), "Find &Next", 1, Shortcut.F3), _
            SetProps(New ButtonTool("mnuEditFindReplace"), "R&eplace...", 1, Shortcut.CtrlH), _
            SetProps(New ButtonTool("mnuEditFindGoto"), "&Go To...", 1, Shortcut.CtrlG), _
            SetProps(New ButtonTool("mnuEditPinBlockToColumnHeader"), "Pin Block to &Column Header", 1), _
            SetProps(New ButtonTool("mnuEditPinBlockToRowHeader"), "Pin Block to &Row Header", 1), _
            SetProps(New ButtonTool("mnuViewZoom"), "&Zoom...", 2), _
            SetProps(New ButtonTool("mnuViewZoomIn"), "Zoom &In", 2), _
            SetProps(New ButtonTool("mnuViewZoomOut"), "Zoom &Out", 2), _
            SetProps(cboZoom, "Zoom", 2), _
            SetProps(New ButtonTool("mnuInsertColumn"), "Insert &Columns", 3), _
            SetProps(New ButtonTool("mnuInsertRow"), "Insert &Rows", 3), _
            SetProps(New ButtonTool("mnuInsertSheet"), "Insert &Worksheet", 3), _
            SetProps(New ButtonTool("mnuInsertPageBreak"), "Page &Break", 3), _
            SetProps(New ButtonTool("mnuInsertComment"), "Co&mment", 3), _
            SetProps(New ButtonTool("mnuFormatFont"), "&Font...", 4), _
            SetProps(New FontListTool("mnuFormatFontName"), "Font", 4), _
            SetProps(cboFontSize, "Font Size", 4), _
            SetProps(New StateButtonTool("cbtFormatBold", ""), "&Bold", 4), _
            SetProps(New StateButtonTool("cbtFormatItalic", ""), "&Italic", 4), _
            SetProps(New StateButtonTool("cbtFormatUnderline", ""), "&Underline", 4), _
            SetProps(New StateButtonTool("cbtFormatLeft", "Align"), "Align &Left", 4), _
            SetProps(New StateButtonTool("cbtFormatCenter", "Align"), "&Center", 4), _
            SetProps(New StateButtonTool("cbtFormatRight", "Align"), "Align &Right", 4), _
            SetProps(New PopupColorPickerTool("mnuFormatFontColor"), "Font &Color", 4), _
            SetProps(New PopupColorPickerTool("mnuFormatFillColor"), "Fi&ll Color", 4), _
            SetProps(New PopupColorPickerTool("mnuFormatTabColor"), "&Tab Color", 4), _
            SetProps(New StateButtonTool("mnuFormatLock", ""), "&Lock Cells", 4), _
            SetProps(New ButtonTool("mnuFormatColumnProperty"), "&Properties...", 4), _
            SetProps(New StateButtonTool("mnuFormatColumnLock", ""), "&Lock", 4), _
            SetProps(New ButtonTool("mnuFormatRowProperty"), "&Properties...", 4), _
            SetProps(New StateButtonTool("mnuFormatRowLock", ""), "&Lock", 4), _
            SetProps(New ButtonTool("mnuFormatSheetProperty"), "&Properties", 4), _
            SetProps(New ButtonTool("mnuFormatSheetRename"), "&Rename...", 4), _
            SetProps(New ButtonTool("mnuFormatSheetInformation"), "&Information", 4), _
            SetProps(New ButtonTool("mnuFormatDocument"), "Data &Book Properties...", 4), _
            SetProps(New ButtonTool("mnuDataSort"), "&Sort...", 5), _
            SetProps(New ButtonTool("mnuDataColumnMove"), "&Move...", 5), _
            SetProps(New ButtonTool("mnuDataColumnCopy"), "&Copy...", 5), _
            SetProps(New ButtonTool("mnuDataColumnClear"), "C&lear...", 5), _
            SetProps(New ButtonTool("mnuDataColumnDelete"), "&Delete...", 5), _
            SetProps(New ButtonTool("mnuDataColumnTranspose"), "&Transpose...", 5), _
            SetProps(New ButtonTool("mnuDataColumnStack"), "St&ack...", 5), _
            SetProps(New ButtonTool("mnuDataColumnUnstack"), "&Unstack...", 5), _
            SetProps(New ButtonTool("mnuDataRowMove"), "&Move...", 5), _
            SetProps(New ButtonTool("mnuDataRowCopy"), "&Copy...", 5), _
            SetProps(New ButtonTool("mnuDataRowClear"), "C&lear...", 5), _
            SetProps(New ButtonTool("mnuDataRowDelete"), "&Delete...", 5), _
            SetProps(New ButtonTool("mnuDataRowTranspose"), "&Transpose...", 5), _
            SetProps(New ButtonTool("mnuDataSheetMove"), "&Move or Copy...", 5), _
            SetProps(New ButtonTool("mnuDataSheetMerge"), "M&erge...", 5), _
            SetProps(New ButtonTool("mnuDataSheetSplit"), "&Split...", 5), _
            SetProps(New ButtonTool("mnuDataSheetSubset"), "S&ubset...", 5), _
            SetProps(New ButtonTool("mnuDataSheetTranspose"), "&Transpose...", 5), _
            SetProps(New ButtonTool("mnuDataRank"), "&Rank...", 5), _
            SetProps(New ButtonTool("mnuDataRecode"), "Rec&ode...", 5), _
            SetProps(New ButtonTool("mnuDataChangeDataType"), "Change Data &Type...", 5), _
            SetProps(New ButtonTool("mnuDataFormula"), "&Formula...", 5), _
            SetProps(New ButtonTool("mnuStatSummaryDesc"), "&Descriptive Statistics...", 6), _
            SetProps(New ButtonTool("mnuStatSummaryFreq"), "&Frequencies...", 6), _
            SetProps(New ButtonTool("mnuStatSummaryMean"), "&Means by Groups...", 6), _
            SetProps(New ButtonTool("mnuStatSummaryCrossTabulation"), "&Cross Tabulation...", 6), _
            SetProps(New ButtonTool("mnuStatTTestOne"), "&One-Sample t-Test...", 6), _
            SetProps(New ButtonTool("mnuStatTTestTwo"), "&Two-Sample t-Test...", 6), _
            SetProps(New ButtonTool("mnuStatTTestPaired"), "&Paired t-Test...", 6), _
            SetProps(New ButtonTool("mnuStatANOVAOneWay"), "One-Way &ANOVA...", 6), _
            SetProps(New ButtonTool("mnuStatNonParamChi2GOF"), "&Chi-Square Goodness of Fit...", 6), _
            SetProps(New ButtonTool("mnuStatNonParamSign"), "&Sign Test...", 6), _
            SetProps(New ButtonTool("mnuStatNonParamWOne"), "&Wilcoxon One Sample...", 6), _
            SetProps(New ButtonTool("mnuStatNonParamWPair"), "Wilcoxon &Paired Samples...", 6), _
            SetProps(New ButtonTool("mnuStatNonParamMW"), "&Mann-Whitney...", 6), _
            SetProps(New ButtonTool("mnuStatNonParamKW"), "&Kruskal-Wallis...", 6), _
            SetProps(New ButtonTool("mnuStatNonParamKSOne"), "Kolmogorov-Smirnov &One Sample...", 6), _
            SetProps(New ButtonTool("mnuStatNonParamKSInd"), "Kolmogorov-Smirnov &Two Samples...", 6), _
            SetProps(New ButtonTool("mnuStatNonParamRhoS"), "Spea&rman Rank Correlation...", 6), _
            SetProps(New ButtonTool("mnuStatNonParamRhoK"), "Ken&dall Rank Correlation...", 6), _
            SetProps(New ButtonTool("mnuStatContingencyPearson"), "&Pearson Chi-Square...", 6), _
            SetProps(New ButtonTool("mnuStatContingencyLikelihoodRatio"), "&Likelihood Ratio Chi-Square...", 6), _
            SetProps(New ButtonTool("mnuStatContingencyMcNemar"), "&McNemar...", 6), _
            SetProps(New ButtonTool("mnuStatContingencyBowker"), "&Bowker Symmetry...", 6), _
            SetProps(New ButtonTool("mnuStatRegressionCorrelation"), "&Correlation Matrix...", 6), _
            SetProps(New ButtonTool("mnuStatRegressionLinear"), "&Linear Regression...", 6), _
            SetProps(New ButtonTool("mnuStatRegressionCurve"), "C&urve Estimation...", 6), _
            SetProps(New ButtonTool("mnuStatMultivariatePCA"), "&Principal Component Analysis...", 6), _
            SetProps(New ButtonTool("mnuStatMultivariateSCA"), "&Simple Correspondence Analysis...", 6), _
            SetProps(New ButtonTool("mnuStatMultivariateMCA"), "&Multiple Correspondence Analysis...", 6), _
            SetProps(New ButtonTool("mnuStatMultivariateCR"), "&Hierarchical Clustering of Rows...", 6), _
            SetProps(New ButtonTool("mnuStatDistribution"), "Distribution &Calculator...", 6), _
            SetProps(New ButtonTool("mnuStatColumnSum"), "&Sum", 6), _
            SetProps(New ButtonTool("mnuStatColumnMean"), "&Mean", 6), _
            SetProps(New ButtonTool("mnuStatColumnMax"), "Ma&ximum", 6), _
            SetProps(New ButtonTool("mnuStatColumnMin"), "M&inimum", 6), _
            SetProps(New ButtonTool("mnuStatColumnStdDev"), "Standard &Deviation", 6), _
            SetProps(New ButtonTool("mnuStatRowSum"), "&Sum", 6), _
            SetProps(New ButtonTool("mnuStatRowMean"), "&Mean", 6), _
            SetProps(New ButtonTool("mnuStatRowMax"), "Ma&ximum", 6), _
            SetProps(New ButtonTool("mnuStatRowMin"), "M&inimum", 6), _
            SetProps(New ButtonTool("mnuStatRowStdDev"), "Standard &Deviation", 6), _
            SetProps(New ButtonTool("mnuChartWizard"), "Chart &Wizard...", 7), _
            SetProps(New ButtonTool("mnuToolsVoiceRead"), "&Read Selection Aloud", 8), _
            SetProps(New StateButtonTool("mnuToolsVoicePause", ""), "&Pause Reading", 8), _
            SetProps(cbtVoiceProgressBar, "Show &Progress Bar", 8)})
        ' The pin items show only in the cell context menu, for a one-row or one-column block.
        Me.tlbChildManager.Tools("mnuEditPinBlockToColumnHeader").SharedProps.Visible = False
        Me.tlbChildManager.Tools("mnuEditPinBlockToRowHeader").SharedProps.Visible = False
        ' Popup menus, inner ones first; "|" before a key starts a group.
        AddPopup("mnuFileSend", "Sen&d To", 2, "mnuFileSendRecipient", "mnuFileSendAttachment")
        AddPopup("mnuFile", "&File", 0, "mnuFileClose", "|mnuFileSave", "mnuFileSaveAs", "|mnuFileImport", "mnuFileExport", "|mnuFilePageSetup", "mnuFilePreview", "mnuFilePrint", "|mnuFileSend", "|mnuFileProperties")
        AddPopup("mnuEdit", "&Edit", 1, "mnuEditUndo", "|mnuEditCut", "mnuEditCopy", "mnuEditPaste", "mnuEditPasteSpecial", "mnuEditPasteSheet", "|mnuEditDelete", "mnuEditDeleteSheet", "mnuEditErase", "|mnuEditSelAll", "|mnuEditFind", "mnuEditFindNext", "mnuEditFindReplace", "mnuEditFindGoto")
        AddPopup("mnuView", "&View", 2, "mnuViewZoom", "mnuViewZoomIn", "mnuViewZoomOut")
        AddPopup("mnuInsert", "&Insert", 3, "mnuInsertColumn", "mnuInsertRow", "mnuInsertSheet", "|mnuInsertPageBreak", "|mnuInsertComment")
        AddPopup("mnuFormatColumn", "Co&lumn", 4, "mnuFormatColumnProperty", "mnuFormatColumnLock")
        AddPopup("mnuFormatRow", "&Row", 4, "mnuFormatRowProperty", "mnuFormatRowLock")
        AddPopup("mnuFormatSheet", "S&heet", 4, "mnuFormatSheetProperty", "mnuFormatSheetRename", "mnuFormatSheetInformation", "mnuFormatTabColor")
        AddPopup("mnuFormat", "F&ormat", 4, "mnuFormatFont", "|mnuFormatColumn", "mnuFormatRow", "mnuFormatSheet", "|mnuFormatLock", "|mnuFormatDocument")
        AddPopup("mnuDataColumn", "&Columns", 5, "mnuDataColumnMove", "mnuDataColumnCopy", "mnuDataColumnClear", "mnuDataColumnDelete", "|mnuDataColumnTranspose", "mnuDataColumnStack", "mnuDataColumnUnstack")
        AddPopup("mnuDataRow", "&Rows", 5, "mnuDataRowMove", "mnuDataRowCopy", "mnuDataRowClear", "mnuDataRowDelete", "|mnuDataRowTranspose")
        AddPopup("mnuDataSheet", "S&heets", 5, "mnuDataSheetMove", "mnuDataSheetMerge", "mnuDataSheetSplit", "mnuDataSheetSubset", "mnuDataSheetTranspose")
        AddPopup("mnuData", "&Data", 5, "mnuDataSort", "|mnuDataColumn", "mnuDataRow", "mnuDataSheet", "|mnuDataRank", "mnuDataRecode", "mnuDataChangeDataType", "mnuDataFormula")
        AddPopup("mnuStatSummary", "&Summary Statistics", 6, "mnuStatSummaryDesc", "mnuStatSummaryFreq", "mnuStatSummaryMean", "mnuStatSummaryCrossTabulation")
        AddPopup("mnuStatParam", "&Parametric Tests", 6, "mnuStatTTestOne", "mnuStatTTestTwo", "mnuStatTTestPaired", "|mnuStatANOVAOneWay")
        AddPopup("mnuStatNonParam", "&Nonparametric Tests", 6, "mnuStatNonParamChi2GOF", "mnuStatNonParamSign", "|mnuStatNonParamWOne", "mnuStatNonParamWPair", "mnuStatNonParamMW", "mnuStatNonParamKW", "|mnuStatNonParamKSOne", "mnuStatNonParamKSInd", "|mnuStatNonParamRhoS", "mnuStatNonParamRhoK")
        AddPopup("mnuStatContingency", "&Contingency Tables", 6, "mnuStatContingencyPearson", "mnuStatContingencyLikelihoodRatio", "mnuStatContingencyMcNemar", "mnuStatContingencyBowker")
        AddPopup("mnuStatRegression", "&Regression", 6, "mnuStatRegressionCorrelation", "mnuStatRegressionLinear", "mnuStatRegressionCurve")
        AddPopup("mnuStatMultivariate", "&Multivariate Analysis", 6, "mnuStatMultivariatePCA", "mnuStatMultivariateSCA", "mnuStatMultivariateMCA", "|mnuStatMultivariateCR")
        AddPopup("mnuStatColumn", "Colu&mn Statistics", 6, "mnuStatColumnSum", "mnuStatColumnMean", "mnuStatColumnMax", "mnuStatColumnMin", "mnuStatColumnStdDev")
        AddPopup("mnuStatRow", "Ro&w Statistics", 6, "mnuStatRowSum", "mnuStatRowMean", "mnuStatRowMax", "mnuStatRowMin", "mnuStatRowStdDev")
        AddPopup("mnuStat", "&Statistics", 6, "mnuStatSummary", "mnuStatParam", "mnuStatNonParam", "mnuStatContingency", "mnuStatRegression", "mnuStatMultivariate", "|mnuStatDistribution", "|mnuStatColumn", "mnuStatRow")
        AddPopup("mnuChart", "&Chart", 7, "mnuChartWizard")
        AddPopup("mnuToolsVoice", "&Speech", 8, "mnuToolsVoiceRead", "|mnuToolsVoicePause", "mnuToolsVoiceProgressBar")
        AddPopup("mnuTools", "&Tools", 8, "mnuToolsVoice")
        ' Context menus of the sheet (SetContextMenuUltra in vspBook_CellClick / SheetTabClick).
        AddPopup("mnuContextSheetCell", "Cell", 0, "mnuEditCut", "mnuEditCopy", "mnuEditPaste", "mnuEditPasteSpecial", "|mnuEditDelete", "mnuEditErase", "|mnuEditPinBlockToColumnHeader", "mnuEditPinBlockToRowHeader", "|mnuInsertComment", "|mnuFormatFont", "mnuFormatLock")
        AddPopup("mnuContextSheetColumn", "Column", 0, "mnuEditCut", "mnuEditCopy", "mnuEditPaste", "|mnuInsertColumn", "mnuEditDelete", "mnuEditErase", "|mnuFormatColumnProperty", "mnuFormatColumnLock", "mnuDataChangeDataType", "|mnuStatColumn")
        AddPopup("mnuContextSheetRow", "Row", 0, "mnuEditCut", "mnuEditCopy", "mnuEditPaste", "|mnuInsertRow", "mnuEditDelete", "mnuEditErase", "|mnuFormatRowProperty", "mnuFormatRowLock", "|mnuStatRow")
        AddPopup("mnuContextSheetAll", "Sheet", 0, "mnuEditCut", "mnuEditCopy", "mnuEditPaste", "|mnuEditErase", "|mnuFormatFont", "mnuFormatLock", "|mnuFormatSheetProperty", "mnuFormatDocument")
        AddPopup("mnuContextSheetTab", "Sheet Tab", 0, "mnuInsertSheet", "mnuEditDeleteSheet", "|mnuFormatSheetRename", "mnuDataSheetMove", "mnuFormatTabColor", "|mnuFormatSheetInformation", "mnuFormatSheetProperty")
        ' Toolbars: the main menu bar, then barStandard and barFormat below it.
        Dim UltraToolbar1 As New UltraToolbar("MenuBar")
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.Text = "Menu Bar"
        UltraToolbar1.Tools.AddRange(ToolInstances("mnuFile", "mnuEdit", "mnuView", "mnuInsert", "mnuFormat", "mnuData", "mnuStat", "mnuChart", "mnuTools"))
        Dim UltraToolbar2 As New UltraToolbar("barStandard")
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 1
        UltraToolbar2.Text = "Standard"
        UltraToolbar2.Tools.AddRange(ToolInstances("mnuFileSave", "|mnuFilePrint", "mnuFilePreview", "|mnuEditCut", "mnuEditCopy", "mnuEditPaste", "|mnuEditUndo", "|mnuChartWizard", "|mnuViewZoomOut", "mnuViewZoomFactor", "mnuViewZoomIn"))
        Dim UltraToolbar3 As New UltraToolbar("barFormat")
        UltraToolbar3.DockedColumn = 0
        UltraToolbar3.DockedRow = 2
        UltraToolbar3.Text = "Formatting"
        UltraToolbar3.Tools.AddRange(ToolInstances("mnuFormatFontName", "mnuFormatFontSize", "|cbtFormatBold", "cbtFormatItalic", "cbtFormatUnderline", "|cbtFormatLeft", "cbtFormatCenter", "cbtFormatRight", "|mnuFormatFontColor", "mnuFormatFillColor"))
        Me.tlbChildManager.Toolbars.AddRange(New UltraToolbar() {UltraToolbar1, UltraToolbar2, UltraToolbar3})
        '
        'Dock areas of tlbChildManager
        '
        SetDockArea(Me._frmRTFDocument_Toolbars_Dock_Area_Left, DockedPosition.Left, "_frmRTFDocument_Toolbars_Dock_Area_Left", New System.Drawing.Point(0, 52), New System.Drawing.Size(0, 348))
        SetDockArea(Me._frmRTFDocument_Toolbars_Dock_Area_Right, DockedPosition.Right, "_frmRTFDocument_Toolbars_Dock_Area_Right", New System.Drawing.Point(640, 52), New System.Drawing.Size(0, 348))
        SetDockArea(Me._frmRTFDocument_Toolbars_Dock_Area_Top, DockedPosition.Top, "_frmRTFDocument_Toolbars_Dock_Area_Top", New System.Drawing.Point(0, 0), New System.Drawing.Size(640, 52))
        SetDockArea(Me._frmRTFDocument_Toolbars_Dock_Area_Bottom, DockedPosition.Bottom, "_frmRTFDocument_Toolbars_Dock_Area_Bottom", New System.Drawing.Point(0, 400), New System.Drawing.Size(640, 0))
        '
        'frmBook
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(640, 400)
        Me.Controls.Add(Me.vspBook)
        Me.Controls.Add(Me._frmRTFDocument_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmRTFDocument_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmRTFDocument_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frmRTFDocument_Toolbars_Dock_Area_Bottom)
        Me.Name = "frmBook"
        Me.Text = "Data Book"
        CType(Me.tlbChildManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' Shared properties of a root tool: caption (also the customizer caption, tooltip and status
    ''' bar description, without "&amp;"), MergeOrder and shortcut.
    ''' </summary>
    Private Shared Function SetProps(ByVal Tool As ToolBase, ByVal Caption As String, Optional ByVal MergeOrder As Integer = 0, Optional ByVal Shortcut As System.Windows.Forms.Shortcut = System.Windows.Forms.Shortcut.None) As ToolBase
        With Tool.SharedProps
            .Caption = Caption
            .CustomizerCaption = Caption.Replace("&", "").Replace("...", "")
            .CustomizerDescription = .CustomizerCaption
            .ToolTipText = .CustomizerCaption
            .MergeOrder = MergeOrder
            If Shortcut <> System.Windows.Forms.Shortcut.None Then .Shortcut = Shortcut
        End With
        Return Tool
    End Function

    ''' <summary>
    ''' Adds a root popup menu holding instances of the given root tools.
    ''' </summary>
    Private Sub AddPopup(ByVal Key As String, ByVal Caption As String, ByVal MergeOrder As Integer, ByVal ParamArray ToolKeys() As String)
        Dim Popup As New PopupMenuTool(Key)
        SetProps(Popup, Caption, MergeOrder)
        Popup.Tools.AddRange(ToolInstances(ToolKeys))
        Me.tlbChildManager.Tools.AddRange(New ToolBase() {Popup})
    End Sub

    ''' <summary>
    ''' Instance tools (same key and kind as the root tool) for a toolbar or popup; a key written
    ''' "|key" starts a group.
    ''' </summary>
    Private Function ToolInstances(ByVal ParamArray ToolKeys() As String) As ToolBase()
        Dim Instances As New List(Of ToolBase)
        For Each Item As String In ToolKeys
            Dim Key As String = Item.TrimStart("|"c)
            Dim Root As ToolBase = Me.tlbChildManager.Tools(Key)
            Dim Instance As ToolBase
            If TypeOf Root Is StateButtonTool Then
                Instance = New StateButtonTool(Key, DirectCast(Root, StateButtonTool).OptionSetKey)
            ElseIf TypeOf Root Is PopupMenuTool Then
                Instance = New PopupMenuTool(Key)
            ElseIf TypeOf Root Is FontListTool Then
                Instance = New FontListTool(Key)
            ElseIf TypeOf Root Is ComboBoxTool Then
                Instance = New ComboBoxTool(Key)
            ElseIf TypeOf Root Is PopupColorPickerTool Then
                Instance = New PopupColorPickerTool(Key)
            Else
                Instance = New ButtonTool(Key)
            End If
            If Item.StartsWith("|") Then Instance.InstanceProps.IsFirstInGroup = True
            If TypeOf Instance Is FontListTool Then
                Instance.InstanceProps.Width = 150
            ElseIf TypeOf Instance Is ComboBoxTool Then
                Instance.InstanceProps.Width = 66
            End If
            Instances.Add(Instance)
        Next
        Return Instances.ToArray
    End Function

    Private Shared Function NewValueList(ByVal ParamArray Texts() As String) As Infragistics.Win.ValueList
        Dim Values As New Infragistics.Win.ValueList(0)
        For Each Text As String In Texts
            Dim Item As New Infragistics.Win.ValueListItem
            Item.DataValue = Text
            Item.DisplayText = Text
            Values.ValueListItems.Add(Item)
        Next
        Return Values
    End Function

    Private Sub SetDockArea(ByVal Area As UltraToolbarsDockArea, ByVal Position As DockedPosition, ByVal Name As String, ByVal Location As System.Drawing.Point, ByVal Size As System.Drawing.Size)
        Area.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Area.BackColor = System.Drawing.SystemColors.Control
        Area.DockedPosition = Position
        Area.ForeColor = System.Drawing.SystemColors.ControlText
        Area.Location = Location
        Area.Name = Name
        Area.Size = Size
        Area.ToolbarsManager = Me.tlbChildManager
    End Sub

End Class
