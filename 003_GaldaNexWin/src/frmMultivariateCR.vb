' Holds the fields, controls, constructor and disposal of a Windows Forms dialog with variable and
' data lists, linkage and dissimilarity radio buttons, partition, storage and output-print
' options. The constructor builds every control through InitializeComponent. Dispose releases the
' component container before the base form. The public ChartList and Report fields let other code
' exchange a chart list and a report window with the dialog.
Partial Public Class frmMultivariateCR
    Inherits System.Windows.Forms.Form

#Region " Cluster Row Declarations "
    ''' <summary>
    ''' Resource lookups resolve against this form's type, so strings and images come from the
    ''' form's own resource set.
    ''' </summary>
    Private localres As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMultivariateCR))
    Private m_Source As System.Windows.Forms.ListBox
    Private m_Info As STAT.MVAInfo
    Private m_fnPI As Integer
    Private m_fnDist As Integer
    Private m_fnLP As Integer
    Private m_fnVal As Integer

    ''' <summary>
    ''' These are help page file names: one for selecting variables and one for this dialog.
    ''' </summary>
    Private m_HelpTopicSelectVariable As String = "SelectingVariables.html"
    Private m_HelpTopic As String = "MultivariateCR.html"

#End Region
#Region " Properties "
    ''' <summary>
    ''' ChartList is created with the form, so it is never Nothing unless replaced. Report starts as
    ''' Nothing.
    ''' </summary>
    Public ChartList As New ListBox
    Public Report As frmReport

#End Region

#Region " Designer Defined Declarations "
    Friend WithEvents lblWindow As System.Windows.Forms.Label
    Friend WithEvents cboWindow As System.Windows.Forms.ComboBox
    Friend WithEvents ilsSTAT As System.Windows.Forms.ImageList
    Friend WithEvents chkOutTree As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutClass As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutHisto As System.Windows.Forms.CheckBox
    Friend WithEvents grpOutPrint As System.Windows.Forms.GroupBox
    Friend WithEvents cmdData As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chkOutTable As System.Windows.Forms.CheckBox
    Friend WithEvents cboStorage As System.Windows.Forms.ComboBox
    Friend WithEvents cboCutCluster As System.Windows.Forms.ComboBox
    Friend WithEvents chkSaveCluster As System.Windows.Forms.CheckBox
    Friend WithEvents grpPartition As System.Windows.Forms.GroupBox
    Friend WithEvents lblNBCluster As System.Windows.Forms.Label
    Friend WithEvents lstVariable As System.Windows.Forms.ListBox
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents grpLinkage As System.Windows.Forms.GroupBox
    Friend WithEvents grpDissimilarity As System.Windows.Forms.GroupBox
    Friend WithEvents rdbMethodVariance As System.Windows.Forms.RadioButton
    Friend WithEvents rdbMethodWard As System.Windows.Forms.RadioButton
    Friend WithEvents tbpData As System.Windows.Forms.TabPage
    Friend WithEvents rdbMethodAverage As System.Windows.Forms.RadioButton
    Friend WithEvents rdbMethodSingle As System.Windows.Forms.RadioButton
    Friend WithEvents rdbMethodCentroïd As System.Windows.Forms.RadioButton
    Friend WithEvents grpSelection As System.Windows.Forms.GroupBox
    Friend WithEvents rdbMethodComplete As System.Windows.Forms.RadioButton
    Friend WithEvents rdbMeasureEuclid As System.Windows.Forms.RadioButton
    Friend WithEvents rdbMeasureChi2 As System.Windows.Forms.RadioButton
    Friend WithEvents lstData As System.Windows.Forms.ListBox
    Friend WithEvents tbpOutput As System.Windows.Forms.TabPage
    Friend WithEvents tbpOption As System.Windows.Forms.TabPage
    Private components As System.ComponentModel.IContainer

#End Region

    ''' <summary>
    ''' The WithEvents controls stay Nothing until InitializeComponent assigns them, so any setup
    ''' that touches them must follow that call.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Contained components are released only on an explicit Dispose and not from the
        ' finalizer.
        If disposing Then
            ' The check guards a form whose container was never created.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs in both cases and comes after the components are disposed.
        MyBase.Dispose(disposing)
    End Sub

End Class
