<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReport
    Inherits Document

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents _frmRTFDocument_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmRTFDocument_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmRTFDocument_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmRTFDocument_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents tlbChildManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents rtfReport As System.Windows.Forms.RichTextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmReport))
        Dim OptionSet1 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("Align")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("MenuBar")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuFile")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuEdit")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuView")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuFormat")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("barStandard")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileSave")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFilePrint")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFilePreview")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditCut")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditCopy")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditPaste")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewZoomOut")
        Dim ComboBoxTool1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("mnuViewZoomFactor")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewZoomIn")
        Dim UltraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("barFormat")
        Dim FontListTool1 As Infragistics.Win.UltraWinToolbars.FontListTool = New Infragistics.Win.UltraWinToolbars.FontListTool("mnuFormatFontName")
        Dim ComboBoxTool2 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("mnuFormatFontSize")
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("cbtFormatBold", "")
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("cbtFormatItalic", "")
        Dim StateButtonTool3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("cbtFormatUnderline", "")
        Dim StateButtonTool4 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("cbtFormatLeft", "Align")
        Dim StateButtonTool5 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("cbtFormatCenter", "Align")
        Dim StateButtonTool6 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("cbtFormatRight", "Align")
        Dim PopupColorPickerTool1 As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = New Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("mnuFormatFontColor")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuFile")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileClose")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileSave")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileSaveAs")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileExport")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFilePageSetup")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFilePreview")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFilePrint")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuFileSend")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileProperties")
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuEdit")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditUndo")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditCut")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditCopy")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditPaste")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditDelete")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditSelAll")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditFind")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditFindNext")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditFindReplace")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditOutUp")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditOutDown")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditSelectOutput")
        Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuFormat")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFormatFont")
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFormatDocument")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditCut")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditCopy")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileClose")
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileSave")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileSaveAs")
        Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFilePageSetup")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFilePreview")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFilePrint")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditPaste")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditDelete")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditSelAll")
        Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditFind")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditFindNext")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool44 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditFindReplace")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool45 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditOutDown")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool46 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditOutUp")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool47 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditSelectOutput")
        Dim ButtonTool48 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFormatFont")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim FontListTool2 As Infragistics.Win.UltraWinToolbars.FontListTool = New Infragistics.Win.UltraWinToolbars.FontListTool("mnuFormatFontName")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ComboBoxTool3 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("mnuFormatFontSize")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueList1 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim PopupColorPickerTool2 As Infragistics.Win.UltraWinToolbars.PopupColorPickerTool = New Infragistics.Win.UltraWinToolbars.PopupColorPickerTool("mnuFormatFontColor")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool49 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFormatDocument")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool7 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("cbtFormatBold", "")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool8 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("cbtFormatItalic", "")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool9 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("cbtFormatUnderline", "")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool10 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("cbtFormatLeft", "Align")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool11 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("cbtFormatCenter", "Align")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool12 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("cbtFormatRight", "Align")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool50 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditUndo")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool9 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuEditContext")
        Dim ButtonTool51 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditUndo")
        Dim ButtonTool52 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditCut")
        Dim ButtonTool53 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditCopy")
        Dim ButtonTool54 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditPaste")
        Dim ButtonTool55 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditDelete")
        Dim ButtonTool56 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuEditSelAll")
        Dim ButtonTool57 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewZoomOut")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool58 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewZoomIn")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ComboBoxTool4 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("mnuViewZoomFactor")
        Dim ValueList2 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Dim ValueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem18 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem19 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem20 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem21 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem22 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem23 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ButtonTool59 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewZoom")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool10 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuView")
        Dim ButtonTool60 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuViewZoom")
        Dim ButtonTool61 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileProperties")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool62 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileExport")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool11 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnuFileSend")
        Dim ButtonTool63 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileSendRecipient")
        Dim ButtonTool64 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileSendAttachment")
        Dim ButtonTool65 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileSendRecipient")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool66 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("mnuFileSendAttachment")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.rtfReport = New System.Windows.Forms.RichTextBox
        Me._frmRTFDocument_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.tlbChildManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frmRTFDocument_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmRTFDocument_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frmRTFDocument_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.tlbChildManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rtfReport
        '
        Me.rtfReport.AcceptsTab = True
        Me.rtfReport.AccessibleDescription = resources.GetString("rtfReport.AccessibleDescription")
        Me.rtfReport.AccessibleName = resources.GetString("rtfReport.AccessibleName")
        Me.rtfReport.AllowDrop = True
        Me.rtfReport.Anchor = CType(resources.GetObject("rtfReport.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.rtfReport.AutoSize = CType(resources.GetObject("rtfReport.AutoSize"), Boolean)
        Me.rtfReport.BackgroundImage = CType(resources.GetObject("rtfReport.BackgroundImage"), System.Drawing.Image)
        Me.rtfReport.BulletIndent = CType(resources.GetObject("rtfReport.BulletIndent"), Integer)
        Me.rtfReport.Dock = CType(resources.GetObject("rtfReport.Dock"), System.Windows.Forms.DockStyle)
        Me.rtfReport.Enabled = CType(resources.GetObject("rtfReport.Enabled"), Boolean)
        Me.rtfReport.Font = CType(resources.GetObject("rtfReport.Font"), System.Drawing.Font)
        Me.rtfReport.HideSelection = False
        Me.rtfReport.ImeMode = CType(resources.GetObject("rtfReport.ImeMode"), System.Windows.Forms.ImeMode)
        Me.rtfReport.Location = CType(resources.GetObject("rtfReport.Location"), System.Drawing.Point)
        Me.rtfReport.MaxLength = CType(resources.GetObject("rtfReport.MaxLength"), Integer)
        Me.rtfReport.Multiline = CType(resources.GetObject("rtfReport.Multiline"), Boolean)
        Me.rtfReport.Name = "rtfReport"
        Me.rtfReport.RightMargin = CType(resources.GetObject("rtfReport.RightMargin"), Integer)
        Me.rtfReport.RightToLeft = CType(resources.GetObject("rtfReport.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.rtfReport.ScrollBars = CType(resources.GetObject("rtfReport.ScrollBars"), System.Windows.Forms.RichTextBoxScrollBars)
        Me.rtfReport.ShowSelectionMargin = True
        Me.rtfReport.Size = CType(resources.GetObject("rtfReport.Size"), System.Drawing.Size)
        Me.rtfReport.TabIndex = CType(resources.GetObject("rtfReport.TabIndex"), Integer)
        Me.rtfReport.Text = resources.GetString("rtfReport.Text")
        Me.rtfReport.Visible = CType(resources.GetObject("rtfReport.Visible"), Boolean)
        Me.rtfReport.WordWrap = CType(resources.GetObject("rtfReport.WordWrap"), Boolean)
        Me.rtfReport.ZoomFactor = CType(resources.GetObject("rtfReport.ZoomFactor"), Single)
        '
        '_frmRTFDocument_Toolbars_Dock_Area_Left
        '
        Me._frmRTFDocument_Toolbars_Dock_Area_Left.AccessibleDescription = resources.GetString("_frmRTFDocument_Toolbars_Dock_Area_Left.AccessibleDescription")
        Me._frmRTFDocument_Toolbars_Dock_Area_Left.AccessibleName = resources.GetString("_frmRTFDocument_Toolbars_Dock_Area_Left.AccessibleName")
        Me._frmRTFDocument_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmRTFDocument_Toolbars_Dock_Area_Left.Anchor = CType(resources.GetObject("_frmRTFDocument_Toolbars_Dock_Area_Left.Anchor"), System.Windows.Forms.AnchorStyles)
        Me._frmRTFDocument_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._frmRTFDocument_Toolbars_Dock_Area_Left.BackgroundImage = CType(resources.GetObject("_frmRTFDocument_Toolbars_Dock_Area_Left.BackgroundImage"), System.Drawing.Image)
        Me._frmRTFDocument_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmRTFDocument_Toolbars_Dock_Area_Left.Enabled = CType(resources.GetObject("_frmRTFDocument_Toolbars_Dock_Area_Left.Enabled"), Boolean)
        Me._frmRTFDocument_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmRTFDocument_Toolbars_Dock_Area_Left.ImeMode = CType(resources.GetObject("_frmRTFDocument_Toolbars_Dock_Area_Left.ImeMode"), System.Windows.Forms.ImeMode)
        Me._frmRTFDocument_Toolbars_Dock_Area_Left.Location = CType(resources.GetObject("_frmRTFDocument_Toolbars_Dock_Area_Left.Location"), System.Drawing.Point)
        Me._frmRTFDocument_Toolbars_Dock_Area_Left.Name = "_frmRTFDocument_Toolbars_Dock_Area_Left"
        Me._frmRTFDocument_Toolbars_Dock_Area_Left.RightToLeft = CType(resources.GetObject("_frmRTFDocument_Toolbars_Dock_Area_Left.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me._frmRTFDocument_Toolbars_Dock_Area_Left.Size = CType(resources.GetObject("_frmRTFDocument_Toolbars_Dock_Area_Left.Size"), System.Drawing.Size)
        Me._frmRTFDocument_Toolbars_Dock_Area_Left.Text = resources.GetString("_frmRTFDocument_Toolbars_Dock_Area_Left.Text")
        Me._frmRTFDocument_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tlbChildManager
        Me._frmRTFDocument_Toolbars_Dock_Area_Left.Visible = CType(resources.GetObject("_frmRTFDocument_Toolbars_Dock_Area_Left.Visible"), Boolean)
        '
        'tlbChildManager
        '
        Me.tlbChildManager.DockWithinContainer = Me
        Me.tlbChildManager.OptionSets.Add(OptionSet1)
        Me.tlbChildManager.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.Text = resources.GetString("UltraToolbar1.Text")
        UltraToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2, PopupMenuTool3, PopupMenuTool4})
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 1
        UltraToolbar2.Text = resources.GetString("UltraToolbar2.Text")
        ButtonTool2.InstanceProps.Caption = resources.GetString("resource.Caption")
        ButtonTool2.InstanceProps.IsFirstInGroup = True
        ButtonTool4.InstanceProps.Caption = resources.GetString("resource.Caption1")
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        ButtonTool7.InstanceProps.Caption = resources.GetString("resource.Caption2")
        ButtonTool7.InstanceProps.IsFirstInGroup = True
        ComboBoxTool1.InstanceProps.Caption = resources.GetString("resource.Caption3")
        ComboBoxTool1.InstanceProps.Width = 56
        ComboBoxTool1.PasswordChar = resources.GetString("ComboBoxTool1.PasswordChar")
        ComboBoxTool1.Text = resources.GetString("ComboBoxTool1.Text")
        UltraToolbar2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, ComboBoxTool1, ButtonTool8})
        UltraToolbar3.DockedColumn = 1
        UltraToolbar3.DockedRow = 1
        UltraToolbar3.Text = resources.GetString("UltraToolbar3.Text")
        FontListTool1.PasswordChar = resources.GetString("FontListTool1.PasswordChar")
        FontListTool1.Text = resources.GetString("FontListTool1.Text")
        ComboBoxTool2.InstanceProps.Caption = resources.GetString("resource.Caption4")
        ComboBoxTool2.InstanceProps.Width = 66
        ComboBoxTool2.PasswordChar = resources.GetString("ComboBoxTool2.PasswordChar")
        ComboBoxTool2.Text = resources.GetString("ComboBoxTool2.Text")
        StateButtonTool4.InstanceProps.Caption = resources.GetString("resource.Caption5")
        StateButtonTool4.InstanceProps.IsFirstInGroup = True
        PopupColorPickerTool1.InstanceProps.Caption = resources.GetString("resource.Caption6")
        PopupColorPickerTool1.InstanceProps.IsFirstInGroup = True
        UltraToolbar3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {FontListTool1, ComboBoxTool2, StateButtonTool1, StateButtonTool2, StateButtonTool3, StateButtonTool4, StateButtonTool5, StateButtonTool6, PopupColorPickerTool1})
        Me.tlbChildManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1, UltraToolbar2, UltraToolbar3})
        PopupMenuTool5.SharedProps.Caption = resources.GetString("resource.Caption7")
        PopupMenuTool5.SharedProps.Category = resources.GetString("resource.Category")
        PopupMenuTool5.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption")
        PopupMenuTool5.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription")
        PopupMenuTool5.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText")
        ButtonTool10.InstanceProps.Caption = resources.GetString("resource.Caption8")
        ButtonTool10.InstanceProps.IsFirstInGroup = True
        ButtonTool12.InstanceProps.Caption = resources.GetString("resource.Caption9")
        ButtonTool12.InstanceProps.IsFirstInGroup = True
        ButtonTool13.InstanceProps.Caption = resources.GetString("resource.Caption10")
        ButtonTool13.InstanceProps.IsFirstInGroup = True
        PopupMenuTool6.InstanceProps.Caption = resources.GetString("resource.Caption11")
        PopupMenuTool6.InstanceProps.IsFirstInGroup = True
        PopupMenuTool5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15, PopupMenuTool6, ButtonTool16})
        PopupMenuTool7.SharedProps.Caption = resources.GetString("resource.Caption12")
        PopupMenuTool7.SharedProps.Category = resources.GetString("resource.Category1")
        PopupMenuTool7.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption1")
        PopupMenuTool7.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription1")
        PopupMenuTool7.SharedProps.MergeOrder = 1
        PopupMenuTool7.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText1")
        ButtonTool17.InstanceProps.Caption = resources.GetString("resource.Caption13")
        ButtonTool17.InstanceProps.IsFirstInGroup = True
        ButtonTool18.InstanceProps.Caption = resources.GetString("resource.Caption14")
        ButtonTool18.InstanceProps.IsFirstInGroup = True
        ButtonTool22.InstanceProps.Caption = resources.GetString("resource.Caption15")
        ButtonTool22.InstanceProps.IsFirstInGroup = True
        ButtonTool23.InstanceProps.Caption = resources.GetString("resource.Caption16")
        ButtonTool23.InstanceProps.IsFirstInGroup = True
        ButtonTool26.InstanceProps.Caption = resources.GetString("resource.Caption17")
        ButtonTool26.InstanceProps.IsFirstInGroup = True
        PopupMenuTool7.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool17, ButtonTool18, ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22, ButtonTool23, ButtonTool24, ButtonTool25, ButtonTool26, ButtonTool27, ButtonTool28})
        PopupMenuTool8.SharedProps.Caption = resources.GetString("resource.Caption18")
        PopupMenuTool8.SharedProps.Category = resources.GetString("resource.Category2")
        PopupMenuTool8.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption2")
        PopupMenuTool8.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription2")
        PopupMenuTool8.SharedProps.MergeOrder = 4
        PopupMenuTool8.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText2")
        ButtonTool30.InstanceProps.Caption = resources.GetString("resource.Caption19")
        ButtonTool30.InstanceProps.IsFirstInGroup = True
        PopupMenuTool8.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool29, ButtonTool30})
        Appearance1.Image = resources.GetObject("Appearance1.Image")
        ButtonTool31.SharedProps.AppearancesSmall.Appearance = Appearance1
        ButtonTool31.SharedProps.Caption = resources.GetString("resource.Caption20")
        ButtonTool31.SharedProps.Category = resources.GetString("resource.Category3")
        ButtonTool31.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption3")
        ButtonTool31.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription3")
        ButtonTool31.SharedProps.MergeOrder = 3
        ButtonTool31.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlX
        ButtonTool31.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText3")
        Appearance2.Image = resources.GetObject("Appearance2.Image")
        ButtonTool32.SharedProps.AppearancesSmall.Appearance = Appearance2
        ButtonTool32.SharedProps.Caption = resources.GetString("resource.Caption21")
        ButtonTool32.SharedProps.Category = resources.GetString("resource.Category4")
        ButtonTool32.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption4")
        ButtonTool32.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription4")
        ButtonTool32.SharedProps.MergeOrder = 3
        ButtonTool32.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlC
        ButtonTool32.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText4")
        ButtonTool33.SharedProps.Caption = resources.GetString("resource.Caption22")
        ButtonTool33.SharedProps.Category = resources.GetString("resource.Category5")
        ButtonTool33.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption5")
        ButtonTool33.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription5")
        ButtonTool33.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText5")
        Appearance3.Image = resources.GetObject("Appearance3.Image")
        ButtonTool34.SharedProps.AppearancesSmall.Appearance = Appearance3
        ButtonTool34.SharedProps.Caption = resources.GetString("resource.Caption23")
        ButtonTool34.SharedProps.Category = resources.GetString("resource.Category6")
        ButtonTool34.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption6")
        ButtonTool34.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription6")
        ButtonTool34.SharedProps.MergeOrder = 1
        ButtonTool34.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        ButtonTool34.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText6")
        ButtonTool35.SharedProps.Caption = resources.GetString("resource.Caption24")
        ButtonTool35.SharedProps.Category = resources.GetString("resource.Category7")
        ButtonTool35.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption7")
        ButtonTool35.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription7")
        ButtonTool35.SharedProps.MergeOrder = 1
        ButtonTool35.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText7")
        Appearance4.Image = resources.GetObject("Appearance4.Image")
        ButtonTool36.SharedProps.AppearancesSmall.Appearance = Appearance4
        ButtonTool36.SharedProps.Caption = resources.GetString("resource.Caption25")
        ButtonTool36.SharedProps.Category = resources.GetString("resource.Category8")
        ButtonTool36.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption8")
        ButtonTool36.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription8")
        ButtonTool36.SharedProps.MergeOrder = 2
        ButtonTool36.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText8")
        Appearance5.Image = resources.GetObject("Appearance5.Image")
        ButtonTool37.SharedProps.AppearancesSmall.Appearance = Appearance5
        ButtonTool37.SharedProps.Caption = resources.GetString("resource.Caption26")
        ButtonTool37.SharedProps.Category = resources.GetString("resource.Category9")
        ButtonTool37.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption9")
        ButtonTool37.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription9")
        ButtonTool37.SharedProps.MergeOrder = 2
        ButtonTool37.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText9")
        Appearance6.Image = resources.GetObject("Appearance6.Image")
        ButtonTool38.SharedProps.AppearancesSmall.Appearance = Appearance6
        ButtonTool38.SharedProps.Caption = resources.GetString("resource.Caption27")
        ButtonTool38.SharedProps.Category = resources.GetString("resource.Category10")
        ButtonTool38.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption10")
        ButtonTool38.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription10")
        ButtonTool38.SharedProps.MergeOrder = 2
        ButtonTool38.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        ButtonTool38.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText10")
        Appearance7.Image = resources.GetObject("Appearance7.Image")
        ButtonTool39.SharedProps.AppearancesSmall.Appearance = Appearance7
        ButtonTool39.SharedProps.Caption = resources.GetString("resource.Caption28")
        ButtonTool39.SharedProps.Category = resources.GetString("resource.Category11")
        ButtonTool39.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption11")
        ButtonTool39.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription11")
        ButtonTool39.SharedProps.MergeOrder = 3
        ButtonTool39.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlV
        ButtonTool39.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText11")
        Appearance8.Image = resources.GetObject("Appearance8.Image")
        ButtonTool40.SharedProps.AppearancesSmall.Appearance = Appearance8
        ButtonTool40.SharedProps.Caption = resources.GetString("resource.Caption29")
        ButtonTool40.SharedProps.Category = resources.GetString("resource.Category12")
        ButtonTool40.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption12")
        ButtonTool40.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription12")
        ButtonTool40.SharedProps.MergeOrder = 5
        ButtonTool40.SharedProps.Shortcut = System.Windows.Forms.Shortcut.Del
        ButtonTool40.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText12")
        ButtonTool41.SharedProps.Caption = resources.GetString("resource.Caption30")
        ButtonTool41.SharedProps.Category = resources.GetString("resource.Category13")
        ButtonTool41.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption13")
        ButtonTool41.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription13")
        ButtonTool41.SharedProps.MergeOrder = 6
        ButtonTool41.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        ButtonTool41.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText13")
        Appearance9.Image = resources.GetObject("Appearance9.Image")
        ButtonTool42.SharedProps.AppearancesSmall.Appearance = Appearance9
        ButtonTool42.SharedProps.Caption = resources.GetString("resource.Caption31")
        ButtonTool42.SharedProps.Category = resources.GetString("resource.Category14")
        ButtonTool42.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption14")
        ButtonTool42.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription14")
        ButtonTool42.SharedProps.MergeOrder = 7
        ButtonTool42.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlF
        ButtonTool42.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText14")
        Appearance10.Image = resources.GetObject("Appearance10.Image")
        ButtonTool43.SharedProps.AppearancesSmall.Appearance = Appearance10
        ButtonTool43.SharedProps.Caption = resources.GetString("resource.Caption32")
        ButtonTool43.SharedProps.Category = resources.GetString("resource.Category15")
        ButtonTool43.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption15")
        ButtonTool43.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription15")
        ButtonTool43.SharedProps.MergeOrder = 7
        ButtonTool43.SharedProps.Shortcut = System.Windows.Forms.Shortcut.F3
        ButtonTool43.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText15")
        Appearance11.Image = resources.GetObject("Appearance11.Image")
        ButtonTool44.SharedProps.AppearancesSmall.Appearance = Appearance11
        ButtonTool44.SharedProps.Caption = resources.GetString("resource.Caption33")
        ButtonTool44.SharedProps.Category = resources.GetString("resource.Category16")
        ButtonTool44.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption16")
        ButtonTool44.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription16")
        ButtonTool44.SharedProps.MergeOrder = 7
        ButtonTool44.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        ButtonTool44.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText16")
        Appearance12.Image = resources.GetObject("Appearance12.Image")
        ButtonTool45.SharedProps.AppearancesSmall.Appearance = Appearance12
        ButtonTool45.SharedProps.Caption = resources.GetString("resource.Caption34")
        ButtonTool45.SharedProps.Category = resources.GetString("resource.Category17")
        ButtonTool45.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption17")
        ButtonTool45.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription17")
        ButtonTool45.SharedProps.MergeOrder = 10
        ButtonTool45.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText17")
        Appearance13.Image = resources.GetObject("Appearance13.Image")
        ButtonTool46.SharedProps.AppearancesLarge.Appearance = Appearance13
        Appearance14.Image = resources.GetObject("Appearance14.Image")
        ButtonTool46.SharedProps.AppearancesSmall.Appearance = Appearance14
        ButtonTool46.SharedProps.Caption = resources.GetString("resource.Caption35")
        ButtonTool46.SharedProps.Category = resources.GetString("resource.Category18")
        ButtonTool46.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption18")
        ButtonTool46.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription18")
        ButtonTool46.SharedProps.MergeOrder = 10
        ButtonTool46.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText18")
        ButtonTool47.SharedProps.Caption = resources.GetString("resource.Caption36")
        ButtonTool47.SharedProps.Category = resources.GetString("resource.Category19")
        ButtonTool47.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption19")
        ButtonTool47.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription19")
        ButtonTool47.SharedProps.MergeOrder = 10
        ButtonTool47.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText19")
        Appearance15.Image = resources.GetObject("Appearance15.Image")
        ButtonTool48.SharedProps.AppearancesSmall.Appearance = Appearance15
        ButtonTool48.SharedProps.Caption = resources.GetString("resource.Caption37")
        ButtonTool48.SharedProps.Category = resources.GetString("resource.Category20")
        ButtonTool48.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption20")
        ButtonTool48.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription20")
        ButtonTool48.SharedProps.MergeOrder = 4
        ButtonTool48.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText20")
        FontListTool2.PasswordChar = resources.GetString("FontListTool2.PasswordChar")
        Appearance16.Image = resources.GetObject("Appearance16.Image")
        FontListTool2.SharedProps.AppearancesSmall.Appearance = Appearance16
        FontListTool2.SharedProps.Caption = resources.GetString("resource.Caption38")
        FontListTool2.SharedProps.Category = resources.GetString("resource.Category21")
        FontListTool2.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption21")
        FontListTool2.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription21")
        FontListTool2.SharedProps.MergeOrder = 4
        FontListTool2.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText21")
        FontListTool2.Text = resources.GetString("FontListTool2.Text")
        ComboBoxTool3.DropDownStyle = Infragistics.Win.DropDownStyle.Default
        ComboBoxTool3.PasswordChar = resources.GetString("ComboBoxTool3.PasswordChar")
        Appearance17.Image = resources.GetObject("Appearance17.Image")
        ComboBoxTool3.SharedProps.AppearancesSmall.Appearance = Appearance17
        ComboBoxTool3.SharedProps.Caption = resources.GetString("resource.Caption39")
        ComboBoxTool3.SharedProps.Category = resources.GetString("resource.Category22")
        ComboBoxTool3.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption22")
        ComboBoxTool3.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription22")
        ComboBoxTool3.SharedProps.MergeOrder = 4
        ComboBoxTool3.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText22")
        ComboBoxTool3.Text = resources.GetString("ComboBoxTool3.Text")
        ValueList1.DropDownListMinWidth = 0
        ValueListItem1.DataValue = "ValueListItem0"
        ValueListItem1.DisplayText = "8"
        ValueListItem2.DataValue = "ValueListItem1"
        ValueListItem2.DisplayText = "9"
        ValueListItem3.DataValue = "ValueListItem2"
        ValueListItem3.DisplayText = "10"
        ValueListItem4.DataValue = "ValueListItem3"
        ValueListItem4.DisplayText = "11"
        ValueListItem5.DataValue = "ValueListItem4"
        ValueListItem5.DisplayText = "12"
        ValueListItem6.DataValue = "ValueListItem5"
        ValueListItem6.DisplayText = "14"
        ValueListItem7.DataValue = "ValueListItem6"
        ValueListItem7.DisplayText = "16"
        ValueListItem8.DataValue = "ValueListItem7"
        ValueListItem8.DisplayText = "18"
        ValueListItem9.DataValue = "ValueListItem8"
        ValueListItem9.DisplayText = "20"
        ValueListItem10.DataValue = "ValueListItem9"
        ValueListItem10.DisplayText = "22"
        ValueListItem11.DataValue = "ValueListItem10"
        ValueListItem11.DisplayText = "24"
        ValueListItem12.DataValue = "ValueListItem11"
        ValueListItem12.DisplayText = "26"
        ValueListItem13.DataValue = "ValueListItem12"
        ValueListItem13.DisplayText = "28"
        ValueListItem14.DataValue = "ValueListItem13"
        ValueListItem14.DisplayText = "36"
        ValueListItem15.DataValue = "ValueListItem14"
        ValueListItem15.DisplayText = "48"
        ValueListItem16.DataValue = "ValueListItem15"
        ValueListItem16.DisplayText = "72"
        ValueList1.ValueListItems.Add(ValueListItem1)
        ValueList1.ValueListItems.Add(ValueListItem2)
        ValueList1.ValueListItems.Add(ValueListItem3)
        ValueList1.ValueListItems.Add(ValueListItem4)
        ValueList1.ValueListItems.Add(ValueListItem5)
        ValueList1.ValueListItems.Add(ValueListItem6)
        ValueList1.ValueListItems.Add(ValueListItem7)
        ValueList1.ValueListItems.Add(ValueListItem8)
        ValueList1.ValueListItems.Add(ValueListItem9)
        ValueList1.ValueListItems.Add(ValueListItem10)
        ValueList1.ValueListItems.Add(ValueListItem11)
        ValueList1.ValueListItems.Add(ValueListItem12)
        ValueList1.ValueListItems.Add(ValueListItem13)
        ValueList1.ValueListItems.Add(ValueListItem14)
        ValueList1.ValueListItems.Add(ValueListItem15)
        ValueList1.ValueListItems.Add(ValueListItem16)
        ComboBoxTool3.ValueList = ValueList1
        PopupColorPickerTool2.AllowTearaway = True
        PopupColorPickerTool2.ReplaceableColor = System.Drawing.Color.Red
        PopupColorPickerTool2.SelectedColor = System.Drawing.Color.Red
        Appearance18.Image = resources.GetObject("Appearance18.Image")
        PopupColorPickerTool2.SharedProps.AppearancesSmall.Appearance = Appearance18
        PopupColorPickerTool2.SharedProps.Caption = resources.GetString("resource.Caption40")
        PopupColorPickerTool2.SharedProps.Category = resources.GetString("resource.Category23")
        PopupColorPickerTool2.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption23")
        PopupColorPickerTool2.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription23")
        PopupColorPickerTool2.SharedProps.MergeOrder = 4
        PopupColorPickerTool2.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText23")
        Appearance19.Image = resources.GetObject("Appearance19.Image")
        ButtonTool49.SharedProps.AppearancesSmall.Appearance = Appearance19
        ButtonTool49.SharedProps.Caption = resources.GetString("resource.Caption41")
        ButtonTool49.SharedProps.Category = resources.GetString("resource.Category24")
        ButtonTool49.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption24")
        ButtonTool49.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription24")
        ButtonTool49.SharedProps.MergeOrder = 4
        ButtonTool49.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText24")
        Appearance20.Image = resources.GetObject("Appearance20.Image")
        StateButtonTool7.SharedProps.AppearancesSmall.Appearance = Appearance20
        StateButtonTool7.SharedProps.Caption = resources.GetString("resource.Caption42")
        StateButtonTool7.SharedProps.Category = resources.GetString("resource.Category25")
        StateButtonTool7.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption25")
        StateButtonTool7.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription25")
        StateButtonTool7.SharedProps.MergeOrder = 4
        StateButtonTool7.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText25")
        Appearance21.Image = resources.GetObject("Appearance21.Image")
        StateButtonTool8.SharedProps.AppearancesSmall.Appearance = Appearance21
        StateButtonTool8.SharedProps.Caption = resources.GetString("resource.Caption43")
        StateButtonTool8.SharedProps.Category = resources.GetString("resource.Category26")
        StateButtonTool8.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption26")
        StateButtonTool8.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription26")
        StateButtonTool8.SharedProps.MergeOrder = 4
        StateButtonTool8.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText26")
        Appearance22.Image = resources.GetObject("Appearance22.Image")
        StateButtonTool9.SharedProps.AppearancesSmall.Appearance = Appearance22
        StateButtonTool9.SharedProps.Caption = resources.GetString("resource.Caption44")
        StateButtonTool9.SharedProps.Category = resources.GetString("resource.Category27")
        StateButtonTool9.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption27")
        StateButtonTool9.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription27")
        StateButtonTool9.SharedProps.MergeOrder = 4
        StateButtonTool9.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText27")
        StateButtonTool10.OptionSetKey = "Align"
        Appearance23.Image = resources.GetObject("Appearance23.Image")
        StateButtonTool10.SharedProps.AppearancesSmall.Appearance = Appearance23
        StateButtonTool10.SharedProps.Caption = resources.GetString("resource.Caption45")
        StateButtonTool10.SharedProps.Category = resources.GetString("resource.Category28")
        StateButtonTool10.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption28")
        StateButtonTool10.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription28")
        StateButtonTool10.SharedProps.MergeOrder = 4
        StateButtonTool10.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText28")
        StateButtonTool11.OptionSetKey = "Align"
        Appearance24.Image = resources.GetObject("Appearance24.Image")
        StateButtonTool11.SharedProps.AppearancesSmall.Appearance = Appearance24
        StateButtonTool11.SharedProps.Caption = resources.GetString("resource.Caption46")
        StateButtonTool11.SharedProps.Category = resources.GetString("resource.Category29")
        StateButtonTool11.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption29")
        StateButtonTool11.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription29")
        StateButtonTool11.SharedProps.MergeOrder = 4
        StateButtonTool11.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText29")
        StateButtonTool12.OptionSetKey = "Align"
        Appearance25.Image = resources.GetObject("Appearance25.Image")
        StateButtonTool12.SharedProps.AppearancesSmall.Appearance = Appearance25
        StateButtonTool12.SharedProps.Caption = resources.GetString("resource.Caption47")
        StateButtonTool12.SharedProps.Category = resources.GetString("resource.Category30")
        StateButtonTool12.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption30")
        StateButtonTool12.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription30")
        StateButtonTool12.SharedProps.MergeOrder = 4
        StateButtonTool12.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText30")
        Appearance26.Image = resources.GetObject("Appearance26.Image")
        ButtonTool50.SharedProps.AppearancesSmall.Appearance = Appearance26
        ButtonTool50.SharedProps.Caption = resources.GetString("resource.Caption48")
        ButtonTool50.SharedProps.Category = resources.GetString("resource.Category31")
        ButtonTool50.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption31")
        ButtonTool50.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription31")
        ButtonTool50.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlZ
        ButtonTool50.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText31")
        PopupMenuTool9.SharedProps.Caption = resources.GetString("resource.Caption49")
        PopupMenuTool9.SharedProps.Category = resources.GetString("resource.Category32")
        PopupMenuTool9.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption32")
        PopupMenuTool9.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription32")
        PopupMenuTool9.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText32")
        ButtonTool52.InstanceProps.Caption = resources.GetString("resource.Caption50")
        ButtonTool52.InstanceProps.IsFirstInGroup = True
        ButtonTool56.InstanceProps.Caption = resources.GetString("resource.Caption51")
        ButtonTool56.InstanceProps.IsFirstInGroup = True
        PopupMenuTool9.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool51, ButtonTool52, ButtonTool53, ButtonTool54, ButtonTool55, ButtonTool56})
        Appearance27.Image = resources.GetObject("Appearance27.Image")
        ButtonTool57.SharedProps.AppearancesSmall.Appearance = Appearance27
        ButtonTool57.SharedProps.Caption = resources.GetString("resource.Caption52")
        ButtonTool57.SharedProps.Category = resources.GetString("resource.Category33")
        ButtonTool57.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption33")
        ButtonTool57.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription33")
        ButtonTool57.SharedProps.MergeOrder = 4
        ButtonTool57.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText33")
        Appearance28.Image = resources.GetObject("Appearance28.Image")
        ButtonTool58.SharedProps.AppearancesSmall.Appearance = Appearance28
        ButtonTool58.SharedProps.Caption = resources.GetString("resource.Caption53")
        ButtonTool58.SharedProps.Category = resources.GetString("resource.Category34")
        ButtonTool58.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption34")
        ButtonTool58.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription34")
        ButtonTool58.SharedProps.MergeOrder = 4
        ButtonTool58.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText34")
        ComboBoxTool4.DropDownStyle = Infragistics.Win.DropDownStyle.Default
        ComboBoxTool4.PasswordChar = resources.GetString("ComboBoxTool4.PasswordChar")
        ComboBoxTool4.SharedProps.Caption = resources.GetString("resource.Caption54")
        ComboBoxTool4.SharedProps.Category = resources.GetString("resource.Category35")
        ComboBoxTool4.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption35")
        ComboBoxTool4.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription35")
        ComboBoxTool4.SharedProps.MergeOrder = 4
        ComboBoxTool4.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText35")
        ComboBoxTool4.Text = resources.GetString("ComboBoxTool4.Text")
        ValueList2.DropDownListMinWidth = 0
        ValueListItem17.DataValue = "ValueListItem0"
        ValueListItem17.DisplayText = "200%"
        ValueListItem18.DataValue = "ValueListItem1"
        ValueListItem18.DisplayText = "150%"
        ValueListItem19.DataValue = "ValueListItem2"
        ValueListItem19.DisplayText = "125%"
        ValueListItem20.DataValue = "ValueListItem3"
        ValueListItem20.DisplayText = "100%"
        ValueListItem21.DataValue = "ValueListItem4"
        ValueListItem21.DisplayText = "75%"
        ValueListItem22.DataValue = "ValueListItem5"
        ValueListItem22.DisplayText = "50%"
        ValueListItem23.DataValue = "ValueListItem6"
        ValueListItem23.DisplayText = "25%"
        ValueList2.ValueListItems.Add(ValueListItem17)
        ValueList2.ValueListItems.Add(ValueListItem18)
        ValueList2.ValueListItems.Add(ValueListItem19)
        ValueList2.ValueListItems.Add(ValueListItem20)
        ValueList2.ValueListItems.Add(ValueListItem21)
        ValueList2.ValueListItems.Add(ValueListItem22)
        ValueList2.ValueListItems.Add(ValueListItem23)
        ComboBoxTool4.ValueList = ValueList2
        Appearance29.Image = resources.GetObject("Appearance29.Image")
        ButtonTool59.SharedProps.AppearancesSmall.Appearance = Appearance29
        ButtonTool59.SharedProps.Caption = resources.GetString("resource.Caption55")
        ButtonTool59.SharedProps.Category = resources.GetString("resource.Category36")
        ButtonTool59.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption36")
        ButtonTool59.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription36")
        ButtonTool59.SharedProps.MergeOrder = 3
        ButtonTool59.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText36")
        PopupMenuTool10.SharedProps.Caption = resources.GetString("resource.Caption56")
        PopupMenuTool10.SharedProps.Category = resources.GetString("resource.Category37")
        PopupMenuTool10.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption37")
        PopupMenuTool10.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription37")
        PopupMenuTool10.SharedProps.MergeOrder = 2
        PopupMenuTool10.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText37")
        ButtonTool60.InstanceProps.Caption = resources.GetString("resource.Caption57")
        ButtonTool60.InstanceProps.IsFirstInGroup = True
        PopupMenuTool10.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool60})
        Appearance30.Image = resources.GetObject("Appearance30.Image")
        ButtonTool61.SharedProps.AppearancesSmall.Appearance = Appearance30
        ButtonTool61.SharedProps.Caption = resources.GetString("resource.Caption58")
        ButtonTool61.SharedProps.Category = resources.GetString("resource.Category38")
        ButtonTool61.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption38")
        ButtonTool61.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription38")
        ButtonTool61.SharedProps.MergeOrder = 2
        ButtonTool61.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText38")
        Appearance31.Image = resources.GetObject("Appearance31.Image")
        ButtonTool62.SharedProps.AppearancesSmall.Appearance = Appearance31
        ButtonTool62.SharedProps.Caption = resources.GetString("resource.Caption59")
        ButtonTool62.SharedProps.Category = resources.GetString("resource.Category39")
        ButtonTool62.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption39")
        ButtonTool62.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription39")
        ButtonTool62.SharedProps.MergeOrder = 2
        ButtonTool62.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText39")
        PopupMenuTool11.SharedProps.Caption = resources.GetString("resource.Caption60")
        PopupMenuTool11.SharedProps.Category = resources.GetString("resource.Category40")
        PopupMenuTool11.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption40")
        PopupMenuTool11.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription40")
        PopupMenuTool11.SharedProps.MergeOrder = 2
        PopupMenuTool11.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText40")
        PopupMenuTool11.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool63, ButtonTool64})
        Appearance32.Image = resources.GetObject("Appearance32.Image")
        ButtonTool65.SharedProps.AppearancesSmall.Appearance = Appearance32
        ButtonTool65.SharedProps.Caption = resources.GetString("resource.Caption61")
        ButtonTool65.SharedProps.Category = resources.GetString("resource.Category41")
        ButtonTool65.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption41")
        ButtonTool65.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription41")
        ButtonTool65.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText41")
        Appearance33.Image = resources.GetObject("Appearance33.Image")
        ButtonTool66.SharedProps.AppearancesSmall.Appearance = Appearance33
        ButtonTool66.SharedProps.Caption = resources.GetString("resource.Caption62")
        ButtonTool66.SharedProps.Category = resources.GetString("resource.Category42")
        ButtonTool66.SharedProps.CustomizerCaption = resources.GetString("resource.CustomizerCaption42")
        ButtonTool66.SharedProps.CustomizerDescription = resources.GetString("resource.CustomizerDescription42")
        ButtonTool66.SharedProps.ToolTipText = resources.GetString("resource.ToolTipText42")
        Me.tlbChildManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool5, PopupMenuTool7, PopupMenuTool8, ButtonTool31, ButtonTool32, ButtonTool33, ButtonTool34, ButtonTool35, ButtonTool36, ButtonTool37, ButtonTool38, ButtonTool39, ButtonTool40, ButtonTool41, ButtonTool42, ButtonTool43, ButtonTool44, ButtonTool45, ButtonTool46, ButtonTool47, ButtonTool48, FontListTool2, ComboBoxTool3, PopupColorPickerTool2, ButtonTool49, StateButtonTool7, StateButtonTool8, StateButtonTool9, StateButtonTool10, StateButtonTool11, StateButtonTool12, ButtonTool50, PopupMenuTool9, ButtonTool57, ButtonTool58, ComboBoxTool4, ButtonTool59, PopupMenuTool10, ButtonTool61, ButtonTool62, PopupMenuTool11, ButtonTool65, ButtonTool66})
        '
        '_frmRTFDocument_Toolbars_Dock_Area_Right
        '
        Me._frmRTFDocument_Toolbars_Dock_Area_Right.AccessibleDescription = resources.GetString("_frmRTFDocument_Toolbars_Dock_Area_Right.AccessibleDescription")
        Me._frmRTFDocument_Toolbars_Dock_Area_Right.AccessibleName = resources.GetString("_frmRTFDocument_Toolbars_Dock_Area_Right.AccessibleName")
        Me._frmRTFDocument_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmRTFDocument_Toolbars_Dock_Area_Right.Anchor = CType(resources.GetObject("_frmRTFDocument_Toolbars_Dock_Area_Right.Anchor"), System.Windows.Forms.AnchorStyles)
        Me._frmRTFDocument_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._frmRTFDocument_Toolbars_Dock_Area_Right.BackgroundImage = CType(resources.GetObject("_frmRTFDocument_Toolbars_Dock_Area_Right.BackgroundImage"), System.Drawing.Image)
        Me._frmRTFDocument_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmRTFDocument_Toolbars_Dock_Area_Right.Enabled = CType(resources.GetObject("_frmRTFDocument_Toolbars_Dock_Area_Right.Enabled"), Boolean)
        Me._frmRTFDocument_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmRTFDocument_Toolbars_Dock_Area_Right.ImeMode = CType(resources.GetObject("_frmRTFDocument_Toolbars_Dock_Area_Right.ImeMode"), System.Windows.Forms.ImeMode)
        Me._frmRTFDocument_Toolbars_Dock_Area_Right.Location = CType(resources.GetObject("_frmRTFDocument_Toolbars_Dock_Area_Right.Location"), System.Drawing.Point)
        Me._frmRTFDocument_Toolbars_Dock_Area_Right.Name = "_frmRTFDocument_Toolbars_Dock_Area_Right"
        Me._frmRTFDocument_Toolbars_Dock_Area_Right.RightToLeft = CType(resources.GetObject("_frmRTFDocument_Toolbars_Dock_Area_Right.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me._frmRTFDocument_Toolbars_Dock_Area_Right.Size = CType(resources.GetObject("_frmRTFDocument_Toolbars_Dock_Area_Right.Size"), System.Drawing.Size)
        Me._frmRTFDocument_Toolbars_Dock_Area_Right.Text = resources.GetString("_frmRTFDocument_Toolbars_Dock_Area_Right.Text")
        Me._frmRTFDocument_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tlbChildManager
        Me._frmRTFDocument_Toolbars_Dock_Area_Right.Visible = CType(resources.GetObject("_frmRTFDocument_Toolbars_Dock_Area_Right.Visible"), Boolean)
        '
        '_frmRTFDocument_Toolbars_Dock_Area_Top
        '
        Me._frmRTFDocument_Toolbars_Dock_Area_Top.AccessibleDescription = resources.GetString("_frmRTFDocument_Toolbars_Dock_Area_Top.AccessibleDescription")
        Me._frmRTFDocument_Toolbars_Dock_Area_Top.AccessibleName = resources.GetString("_frmRTFDocument_Toolbars_Dock_Area_Top.AccessibleName")
        Me._frmRTFDocument_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmRTFDocument_Toolbars_Dock_Area_Top.Anchor = CType(resources.GetObject("_frmRTFDocument_Toolbars_Dock_Area_Top.Anchor"), System.Windows.Forms.AnchorStyles)
        Me._frmRTFDocument_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._frmRTFDocument_Toolbars_Dock_Area_Top.BackgroundImage = CType(resources.GetObject("_frmRTFDocument_Toolbars_Dock_Area_Top.BackgroundImage"), System.Drawing.Image)
        Me._frmRTFDocument_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmRTFDocument_Toolbars_Dock_Area_Top.Enabled = CType(resources.GetObject("_frmRTFDocument_Toolbars_Dock_Area_Top.Enabled"), Boolean)
        Me._frmRTFDocument_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmRTFDocument_Toolbars_Dock_Area_Top.ImeMode = CType(resources.GetObject("_frmRTFDocument_Toolbars_Dock_Area_Top.ImeMode"), System.Windows.Forms.ImeMode)
        Me._frmRTFDocument_Toolbars_Dock_Area_Top.Location = CType(resources.GetObject("_frmRTFDocument_Toolbars_Dock_Area_Top.Location"), System.Drawing.Point)
        Me._frmRTFDocument_Toolbars_Dock_Area_Top.Name = "_frmRTFDocument_Toolbars_Dock_Area_Top"
        Me._frmRTFDocument_Toolbars_Dock_Area_Top.RightToLeft = CType(resources.GetObject("_frmRTFDocument_Toolbars_Dock_Area_Top.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me._frmRTFDocument_Toolbars_Dock_Area_Top.Size = CType(resources.GetObject("_frmRTFDocument_Toolbars_Dock_Area_Top.Size"), System.Drawing.Size)
        Me._frmRTFDocument_Toolbars_Dock_Area_Top.Text = resources.GetString("_frmRTFDocument_Toolbars_Dock_Area_Top.Text")
        Me._frmRTFDocument_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tlbChildManager
        Me._frmRTFDocument_Toolbars_Dock_Area_Top.Visible = CType(resources.GetObject("_frmRTFDocument_Toolbars_Dock_Area_Top.Visible"), Boolean)
        '
        '_frmRTFDocument_Toolbars_Dock_Area_Bottom
        '
        Me._frmRTFDocument_Toolbars_Dock_Area_Bottom.AccessibleDescription = resources.GetString("_frmRTFDocument_Toolbars_Dock_Area_Bottom.AccessibleDescription")
        Me._frmRTFDocument_Toolbars_Dock_Area_Bottom.AccessibleName = resources.GetString("_frmRTFDocument_Toolbars_Dock_Area_Bottom.AccessibleName")
        Me._frmRTFDocument_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmRTFDocument_Toolbars_Dock_Area_Bottom.Anchor = CType(resources.GetObject("_frmRTFDocument_Toolbars_Dock_Area_Bottom.Anchor"), System.Windows.Forms.AnchorStyles)
        Me._frmRTFDocument_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._frmRTFDocument_Toolbars_Dock_Area_Bottom.BackgroundImage = CType(resources.GetObject("_frmRTFDocument_Toolbars_Dock_Area_Bottom.BackgroundImage"), System.Drawing.Image)
        Me._frmRTFDocument_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmRTFDocument_Toolbars_Dock_Area_Bottom.Enabled = CType(resources.GetObject("_frmRTFDocument_Toolbars_Dock_Area_Bottom.Enabled"), Boolean)
        Me._frmRTFDocument_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmRTFDocument_Toolbars_Dock_Area_Bottom.ImeMode = CType(resources.GetObject("_frmRTFDocument_Toolbars_Dock_Area_Bottom.ImeMode"), System.Windows.Forms.ImeMode)
        Me._frmRTFDocument_Toolbars_Dock_Area_Bottom.Location = CType(resources.GetObject("_frmRTFDocument_Toolbars_Dock_Area_Bottom.Location"), System.Drawing.Point)
        Me._frmRTFDocument_Toolbars_Dock_Area_Bottom.Name = "_frmRTFDocument_Toolbars_Dock_Area_Bottom"
        Me._frmRTFDocument_Toolbars_Dock_Area_Bottom.RightToLeft = CType(resources.GetObject("_frmRTFDocument_Toolbars_Dock_Area_Bottom.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me._frmRTFDocument_Toolbars_Dock_Area_Bottom.Size = CType(resources.GetObject("_frmRTFDocument_Toolbars_Dock_Area_Bottom.Size"), System.Drawing.Size)
        Me._frmRTFDocument_Toolbars_Dock_Area_Bottom.Text = resources.GetString("_frmRTFDocument_Toolbars_Dock_Area_Bottom.Text")
        Me._frmRTFDocument_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tlbChildManager
        Me._frmRTFDocument_Toolbars_Dock_Area_Bottom.Visible = CType(resources.GetObject("_frmRTFDocument_Toolbars_Dock_Area_Bottom.Visible"), Boolean)
        '
        'frmReport
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.rtfReport)
        Me.Controls.Add(Me._frmRTFDocument_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmRTFDocument_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmRTFDocument_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frmRTFDocument_Toolbars_Dock_Area_Bottom)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmReport"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        CType(Me.tlbChildManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
