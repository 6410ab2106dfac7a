' Holds the state of a Windows options dialog that is split across partial class files. The
' constructor runs the designer's InitializeComponent and only then clears an initializing flag.
' Dispose releases the designer's component container. The fields at the end keep the chosen point
' selections, a parameter object, a title and a completion flag for whoever shows the form.
#Region " Imports "

Imports GaldaNex.Utils

#End Region

Partial Public Class frmMultivariateACP
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Starts as True and stays so while InitializeComponent builds the controls. Other code in
    ''' this class can check it to ignore control changes made during construction rather than by
    ''' the user.
    ''' </summary>
    Private m_IsInitializing As Boolean = True

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        m_IsInitializing = False
    End Sub

    ''' <summary>
    ''' The components container is released only when disposing is True, as on an explicit Dispose
    ''' call. The base form is disposed in either case.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Public Report As frmReport
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Field initializers run before the constructor body, so this resource manager, keyed by this
    ''' form's type, exists before InitializeComponent.
    ''' </summary>
    Private localres As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMultivariateACP))
    Friend WithEvents hpWindow As System.Windows.Forms.HelpProvider
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cboFactor As System.Windows.Forms.ComboBox
    Friend WithEvents lblFactor As System.Windows.Forms.Label
    Friend WithEvents chkCentered As System.Windows.Forms.CheckBox
    Friend WithEvents chkNormalized As System.Windows.Forms.CheckBox
    Friend WithEvents lblIndPal As System.Windows.Forms.Label
    Friend WithEvents lblVarPal As System.Windows.Forms.Label
    Friend WithEvents chkVector As System.Windows.Forms.CheckBox
    Friend WithEvents chkCoor As System.Windows.Forms.CheckBox
    Friend WithEvents chkIPal As System.Windows.Forms.CheckBox
    Friend WithEvents chkISup As System.Windows.Forms.CheckBox
    Friend WithEvents chkJPal As System.Windows.Forms.CheckBox
    Friend WithEvents chkJSup As System.Windows.Forms.CheckBox
    Friend WithEvents rdbIPAL As System.Windows.Forms.RadioButton
    Friend WithEvents grpCount As System.Windows.Forms.GroupBox
    Friend WithEvents grpPrint As System.Windows.Forms.GroupBox
    Friend WithEvents grpOutPoint As System.Windows.Forms.GroupBox
    Friend WithEvents rdbISUP As System.Windows.Forms.RadioButton
    Friend WithEvents rdbIALL As System.Windows.Forms.RadioButton
    Friend WithEvents rdbJPAL As System.Windows.Forms.RadioButton
    Friend WithEvents rdbJSUP As System.Windows.Forms.RadioButton
    Friend WithEvents rdbJALL As System.Windows.Forms.RadioButton
    Friend WithEvents rdbNONE As System.Windows.Forms.RadioButton
    Friend WithEvents vsbJPal As System.Windows.Forms.VScrollBar
    Friend WithEvents txtJPal As System.Windows.Forms.TextBox
    Friend WithEvents tbpGeneral As System.Windows.Forms.TabPage
    Friend WithEvents tbpChart As System.Windows.Forms.TabPage
    Friend WithEvents grpTitle As System.Windows.Forms.GroupBox
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblWindow As System.Windows.Forms.Label
    Friend WithEvents cboWindow As System.Windows.Forms.ComboBox
    Friend WithEvents tbpReport As System.Windows.Forms.TabPage
    Friend WithEvents vsbIPal As System.Windows.Forms.VScrollBar
    Friend WithEvents txtIPal As System.Windows.Forms.TextBox
#End Region

    ''' <summary>
    ''' Both selections start at SelectPoint.Null until a choice is made.
    ''' </summary>
    Private IPlot As PrincipalComponentAnalysis.SelectPoint = PrincipalComponentAnalysis.SelectPoint.Null
    Private JPlot As PrincipalComponentAnalysis.SelectPoint = PrincipalComponentAnalysis.SelectPoint.Null
    ''' <summary>
    ''' Each form instance gets its own new Param object.
    ''' </summary>
    Private Param As PrincipalComponentAnalysis.Param = New PrincipalComponentAnalysis.Param()
    ''' <summary>
    ''' Defaults to False when the form is created.
    ''' </summary>
    Public Completed As Boolean
    Public msTitle As String

End Class
