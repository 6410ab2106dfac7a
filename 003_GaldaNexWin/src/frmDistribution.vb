' Declares a dialog form for picking a probability distribution and setting how its output is
' computed and formatted. It holds a link to a report form, a loading flag, a help topic name and
' the chosen distribution, along with the form's controls and its disposal logic. The constructor
' runs the base Form constructor and then InitializeComponent, so every control field is populated
' once construction finishes.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports System.Windows.Forms

Partial Public Class frmDistribution
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The manager is keyed on this form's type, so resource lookups resolve against the resources
    ''' tied to frmDistribution.
    ''' </summary>
    Dim localres As New System.Resources.ResourceManager(GetType(frmDistribution))


    '--- the reference to the report
    Public Report As frmReport

    '--- indicates if the dialog box is still loading
    Private m_Loading As Boolean = True


    '--- help topic ---
    Dim m_HelpTopic As String = "Probability Distributions.html"

    '--- selected number distribution
    Public SelectedDistribution As STAT.DistributionFunction

#Region "Windows Form Designer generated code "
    Public Sub New()
        ' The base Form must exist before InitializeComponent adds child controls to it.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()


    End Sub
    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls through Handles clauses, and Friend
    ''' makes them reachable from anywhere in the same assembly.
    ''' </summary>
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents cboNegativeNumbers As System.Windows.Forms.ComboBox
    Friend WithEvents cboGroupDigits As System.Windows.Forms.ComboBox
    Friend WithEvents cboLeadingDigit As System.Windows.Forms.ComboBox
    Friend WithEvents cboDigitsAfterDecimal As System.Windows.Forms.ComboBox
    Friend WithEvents lblNegativeNumbers As System.Windows.Forms.Label
    Friend WithEvents lblDigitsAfterDecimal As System.Windows.Forms.Label
    Friend WithEvents lblLeadingDigit As System.Windows.Forms.Label
    Friend WithEvents lblGroupDigits As System.Windows.Forms.Label
    Friend WithEvents grpTitle As System.Windows.Forms.GroupBox
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents tbpSelection As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboDistribution As System.Windows.Forms.ComboBox
    Friend WithEvents cboVariable As System.Windows.Forms.ComboBox
    Friend WithEvents txtValue As System.Windows.Forms.TextBox
    Friend WithEvents grpType As System.Windows.Forms.GroupBox
    Friend WithEvents grpFormatNum As System.Windows.Forms.GroupBox
    Friend WithEvents grpFormatTab As System.Windows.Forms.GroupBox
    Friend WithEvents cmdTabSet As System.Windows.Forms.Button
    Friend WithEvents cmdTabClear As System.Windows.Forms.Button
    Friend WithEvents tbpReport As System.Windows.Forms.TabPage
    Friend WithEvents cboWindow As System.Windows.Forms.ComboBox
    Friend WithEvents lblWindow As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    ''' <summary>
    ''' Three label and text box pairs are numbered 0 to 2, one pair for each distribution
    ''' parameter.
    ''' </summary>
    Friend WithEvents lblParam0 As System.Windows.Forms.Label
    Friend WithEvents txtParam0 As System.Windows.Forms.TextBox
    Friend WithEvents txtParam1 As System.Windows.Forms.TextBox
    Friend WithEvents txtParam2 As System.Windows.Forms.TextBox
    Friend WithEvents lblParam1 As System.Windows.Forms.Label
    Friend WithEvents lblParam2 As System.Windows.Forms.Label
    Friend WithEvents cboTabStop As System.Windows.Forms.ComboBox
    Friend WithEvents txtOutputColumn As System.Windows.Forms.TextBox
    Friend WithEvents rdbInputConstant As System.Windows.Forms.RadioButton
    Friend WithEvents rdbInputVariable As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' These three radio buttons choose between density, cumulative and inverse cumulative output.
    ''' </summary>
    Friend WithEvents rdbTypePDF As System.Windows.Forms.RadioButton
    Friend WithEvents rdbTypeCDF As System.Windows.Forms.RadioButton
    Friend WithEvents rdbTypeInvCDF As System.Windows.Forms.RadioButton
    Friend WithEvents grpSetting As System.Windows.Forms.GroupBox
    Friend WithEvents grpData As System.Windows.Forms.GroupBox
    Friend WithEvents lblOutputColumn As System.Windows.Forms.Label
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only when disposing is True, and the Nothing check covers
        ' a form that never created a components container.
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base Form is disposed on both paths, whatever the value of disposing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
#End Region

End Class
