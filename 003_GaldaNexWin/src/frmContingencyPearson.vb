' Declares the controls, resource lookup and state fields of an options dialog whose tab pages
' cover data, statistic, options and report settings, together with its construction and disposal.
' The constructor runs the base form constructor and then InitializeComponent, which creates and
' lays out the declared controls. Dispose releases the designer's component container before
' handing off to the base form.
Imports GaldaNex.IO.Dictionary
Imports GaldaNex.DataGridView
Imports GaldaNex.Imports_Renamed.NumEnum
Imports GaldaNex.UserInterface

Partial Public Class frmContingencyPearson
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any handler that uses a Handles clause on these controls attach
    ''' automatically whenever a control instance is assigned to the field.
    ''' </summary>
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents grpExpected As System.Windows.Forms.GroupBox
    Friend WithEvents rdbRandom As System.Windows.Forms.RadioButton
    Friend WithEvents grpAsso As System.Windows.Forms.GroupBox
    Friend WithEvents cboSheet As System.Windows.Forms.ComboBox
    Friend WithEvents rdbSheet As System.Windows.Forms.RadioButton
    Friend WithEvents grpLevel As System.Windows.Forms.GroupBox
    Friend WithEvents lblAlpha As System.Windows.Forms.Label
    Friend WithEvents txtLevel As System.Windows.Forms.TextBox
    Friend WithEvents tbpStatistic As System.Windows.Forms.TabPage
    Friend WithEvents tbpReport As System.Windows.Forms.TabPage
    Friend WithEvents exbReport As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents grpTitle As System.Windows.Forms.GroupBox
    Friend WithEvents cboWindow As System.Windows.Forms.ComboBox
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblWindow As System.Windows.Forms.Label
    Friend WithEvents grpFormatTab As System.Windows.Forms.GroupBox
    Friend WithEvents cmdTabSet As System.Windows.Forms.Button
    Friend WithEvents cmdTabClear As System.Windows.Forms.Button
    Friend WithEvents cboTabStop As System.Windows.Forms.ComboBox
    Friend WithEvents grpFormatNum As System.Windows.Forms.GroupBox
    Friend WithEvents cboLeadingDigit As System.Windows.Forms.ComboBox
    Friend WithEvents cboNegativeNumbers As System.Windows.Forms.ComboBox
    Friend WithEvents cboDigitsAfterDecimal As System.Windows.Forms.ComboBox
    Friend WithEvents lblLeadingDigit As System.Windows.Forms.Label
    Friend WithEvents lblDigitsAfterDecimal As System.Windows.Forms.Label
    Friend WithEvents cboGroupDigits As System.Windows.Forms.ComboBox
    Friend WithEvents lblNegativeNumbers As System.Windows.Forms.Label
    Friend WithEvents lblGroupDigits As System.Windows.Forms.Label
    Friend WithEvents grpStat As System.Windows.Forms.GroupBox
    Friend WithEvents chkStatCramer As System.Windows.Forms.CheckBox
    Friend WithEvents chkStatPhi As System.Windows.Forms.CheckBox
    Friend WithEvents chkStatContingency As System.Windows.Forms.CheckBox
    Friend WithEvents chkStatKappa As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents chkCorrection As System.Windows.Forms.CheckBox
    Friend WithEvents chkCountObserved As System.Windows.Forms.CheckBox
    Friend WithEvents chkCountExpected As System.Windows.Forms.CheckBox
    Friend WithEvents chkCellChi2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkCellChi2Percent As System.Windows.Forms.CheckBox
    Friend WithEvents tbpOptions As System.Windows.Forms.TabPage
    Friend WithEvents lstVariable As System.Windows.Forms.ListBox
    Friend WithEvents tbpData As System.Windows.Forms.TabPage

    ''' <summary>
    ''' The manager is keyed on this form's type, so lookups resolve against the resources embedded
    ''' for this form.
    ''' </summary>
    Private localres As New System.Resources.ResourceManager(GetType(frmContingencyPearson))
    Private m_CancelDecimalKey As Boolean
    ''' <summary>
    ''' Starts as True from construction onward; only code that explicitly clears it changes this.
    ''' </summary>
    Private m_Loading As Boolean = True
    Private m_Exit As Boolean
    Private m_InsertData As Boolean = True
    Private m_Source As Object
    ''' <summary>
    ''' Help topics are stored as page file names.
    ''' </summary>
    Private m_HelpTopicSelectVariable As String = "SelectingVariables.html"
    Private m_HelpTopic As String = "Chi2Pearson.html"
    ''' <summary>
    ''' The constructor never assigns this field, so it stays Nothing until a caller sets it.
    ''' </summary>
    Public Report As frmReport

    Public Sub New()
        ' The base form must be constructed before InitializeComponent adds child controls to it.
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The flag is True only on an explicit Dispose call; on the finalizer path, managed
        ' objects such as the container must not be touched.
        If disposing Then
            ' The container may be Nothing when the designer created no components that need it,
            ' so it is checked first.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths, so the form's own handle and child controls are
        ' released either way.
        MyBase.Dispose(disposing)
    End Sub

End Class
