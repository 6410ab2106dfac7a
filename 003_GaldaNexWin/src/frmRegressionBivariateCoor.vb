' Declares the fields and controls of a Windows Forms dialog class, split across partial files.
' The class sets up a per-form resource lookup, a public report reference, a flag, a source holder
' and two help topic names. Its controls cover hypothesis sidedness, a level value, a checklist of
' statistics, data and variable lists, and report title and number-format settings. The
' constructor builds the controls first, and Dispose releases them.
Imports System.Resources

Partial Public Class frmRegressionBivariateCoor
      Inherits System.Windows.Forms.Form
      ''' <summary>
      ''' Keying the ResourceManager to this form's type makes lookups read this form's own resource
      ''' set.
      ''' </summary>
      Dim localres As New ResourceManager(GetType(frmRegressionBivariateCoor))

      ''' <summary>
      ''' Public, so outside code can set or read the report this dialog works with.
      ''' </summary>
      Public Report As frmReport
      ''' <summary>
      ''' Starts as True, and nothing in this file changes it.
      ''' </summary>
      Dim m_InsertData As Boolean = True
      ''' <summary>
      ''' Typed as Object, so it can hold a value of any type; it is not assigned in this file.
      ''' </summary>
      Dim m_Source As Object

      ''' <summary>
      ''' Two help page names: this one for choosing variables, the next one for the dialog as a
      ''' whole.
      ''' </summary>
      Dim m_HelpTopicSelectVariable As String = "SelectingVariables.html"
      Dim m_HelpTopic As String = "RegressionBivariateCoor.html"

      ''' <summary>
      ''' InitializeComponent must run first so that the WithEvents controls declared below exist
      ''' before any code uses them.
      ''' </summary>
      Public Sub New()
            InitializeComponent()
      End Sub

#Region " Windows Form Designer generated code "

      ''' <summary>
      ''' Components are disposed only when disposing is True, meaning an explicit Dispose call
      ''' rather than finalization. The base call always runs, so the Form still releases its own
      ''' resources.
      ''' </summary>
      Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                  If Not components Is Nothing Then
                        components.Dispose()
                  End If
            End If
            MyBase.Dispose(disposing)
      End Sub

      'Required by the Windows Form Designer
      Private components As System.ComponentModel.IContainer

#End Region

      ''' <summary>
      ''' WithEvents lets Handles clauses attach handlers to these controls, and Friend exposes them
      ''' within the assembly.
      ''' </summary>
      Friend WithEvents cmdOK As System.Windows.Forms.Button
      Friend WithEvents cmdCancel As System.Windows.Forms.Button
      Friend WithEvents tabOptions As System.Windows.Forms.TabControl
      Friend WithEvents grpStatistic As System.Windows.Forms.GroupBox
      Friend WithEvents lstStatistic As System.Windows.Forms.CheckedListBox
      Friend WithEvents tbpHypothesis As System.Windows.Forms.TabPage
      Friend WithEvents grpHypothesis As System.Windows.Forms.GroupBox
      ''' <summary>
      ''' These three radio buttons share grpHypothesis, so WinForms lets only one sidedness be
      ''' checked at a time.
      ''' </summary>
      Friend WithEvents rdbHypTwoSided As System.Windows.Forms.RadioButton
      Friend WithEvents rdbHypRightSided As System.Windows.Forms.RadioButton
      Friend WithEvents rdbHypLeftSided As System.Windows.Forms.RadioButton
      Friend WithEvents grpLevel As System.Windows.Forms.GroupBox
      Friend WithEvents txtLevel As System.Windows.Forms.TextBox
      Friend WithEvents lblLevel As System.Windows.Forms.Label
      Friend WithEvents chkCovariance As System.Windows.Forms.CheckBox
      Friend WithEvents chkPValue As System.Windows.Forms.CheckBox
      Friend WithEvents chkNB As System.Windows.Forms.CheckBox
      Friend WithEvents tbpReport As System.Windows.Forms.TabPage
      ''' <summary>
      ''' Explorer bar from the Infragistics UltraWinExplorerBar library; the container controls
      ''' declared below host content inside its groups.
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
      Friend WithEvents lstVariable As System.Windows.Forms.ListBox
      Friend WithEvents tbpData As System.Windows.Forms.TabPage
      Friend WithEvents grpSelection As System.Windows.Forms.GroupBox
      Friend WithEvents lstData As System.Windows.Forms.ListBox
      Friend WithEvents cmdInsertData As System.Windows.Forms.Button
      Friend WithEvents tbpOptions As System.Windows.Forms.TabPage
      Friend WithEvents tbpStatistics As System.Windows.Forms.TabPage
      Friend WithEvents exbReportWindow As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
      Friend WithEvents exbReportRegional As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
      Friend WithEvents grpCell As System.Windows.Forms.GroupBox
End Class
