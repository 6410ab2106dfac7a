' Declares the controls and private state of a Windows Forms dialog. The dialog offers left-,
' right- or two-sided hypothesis choices, a level and a mean value, two sample selectors,
' statistic and plot options, and report title and window settings. The constructor builds the
' controls through InitializeComponent, and Dispose releases the designer's component container.
Partial Public Class frmParamTTestTwo
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents tbpHypothesis As System.Windows.Forms.TabPage
    Friend WithEvents grpHypothesis As System.Windows.Forms.GroupBox
    Friend WithEvents rdbHypTwoSided As System.Windows.Forms.RadioButton
    Friend WithEvents rdbHypRightSided As System.Windows.Forms.RadioButton
    Friend WithEvents rdbHypLeftSided As System.Windows.Forms.RadioButton
    Friend WithEvents grpLevel As System.Windows.Forms.GroupBox
    Friend WithEvents txtLevel As System.Windows.Forms.TextBox
    Friend WithEvents lblLevel As System.Windows.Forms.Label
    Friend WithEvents grpNullHypothesis As System.Windows.Forms.GroupBox
    Friend WithEvents txtMean As System.Windows.Forms.TextBox
    Friend WithEvents lblValue As System.Windows.Forms.Label
    Friend WithEvents grpStatistic As System.Windows.Forms.GroupBox
    Friend WithEvents lstStatistic As System.Windows.Forms.CheckedListBox
    Friend WithEvents grpPlot As System.Windows.Forms.GroupBox
    Friend WithEvents chkBoxplot As System.Windows.Forms.CheckBox
    Friend WithEvents chkBarChart As System.Windows.Forms.CheckBox
    Friend WithEvents cboMeanOption As System.Windows.Forms.ComboBox
    Friend WithEvents lblAutoError As System.Windows.Forms.Label
    Friend WithEvents txtMultiplier As System.Windows.Forms.TextBox
    Friend WithEvents lblMultiplier As System.Windows.Forms.Label
    Friend WithEvents chkShowLines As System.Windows.Forms.CheckBox
    Friend WithEvents chkEqualVariance As System.Windows.Forms.CheckBox
    Friend WithEvents chkIrrelevant As System.Windows.Forms.CheckBox
    Friend WithEvents cboSample1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboSample2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblSample1 As System.Windows.Forms.Label
    Friend WithEvents lblSample2 As System.Windows.Forms.Label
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

#Region "Member variables"
    ''' <summary>
    ''' Looks up resources by this form's type, so the resource names are resolved against
    ''' frmParamTTestTwo's own resource set.
    ''' </summary>
    Private localres As New System.Resources.ResourceManager(GetType(frmParamTTestTwo))
    ''' <summary>
    ''' Starts as True, while the other Boolean flags here start False except the four m_Insert
    ''' flags.
    ''' </summary>
    Private m_Loading As Boolean = True
    Private m_Exit As Boolean
    Private m_CancelDecimalKey As Boolean
    Private ChartValues As Double()()
    Private m_InsertVariable1 As Boolean = True
    Private m_InsertVariable2 As Boolean = True
    Private m_InsertFactor As Boolean = True
    Private m_InsertData As Boolean = True
    Private m_Source As ListBox
    ''' <summary>
    ''' The alternative hypothesis defaults to two-sided, matching the rdbHypTwoSided choice.
    ''' </summary>
    Private m_Tails As STAT.AlternativeHypothesis = STAT.AlternativeHypothesis.TwoSided
    Private m_NumericType As STAT.ColumnType = CType(485, STAT.ColumnType)

    ''' <summary>
    ''' These help topics are plain HTML file names, one for selecting variables and one for this
    ''' dialog.
    ''' </summary>
    Private m_HelpTopicSelectVariable As String = "SelectingVariables.html"
    Private m_HelpTopic As String = "ParamTTestTwo.html"

    ''' <summary>
    ''' The Report and ChartList fields are public so that code outside the form can reach them;
    ''' ChartList is a ListBox created together with the form.
    ''' </summary>
    Public Report As frmReport
    Public ChartList As New ListBox
#End Region

    ''' <summary>
    ''' InitializeComponent must run before any WithEvents control field is used, because those
    ''' fields are Nothing until it assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' When disposing is True, the container is released first; the Nothing check handles a form
    ''' whose container was never created. MyBase.Dispose then runs in every case.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
