' Declares the options dialog as a Windows Forms form: a tab control whose pages hold check boxes,
' radio buttons, combo boxes, text boxes and list boxes for general, advanced, editing,
' notification, culture, analysis and chart settings, plus OK, Cancel and Reset buttons. The
' constructor calls InitializeComponent to build these controls, and the WithEvents fields let
' Handles clauses attach event handlers to them. Form state is a ResourceManager tied to the form
' type, a loading flag, a default help topic and an open-file dialog. GaldaNex.OS is imported only
' when the CeTraining compilation constant is 0.
Imports System.Runtime.Serialization.Formatters.Soap
Imports System.Resources
Imports GaldaNex.DBLayer

#If CeTraining = 0 Then
Imports GaldaNex.OS
#End If


Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Looks up resources by the full name of frmOptions in its assembly, so strings come from the
    ''' resource set that matches the current UI culture.
    ''' </summary>
    Private localres As New ResourceManager(GetType(frmOptions))

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls once InitializeComponent assigns
    ''' them.
    ''' </summary>
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents chkCheckOnClickVariable As System.Windows.Forms.CheckBox
    Friend WithEvents chkCheckOnClickStatistic As System.Windows.Forms.CheckBox
    Friend WithEvents chkFormattedData As System.Windows.Forms.CheckBox
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents tbpGeneral As System.Windows.Forms.TabPage
    Friend WithEvents tbpAdvanced As System.Windows.Forms.TabPage
    Friend WithEvents tbpEdit As System.Windows.Forms.TabPage
    Friend WithEvents tbpNotification As System.Windows.Forms.TabPage
    Friend WithEvents chkPinFormattedData As System.Windows.Forms.CheckBox
    Friend WithEvents chkMDIList As System.Windows.Forms.CheckBox
    Friend WithEvents chkActivateChangedDocument As System.Windows.Forms.CheckBox
    Friend WithEvents chkSetDefaultTabStop As System.Windows.Forms.CheckBox
    Friend WithEvents chkResetPointChart As System.Windows.Forms.CheckBox
    Friend WithEvents cmdBrowser As System.Windows.Forms.Button
    Friend WithEvents cmdPlay As System.Windows.Forms.Button
    Friend WithEvents txtPath As System.Windows.Forms.TextBox
    Friend WithEvents lstEvent As System.Windows.Forms.CheckedListBox
    Friend WithEvents cboToolbarViewStyle As System.Windows.Forms.ComboBox
    Friend WithEvents tbpCulture As System.Windows.Forms.TabPage
    Friend WithEvents cboLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents lstCulture As System.Windows.Forms.ListBox
    Friend WithEvents chkFullExMsg As System.Windows.Forms.CheckBox
    Friend WithEvents chkAppend2Log As System.Windows.Forms.CheckBox
    Friend WithEvents cmdViewLog As System.Windows.Forms.Button
    Friend WithEvents chkAutoAddColumn As System.Windows.Forms.CheckBox
    Friend WithEvents rdbNonValidLevelAllow As System.Windows.Forms.RadioButton
    Friend WithEvents rdbNonValidLevelBeep As System.Windows.Forms.RadioButton
    Friend WithEvents rdbNonValidLevelAdd As System.Windows.Forms.RadioButton
    Friend WithEvents cmdReset As System.Windows.Forms.Button
    Friend WithEvents chkFormulaOnCell As System.Windows.Forms.CheckBox
    Friend WithEvents tbpAnalysis As System.Windows.Forms.TabPage
    Friend WithEvents txtMaxMRUItems As System.Windows.Forms.TextBox
    Friend WithEvents txtMaxWindowsMenuItems As System.Windows.Forms.TextBox
    Friend WithEvents cboVSTStart As System.Windows.Forms.ComboBox
    Friend WithEvents grpSettings1 As System.Windows.Forms.GroupBox
    Friend WithEvents grpSettings2 As System.Windows.Forms.GroupBox
    Friend WithEvents grpSettings3 As System.Windows.Forms.GroupBox
    Friend WithEvents grpSettings4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblShow As System.Windows.Forms.Label
    Friend WithEvents grpNonValid As System.Windows.Forms.GroupBox
    Friend WithEvents grpSound As System.Windows.Forms.GroupBox
    Friend WithEvents grpEvents As System.Windows.Forms.GroupBox
    Friend WithEvents grpLanguage As System.Windows.Forms.GroupBox
    Friend WithEvents grpCulture As System.Windows.Forms.GroupBox
    Friend WithEvents lblMaxWindowsMenuItems As System.Windows.Forms.Label
    Friend WithEvents lblMaxMRUItems As System.Windows.Forms.Label
    Friend WithEvents lblVSTStart As System.Windows.Forms.Label
    Friend WithEvents lblToolbarViewStyle As System.Windows.Forms.Label
    Friend WithEvents lblShow2 As System.Windows.Forms.Label
    Friend WithEvents tbpChart As System.Windows.Forms.TabPage
    Friend WithEvents grpChartTip As System.Windows.Forms.GroupBox

    ''' <summary>
    ''' Starts as True because field initializers run before the constructor body, so the flag is
    ''' already set while InitializeComponent creates controls and raises their first events.
    ''' </summary>
    Private m_Loading As Boolean = True
    ''' <summary>
    ''' Default help page name, used unless it is reassigned.
    ''' </summary>
    Private m_HelpTopic As String = "index.html" 'default

    ''' <summary>
    ''' InitializeComponent has to run before any control field is used, because until then each of
    ''' those fields is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub


    Friend WithEvents chkChartTipName As System.Windows.Forms.CheckBox
    Friend WithEvents chkChartTipValue As System.Windows.Forms.CheckBox

    Friend WithEvents chkChartMousePointerCross As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Created together with the form, so one dialog instance lasts for the form's lifetime, and
    ''' WithEvents lets its events be handled.
    ''' </summary>
    Private WithEvents OpenFileDlg As New System.Windows.Forms.OpenFileDialog

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call; on the finalizer path managed
        ' components must not be touched, so they are skipped.
        If disposing Then
            ' components stays Nothing when the form holds no designer components, so this check
            ' avoids a null reference.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs on both paths so the base Form always releases its window handle and child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

End Class
