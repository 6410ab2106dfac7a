' Declares the fields and controls of a Windows Forms dialog, with report title and window
' selection, number and tab formatting, statistic checkboxes, and variable and data lists. The
' constructor builds the controls through InitializeComponent. Dispose tears down the designer's
' component container before handing off to the base form. The private flags and help topic
' strings hold state that the form's event handlers can share.
Imports System.ComponentModel
Imports System.Resources
Imports VB = Microsoft.VisualBasic
Imports GaldaNex.Collections
Imports GaldaNex.IBase
Imports GaldaNex.Utils
Imports GaldaNex.IO
Imports GaldaNex.UserInterface
Imports GaldaNex.UserInterface.UiUtils
Imports FarPoint.Win
Imports FarPoint.Win.Spread


Partial Public Class frmContingencyLikelihoodRatio
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keyed to this form's type, so lookups read resources embedded for this class.
    ''' </summary>
    Private localres As New System.Resources.ResourceManager(GetType(frmContingencyLikelihoodRatio))
    Public Report As frmReport
    Private m_CancelDecimalKey As Boolean
    ''' <summary>
    ''' m_Loading and m_InsertData both start True when the form is constructed, while m_Exit and
    ''' m_CancelDecimalKey start False.
    ''' </summary>
    Private m_Loading As Boolean = True
    Private m_Exit As Boolean
    Private m_InsertData As Boolean = True
    Private m_Source As Object
    ''' <summary>
    ''' Help page file names, one for choosing variables and one for the form as a whole.
    ''' </summary>
    Private m_HelpTopicSelectVariable As String = "SelectingVariables.html"
    Private m_HelpTopic As String = "Chi2LikelihoodRatio.html"

    ''' <summary>
    ''' The base Form constructor runs first, then InitializeComponent creates the controls. Until
    ''' it runs, every WithEvents control field below is Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Releases the component container only on an explicit dispose (disposing True), not during
    ''' finalization. MyBase.Dispose is always called so the form's own resources are freed in both
    ''' cases.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' The container can be Nothing when no designer components needing disposal were
            ' added.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls through Handles clauses, and Friend
    ''' makes them reachable from elsewhere in the assembly.
    ''' </summary>
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents grpAsso As System.Windows.Forms.GroupBox
    Friend WithEvents grpExpected As System.Windows.Forms.GroupBox
    Friend WithEvents rdbRandom As System.Windows.Forms.RadioButton
    Friend WithEvents grpLevel As System.Windows.Forms.GroupBox
    Friend WithEvents lblAlpha As System.Windows.Forms.Label
    Friend WithEvents txtLevel As System.Windows.Forms.TextBox
    Friend WithEvents tbpStatistic As System.Windows.Forms.TabPage
    Friend WithEvents cboSheet As System.Windows.Forms.ComboBox
    Friend WithEvents rdbSheet As System.Windows.Forms.RadioButton
    Friend WithEvents tbpReport As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The explorer bar hosts two container controls, exbReportWindow and exbReportRegional,
    ''' declared further down.
    ''' </summary>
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
    Friend WithEvents chkStatCramer As System.Windows.Forms.CheckBox
    Friend WithEvents chkStatContingency As System.Windows.Forms.CheckBox
    Friend WithEvents chkStatKappa As System.Windows.Forms.CheckBox
    Friend WithEvents chkStatPhi As System.Windows.Forms.CheckBox
    Friend WithEvents lstVariable As System.Windows.Forms.ListBox
    Friend WithEvents tbpData As System.Windows.Forms.TabPage
    Friend WithEvents lstData As System.Windows.Forms.ListBox
    Friend WithEvents cmdInsertData As System.Windows.Forms.Button
    Friend WithEvents exbReportWindow As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents exbReportRegional As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents grpData As System.Windows.Forms.GroupBox

End Class
