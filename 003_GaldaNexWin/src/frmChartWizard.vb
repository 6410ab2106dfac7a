' Partial definition of a Windows Forms chart wizard: it declares the wizard's controls, a
' constructor, disposal, and the state fields the wizard keeps. The controls include chart type
' and subtype list views with image lists, Back, Next, Finish and Cancel buttons, a tab control, a
' C1Chart preview, a property grid, and combo boxes for axes, groups and functions. Field
' initializers run when the form is constructed, before InitializeComponent builds the controls.
' At that point the form also reads 38 localized subtype descriptions from its own resources.
' Option Strict Off allows late binding and implicit narrowing conversions anywhere in the class.
Option Strict Off
Option Explicit On

Imports Infragistics.Win.UltraWinExplorerBar
Imports GaldaNex.CommonModule
Imports System
Imports C1.Win.C1Chart
Imports System.Resources

Partial Public Class frmChartWizard
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' WithEvents lets any part of this partial class attach handlers to these controls with
    ''' Handles clauses; InitializeComponent assigns them.
    ''' </summary>
    Friend WithEvents ilsChartType As System.Windows.Forms.ImageList
    Friend WithEvents lvwChartType As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdBack As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdFinish As System.Windows.Forms.Button
    Friend WithEvents cmdNext As System.Windows.Forms.Button
    Friend WithEvents ilsChartSubType As System.Windows.Forms.ImageList
    Friend WithEvents lvwChartSubType As System.Windows.Forms.ListView
    Friend WithEvents chkIncludeMissingValue As System.Windows.Forms.CheckBox
    Friend WithEvents cboOrientation As System.Windows.Forms.ComboBox
    Friend WithEvents cboChartProperty As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chtChart As C1.Win.C1Chart.C1Chart
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents tabWizard As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents tbpGallery As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PropertyGrid As System.Windows.Forms.PropertyGrid
    Friend WithEvents lblChartSubTypeLabel As System.Windows.Forms.Label
    Friend WithEvents lblChartType As System.Windows.Forms.Label
    Friend WithEvents lblChartSubType As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents exbChart As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
    Friend WithEvents exbChartOptions As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents grpMisplacedData As System.Windows.Forms.GroupBox
    Friend WithEvents exbChartPlot As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents cboYAxis As System.Windows.Forms.ComboBox
    Friend WithEvents chkIncludeErrorValue As System.Windows.Forms.CheckBox
    Friend WithEvents chkExcludeEmptyGroup As System.Windows.Forms.CheckBox
    Friend WithEvents grpYAxis As System.Windows.Forms.GroupBox
    Friend WithEvents lblGroup As System.Windows.Forms.Label
    Friend WithEvents UltraExplorerBarContainerControl1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents cboFunction As System.Windows.Forms.ComboBox
    Friend WithEvents cboXAxisXY As System.Windows.Forms.ComboBox
    Friend WithEvents cboYAxisXY As System.Windows.Forms.ComboBox
    Friend WithEvents cboY1Axis As System.Windows.Forms.ComboBox
    Friend WithEvents lblAutoError As System.Windows.Forms.Label
    Friend WithEvents cboMeanOption As System.Windows.Forms.ComboBox
    Friend WithEvents lblMultiplier As System.Windows.Forms.Label
    Friend WithEvents cboXAxis As System.Windows.Forms.ComboBox
    Friend WithEvents cboGroup As System.Windows.Forms.ComboBox
    Friend WithEvents grpHILOOptions As System.Windows.Forms.GroupBox
    Friend WithEvents txtMultiplier As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grpYAxisMeasure As System.Windows.Forms.GroupBox
    Friend WithEvents rdbYAxisPercent As System.Windows.Forms.RadioButton
    Friend WithEvents rdbYAxisCount As System.Windows.Forms.RadioButton
    Friend WithEvents rdbYAxisFunction As System.Windows.Forms.RadioButton
    Friend WithEvents UltraExplorerBarContainerControl2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents grpXAxisCategory As System.Windows.Forms.GroupBox
    Friend WithEvents grpYAxis2 As System.Windows.Forms.GroupBox
    Friend WithEvents grpXAxis As System.Windows.Forms.GroupBox
    Friend WithEvents grpBubble As System.Windows.Forms.GroupBox
    Friend WithEvents lblXAxis As System.Windows.Forms.Label
    Friend WithEvents cboYAxisHILO As System.Windows.Forms.ComboBox
    Friend WithEvents cboXAxisHILO As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Looks up resources by this form's type name, so each key resolves in the form's resource set
    ''' for the current UI culture. It must stay declared above m_ChartSubTypeDescription. Field
    ''' initializers run in textual order, and moving it lower would leave it Nothing when the
    ''' description array is built, throwing during construction.
    ''' </summary>
    Dim localres As ResourceManager = New ResourceManager(GetType(frmChartWizard))

    Public Sub New()

        ' Instance field initializers, including the resource lookups below, run right after this
        ' base call and before InitializeComponent.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call; on the finalizer path, managed
        ' components must not be touched.
        If disposing Then
            ' components stays Nothing when no designer component needed a container, so the check
            ' avoids a null reference.
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths so the form releases its own window handle and
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Starts True, so the form is marked as loading from construction onward.
    ''' </summary>
    Private m_Loading As Boolean = True
    Private m_Text As String
    ''' <summary>
    ''' The default help topic name; it holds only the page name.
    ''' </summary>
    Private m_HelpTopic As String = "Chart2D.html"
    ''' <summary>
    ''' Eight ascending integers whose last value, 38, equals the number of entries in
    ''' m_ChartSubTypeDescription. The gaps between neighbours are 6, 7, 8, 4, 4, 3 and 6, and they
    ''' sum to 38.
    ''' </summary>
    Private m_TypeIndexes() As Integer = {0, 6, 13, 21, 25, 29, 32, 38}
    Private m_ChartTypeIndex As Integer
    ''' <summary>
    ''' The default chart definition as text; nothing here assigns it, so it starts as Nothing.
    ''' </summary>
    Private m_DefaultChartString As String
    Private m_Exit As Boolean
    ''' <summary>
    ''' The chart group defaults to bar until something else assigns it.
    ''' </summary>
    Private m_ChartGroup As ChartGroup = ChartGroup.chtBar
    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until it is sized and assigned elsewhere.
    ''' </summary>
    Private m_ExcludeChartSubType() As Boolean
    ''' <summary>
    ''' Thirty-eight localized descriptions, keys charttype.00 through charttype.37, read once per
    ''' form instance. Index n holds key charttype.nn; for example, index 5 reads charttype.05.
    ''' GetString returns Nothing for a key missing from the resources, so that entry would be
    ''' Nothing rather than raising an error.
    ''' </summary>
    Private m_ChartSubTypeDescription() As String = { _
     localres.GetString("charttype.00"), _
     localres.GetString("charttype.01"), _
     localres.GetString("charttype.02"), _
     localres.GetString("charttype.03"), _
     localres.GetString("charttype.04"), _
     localres.GetString("charttype.05"), _
     localres.GetString("charttype.06"), _
     localres.GetString("charttype.07"), _
     localres.GetString("charttype.08"), _
     localres.GetString("charttype.09"), _
     localres.GetString("charttype.10"), _
     localres.GetString("charttype.11"), _
     localres.GetString("charttype.12"), _
     localres.GetString("charttype.13"), _
     localres.GetString("charttype.14"), _
     localres.GetString("charttype.15"), _
     localres.GetString("charttype.16"), _
     localres.GetString("charttype.17"), _
     localres.GetString("charttype.18"), _
     localres.GetString("charttype.19"), _
     localres.GetString("charttype.20"), _
     localres.GetString("charttype.21"), _
     localres.GetString("charttype.22"), _
     localres.GetString("charttype.23"), _
     localres.GetString("charttype.24"), _
     localres.GetString("charttype.25"), _
     localres.GetString("charttype.26"), _
     localres.GetString("charttype.27"), _
     localres.GetString("charttype.28"), _
     localres.GetString("charttype.29"), _
     localres.GetString("charttype.30"), _
     localres.GetString("charttype.31"), _
     localres.GetString("charttype.32"), _
     localres.GetString("charttype.33"), _
     localres.GetString("charttype.34"), _
     localres.GetString("charttype.35"), _
     localres.GetString("charttype.36"), _
     localres.GetString("charttype.37")}


End Class
