<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRTFDocument
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    Friend WithEvents _frmRTFDocument_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmRTFDocument_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents RTFUltraToolbarsManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager

    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents _frmRTFDocument_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmRTFDocument_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim AlignOptionSet As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("Align")
        Dim MenuBar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Menu Bar")
        Dim mnuEdit As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Edit")
        Dim mnuFormat As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Format")
        Dim System_Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Standard")
        Dim Save_SystemTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveRTF")
        Dim Cut_SystemTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim Copy_SystemTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CopyRTF")
        Dim Paste_SystemTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PasteRTF")
        Dim Find_SystemTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Find")
        Dim Formatting_Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Formatting")
        Dim Font As Infragistics.Win.UltraWinToolbars.FontListTool = New Infragistics.Win.UltraWinToolbars.FontListTool("Font")
        Dim FontSize As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Font Size")
        Dim Bold_SystemTool As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Bold", "")
        Dim Italic_SystemTool As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Italic", "")
        Dim Underline_SystemTool As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Underline", "")
        Dim Align_AlignLeft As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Align Left", "Align")
        Dim Align_AlignCenter As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Align Center", "Align")
        Dim Align_AlignRight As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Align Right", "Align")
        Dim Color_SystemTool As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = New Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("Color")
        Dim mnuFile As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        Dim Save_FileTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveRTF")
        Dim mnuEdit2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Edit")
        Dim Undo_EditTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Undo")
        Dim Cut_EditTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim Copy_EditTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CopyRTF")
        Dim Paste_EditTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PasteRTF")
        Dim Find_EditTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Find")
        Dim mnuFormat2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Format")
        Dim Font_Format As Infragistics.Win.UltraWinToolbars.FontListTool = New Infragistics.Win.UltraWinToolbars.FontListTool("Font")
        Dim FontSize_Format As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Font Size")
        Dim Bold_Format As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Bold", "")
        Dim Italic_Format As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Italic", "")
        Dim Underline_Format As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Underline", "")
        Dim Align_AlignLeft2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Align Left", "Align")
        Dim Align_AlignRight2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Align Right", "Align")
        Dim Align_AlignCenter2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Align Center", "Align")
        Dim Color_Format As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = New Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("Color")
        Dim mnuWindow As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Window")
        Dim MDIWindowList As Infragistics.Win.UltraWinToolbars.MdiWindowListTool = New Infragistics.Win.UltraWinToolbars.MdiWindowListTool("MDIWindowListTool1")
        Dim Save_RootTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SaveRTF")
        Dim Save_AppearanceImage As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmRTFDocument))
        Dim Cut_RootTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Cut")
        Dim Cut_SystemToolAppearanceImage As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Copy_RootTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CopyRTF")
        Dim Copy_SystemToolAppearanceImage As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Paste_RootTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PasteRTF")
        Dim Paste_SystemToolAppearanceImage As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Font_RootTool As Infragistics.Win.UltraWinToolbars.FontListTool = New Infragistics.Win.UltraWinToolbars.FontListTool("Font")
        Dim Font_SystemToolAppearanceImage As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Bold_RootTool As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Bold", "")
        Dim Bold_SystemToolAppearanceImage As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Italic_RootTool As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Italic", "")
        Dim Italic_SystemToolAppearanceImage As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Underline_RootTool As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Underline", "")
        Dim Underline_SystemToolAppearanceImage As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AlignLeft_RootTool As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Align Left", "Align")
        Dim AlignLeft_SystemToolAppearanceImage As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AlignRight_RootTool As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Align Right", "Align")
        Dim AlignRight_SystemToolAppearanceImage As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AlignCenter_RootTool As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Align Center", "Align")
        Dim AlignCenter_SystemToolAppearanceImage As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Color_RootTool As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = New Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("Color")
        Dim Color_SystemToolAppearanceImage As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Find_RootTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Find")
        Dim Find_SystemToolAppearanceImage As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Undo_RootTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Undo")
        Dim Undo_EditToolAppearanceImage As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim MDIWindowList_RootTool As Infragistics.Win.UltraWinToolbars.MdiWindowListTool = New Infragistics.Win.UltraWinToolbars.MdiWindowListTool("MDIWindowListTool1")
        Dim FontSize_RootTool As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Font Size")
        Dim FontSize_RootToolAppearanceImage As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueList1 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me._frmRTFDocument_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.RTFUltraToolbarsManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frmRTFDocument_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmRTFDocument_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmRTFDocument_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        CType(Me.RTFUltraToolbarsManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RichTextBox1
        '
        Me.RichTextBox1.AcceptsTab = True
        Me.RichTextBox1.HideSelection = False
        Me.RichTextBox1.Location = New System.Drawing.Point(0, 0)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(528, 303)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = ""
        '
        '_frmRTFDocument_Toolbars_Dock_Area_Left
        '
        Me._frmRTFDocument_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmRTFDocument_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._frmRTFDocument_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmRTFDocument_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmRTFDocument_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 70)
        Me._frmRTFDocument_Toolbars_Dock_Area_Left.Name = "_frmRTFDocument_Toolbars_Dock_Area_Left"
        Me._frmRTFDocument_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 303)
        Me._frmRTFDocument_Toolbars_Dock_Area_Left.ToolbarsManager = Me.RTFUltraToolbarsManager
        '
        'RTFUltraToolbarsManager
        '
        Me.RTFUltraToolbarsManager.DockWithinContainer = Me
        Me.RTFUltraToolbarsManager.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RTFUltraToolbarsManager.OptionSets.Add(AlignOptionSet)
        Me.RTFUltraToolbarsManager.ShowFullMenusDelay = 500
        MenuBar.DockedColumn = 0
        MenuBar.DockedRow = 0
        MenuBar.IsMainMenuBar = True
        MenuBar.Text = "Menu Bar"
        MenuBar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {mnuEdit, mnuFormat})
        System_Toolbar.DockedColumn = 0
        System_Toolbar.DockedRow = 1
        System_Toolbar.Text = "Standard"
        Cut_SystemTool.InstanceProps.IsFirstInGroup = True
        Find_SystemTool.InstanceProps.IsFirstInGroup = True
        System_Toolbar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Save_SystemTool, Cut_SystemTool, Copy_SystemTool, Paste_SystemTool, Find_SystemTool})
        Formatting_Toolbar.DockedColumn = 0
        Formatting_Toolbar.DockedRow = 2
        Formatting_Toolbar.FloatingSize = New System.Drawing.Size(406, 28)
        Formatting_Toolbar.Text = "Formatting"
        FontSize.InstanceProps.Width = 115
        Align_AlignLeft.InstanceProps.IsFirstInGroup = True
        Color_SystemTool.InstanceProps.IsFirstInGroup = True
        Formatting_Toolbar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Font, FontSize, Bold_SystemTool, Italic_SystemTool, Underline_SystemTool, Align_AlignLeft, Align_AlignCenter, Align_AlignRight, Color_SystemTool})
        Me.RTFUltraToolbarsManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {MenuBar, System_Toolbar, Formatting_Toolbar})
        mnuFile.SharedProps.Caption = "&File"
        mnuFile.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Save_FileTool})
        mnuEdit2.SharedProps.Caption = "&Edit"
        Cut_EditTool.InstanceProps.IsFirstInGroup = True
        Find_EditTool.InstanceProps.IsFirstInGroup = True
        mnuEdit2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Undo_EditTool, Cut_EditTool, Copy_EditTool, Paste_EditTool, Find_EditTool})
        mnuFormat2.SharedProps.Caption = "F&ormat"
        Bold_Format.InstanceProps.IsFirstInGroup = True
        Align_AlignLeft2.InstanceProps.IsFirstInGroup = True
        Color_Format.InstanceProps.IsFirstInGroup = True
        mnuFormat2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Font_Format, FontSize_Format, Bold_Format, Italic_Format, Underline_Format, Align_AlignLeft2, Align_AlignRight2, Align_AlignCenter2, Color_Format})
        mnuWindow.SharedProps.Caption = "&Window"
        mnuWindow.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {MDIWindowList})
        Save_AppearanceImage.Image = resources.GetObject("Appearance1.Image")
        Save_RootTool.SharedProps.AppearancesSmall.Appearance = Save_AppearanceImage
        Save_RootTool.SharedProps.Caption = "&Save"
        Cut_SystemToolAppearanceImage.Image = resources.GetObject("Appearance2.Image")
        Cut_RootTool.SharedProps.AppearancesSmall.Appearance = Cut_SystemToolAppearanceImage
        Cut_RootTool.SharedProps.Caption = "Cu&t"
        Cut_RootTool.SharedProps.MergeOrder = 20
        Cut_RootTool.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        Copy_SystemToolAppearanceImage.Image = resources.GetObject("Appearance3.Image")
        Copy_RootTool.SharedProps.AppearancesSmall.Appearance = Copy_SystemToolAppearanceImage
        Copy_RootTool.SharedProps.Caption = "&Copy"
        Copy_RootTool.SharedProps.MergeOrder = 20
        Copy_RootTool.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        Paste_SystemToolAppearanceImage.Image = resources.GetObject("Appearance4.Image")
        Paste_RootTool.SharedProps.AppearancesSmall.Appearance = Paste_SystemToolAppearanceImage
        Paste_RootTool.SharedProps.Caption = "&Paste"
        Paste_RootTool.SharedProps.MergeOrder = 20
        Paste_RootTool.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlV
        Font_SystemToolAppearanceImage.Image = resources.GetObject("Appearance5.Image")
        Font_SystemToolAppearanceImage.TextHAlign = Infragistics.Win.HAlign.Left
        Font_RootTool.SharedProps.AppearancesSmall.Appearance = Font_SystemToolAppearanceImage
        Font_RootTool.SharedProps.Caption = "Font"
        Bold_SystemToolAppearanceImage.Image = resources.GetObject("Appearance6.Image")
        Bold_RootTool.SharedProps.AppearancesSmall.Appearance = Bold_SystemToolAppearanceImage
        Bold_RootTool.SharedProps.Caption = "&Bold"
        Bold_RootTool.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        Italic_SystemToolAppearanceImage.Image = resources.GetObject("Appearance7.Image")
        Italic_RootTool.SharedProps.AppearancesSmall.Appearance = Italic_SystemToolAppearanceImage
        Italic_RootTool.SharedProps.Caption = "&Italic"
        Italic_RootTool.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlI
        Underline_SystemToolAppearanceImage.Image = resources.GetObject("Appearance8.Image")
        Underline_RootTool.SharedProps.AppearancesSmall.Appearance = Underline_SystemToolAppearanceImage
        Underline_RootTool.SharedProps.Caption = "&Underline"
        Underline_RootTool.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlU
        AlignLeft_RootTool.OptionSetKey = "Align"
        AlignLeft_SystemToolAppearanceImage.Image = resources.GetObject("Appearance9.Image")
        AlignLeft_RootTool.SharedProps.AppearancesSmall.Appearance = AlignLeft_SystemToolAppearanceImage
        AlignLeft_RootTool.SharedProps.Caption = "Align &Left"
        AlignLeft_RootTool.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlL
        AlignRight_RootTool.OptionSetKey = "Align"
        AlignRight_SystemToolAppearanceImage.Image = resources.GetObject("Appearance10.Image")
        AlignRight_RootTool.SharedProps.AppearancesSmall.Appearance = AlignRight_SystemToolAppearanceImage
        AlignRight_RootTool.SharedProps.Caption = "Align &Right"
        AlignRight_RootTool.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        AlignCenter_RootTool.OptionSetKey = "Align"
        AlignCenter_SystemToolAppearanceImage.Image = resources.GetObject("Appearance11.Image")
        AlignCenter_RootTool.SharedProps.AppearancesSmall.Appearance = AlignCenter_SystemToolAppearanceImage
        AlignCenter_RootTool.SharedProps.Caption = "Align &Center"
        AlignCenter_RootTool.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Color_RootTool.ReplaceableColor = System.Drawing.Color.Blue
        Color_RootTool.SelectedColor = System.Drawing.Color.Black
        Color_SystemToolAppearanceImage.Image = resources.GetObject("Appearance12.Image")
        Color_RootTool.SharedProps.AppearancesSmall.Appearance = Color_SystemToolAppearanceImage
        Color_RootTool.SharedProps.Caption = "Color"
        Find_SystemToolAppearanceImage.Image = resources.GetObject("Appearance13.Image")
        Find_RootTool.SharedProps.AppearancesSmall.Appearance = Find_SystemToolAppearanceImage
        Find_RootTool.SharedProps.Caption = "&Find"
        Find_RootTool.SharedProps.MergeOrder = 30
        Undo_EditToolAppearanceImage.Image = resources.GetObject("Appearance14.Image")
        Undo_RootTool.SharedProps.AppearancesSmall.Appearance = Undo_EditToolAppearanceImage
        Undo_RootTool.SharedProps.Caption = "&Undo"
        Undo_RootTool.SharedProps.Enabled = False
        Undo_RootTool.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlZ
        MDIWindowList_RootTool.SharedProps.Caption = "MDIWindowListTool1"
        FontSize_RootTool.DropDownStyle = Infragistics.Win.DropDownStyle.Default
        FontSize_RootToolAppearanceImage.Image = resources.GetObject("Appearance15.Image")
        FontSize_RootTool.SharedProps.AppearancesSmall.Appearance = FontSize_RootToolAppearanceImage
        FontSize_RootTool.SharedProps.Caption = "Font Size"
        FontSize_RootTool.SharedProps.DisplayStyle = CType(3, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        ValueListItem1.DataValue = "ValueListItem0"
        ValueListItem1.DisplayText = "8"
        ValueListItem2.DataValue = "ValueListItem1"
        ValueListItem2.DisplayText = "10"
        ValueListItem3.DataValue = "ValueListItem2"
        ValueListItem3.DisplayText = "12"
        ValueListItem4.DataValue = "ValueListItem3"
        ValueListItem4.DisplayText = "14"
        ValueListItem5.DataValue = "ValueListItem4"
        ValueListItem5.DisplayText = "18"
        ValueListItem6.DataValue = "ValueListItem5"
        ValueListItem6.DisplayText = "24"
        ValueListItem7.DataValue = "ValueListItem6"
        ValueListItem7.DisplayText = "32"
        ValueList1.ValueListItems.Add(ValueListItem1)
        ValueList1.ValueListItems.Add(ValueListItem2)
        ValueList1.ValueListItems.Add(ValueListItem3)
        ValueList1.ValueListItems.Add(ValueListItem4)
        ValueList1.ValueListItems.Add(ValueListItem5)
        ValueList1.ValueListItems.Add(ValueListItem6)
        ValueList1.ValueListItems.Add(ValueListItem7)
        FontSize_RootTool.ValueList = ValueList1
        Me.RTFUltraToolbarsManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {mnuFile, mnuEdit2, mnuFormat2, mnuWindow, Save_RootTool, Cut_RootTool, Copy_RootTool, Paste_RootTool, Font_RootTool, Bold_RootTool, Italic_RootTool, Underline_RootTool, AlignLeft_RootTool, AlignRight_RootTool, AlignCenter_RootTool, Color_RootTool, Find_RootTool, Undo_RootTool, MDIWindowList_RootTool, FontSize_RootTool})
        '
        '_frmRTFDocument_Toolbars_Dock_Area_Right
        '
        Me._frmRTFDocument_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmRTFDocument_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._frmRTFDocument_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmRTFDocument_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmRTFDocument_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(528, 70)
        Me._frmRTFDocument_Toolbars_Dock_Area_Right.Name = "_frmRTFDocument_Toolbars_Dock_Area_Right"
        Me._frmRTFDocument_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 303)
        Me._frmRTFDocument_Toolbars_Dock_Area_Right.ToolbarsManager = Me.RTFUltraToolbarsManager
        '
        '_frmRTFDocument_Toolbars_Dock_Area_Top
        '
        Me._frmRTFDocument_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmRTFDocument_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._frmRTFDocument_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmRTFDocument_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmRTFDocument_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frmRTFDocument_Toolbars_Dock_Area_Top.Name = "_frmRTFDocument_Toolbars_Dock_Area_Top"
        Me._frmRTFDocument_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(528, 70)
        Me._frmRTFDocument_Toolbars_Dock_Area_Top.ToolbarsManager = Me.RTFUltraToolbarsManager
        '
        '_frmRTFDocument_Toolbars_Dock_Area_Bottom
        '
        Me._frmRTFDocument_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmRTFDocument_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._frmRTFDocument_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmRTFDocument_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmRTFDocument_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 373)
        Me._frmRTFDocument_Toolbars_Dock_Area_Bottom.Name = "_frmRTFDocument_Toolbars_Dock_Area_Bottom"
        Me._frmRTFDocument_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(528, 0)
        Me._frmRTFDocument_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.RTFUltraToolbarsManager
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "rtf"
        Me.SaveFileDialog1.FileName = "doc1"
        Me.SaveFileDialog1.Filter = "Richtext files (*.rtf)|*.rtf|All Files (*.*)|*.*"
        '
        'frmRTFDocument
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(528, 373)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me._frmRTFDocument_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmRTFDocument_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmRTFDocument_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frmRTFDocument_Toolbars_Dock_Area_Bottom)
        Me.Name = "frmRTFDocument"
        Me.Text = "frmRTFDocument"
        CType(Me.RTFUltraToolbarsManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
