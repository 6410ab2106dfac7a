' Declares a settings form whose controls span Edit, Scroll Bars, General, Split Box, View and Tab
' Strip pages, plus OK and Cancel buttons, together with the instance state the form carries.
' Construction runs MyBase.New first. The field initializers then build twelve XData items, each
' pairing a STAT.EditEnterAction value with a caption read through mainres.GetString.
' InitializeComponent runs only after that. The Book field is left for callers to assign,
' m_HelpTopic holds a help page name, and Dispose releases the components container before handing
' off to the base Form.
Option Strict Off
Option Explicit On

Imports System.Resources
Imports STAT.Utility
Imports FarPoint.Win
Imports FarPoint.Win.Spread


Partial Public Class frmBookProperty
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Stays Nothing unless something assigns it, which is why Dispose tests it before calling
    ''' Dispose on it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer 'Required by the Win Form Designer

    ''' <summary>
    ''' WithEvents fields start as Nothing, and a handler declared with Handles on one of them is
    ''' attached only when the field is assigned; assigning a different control later moves the
    ''' handler to that control.
    ''' </summary>
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents tbpEdit As System.Windows.Forms.TabPage
    Friend WithEvents tbpScrollBars As System.Windows.Forms.TabPage
    Friend WithEvents tbpGeneral As System.Windows.Forms.TabPage
    Friend WithEvents tbpSplitBox As System.Windows.Forms.TabPage
    Friend WithEvents tbpView As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents chkVerticalScrollTipPolicy As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents cboEnterAction As System.Windows.Forms.ComboBox
    Friend WithEvents chkAllowCellOverflow As System.Windows.Forms.CheckBox
    Friend WithEvents chkRetainSelectionBlock As System.Windows.Forms.CheckBox
    Friend WithEvents chkScrollBarMaxAlign As System.Windows.Forms.CheckBox
    Friend WithEvents chkScrollBarShowMax As System.Windows.Forms.CheckBox
    Friend WithEvents cboHorizontalScrollBarPolicy As System.Windows.Forms.ComboBox
    Friend WithEvents cboVerticalScrollBarPolicy As System.Windows.Forms.ComboBox
    Friend WithEvents chkHorizontalScrollBarTrackPolicy As System.Windows.Forms.CheckBox
    Friend WithEvents chkVerticalScrollBarTrackPolicy As System.Windows.Forms.CheckBox
    Friend WithEvents chkHorizontalScrollTipPolicy As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllowDragDrop As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllowDragFill As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllowUserFormulas As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Lookups through this manager are keyed by this form's own type, so they read the resources
    ''' embedded for frmBookProperty rather than those reached through mainres below.
    ''' </summary>
    Dim localres As New ResourceManager(GetType(frmBookProperty))
    ''' <summary>
    ''' Field initializers run inside New after MyBase.New and before InitializeComponent, so each
    ''' of these twelve captions is fetched once per form instance at construction. Each XData keeps
    ''' its enum value alongside that text.
    ''' </summary>
    Dim m_ActionMoveToNextColumn As New XData(STAT.EditEnterAction.MoveToNextColumn, mainres.GetString("EditEnterAction.MoveToNextColumn"))
    Dim m_ActionMoveToNextColumnFirstRow As New XData(STAT.EditEnterAction.MoveToNextColumnFirstRow, mainres.GetString("EditEnterAction.MoveToNextColumnFirstRow"))
    Dim m_ActionMoveToNextColumnWrap As New XData(STAT.EditEnterAction.MoveToNextColumnWrap, mainres.GetString("EditEnterAction.MoveToNextColumnWrap"))
    Dim m_ActionMoveToNextRow As New XData(STAT.EditEnterAction.MoveToNextRow, mainres.GetString("EditEnterAction.MoveToNextRow"))
    Dim m_ActionMoveToNextRowFirstColumn As New XData(STAT.EditEnterAction.MoveToNextRowFirstColumn, mainres.GetString("EditEnterAction.MoveToNextRowFirstColumn"))
    Dim m_ActionMoveToNextRowWrap As New XData(STAT.EditEnterAction.MoveToNextRowWrap, mainres.GetString("EditEnterAction.MoveToNextRowWrap"))
    Dim m_ActionMoveToPreviousColumn As New XData(STAT.EditEnterAction.MoveToPreviousColumn, mainres.GetString("EditEnterAction.MoveToPreviousColumn"))
    Dim m_ActionMoveToPreviousColumnWrap As New XData(STAT.EditEnterAction.MoveToPreviousColumnWrap, mainres.GetString("EditEnterAction.MoveToPreviousColumnWrap"))
    Dim m_ActionMoveToPreviousRow As New XData(STAT.EditEnterAction.MoveToPreviousRow, mainres.GetString("EditEnterAction.MoveToPreviousRow"))
    Dim m_ActionMoveToPreviousRowWrap As New XData(STAT.EditEnterAction.MoveToPreviousRowWrap, mainres.GetString("EditEnterAction.MoveToPreviousRowWrap"))
    Dim m_ActionStartEditing As New XData(STAT.EditEnterAction.StartEditing, mainres.GetString("EditEnterAction.StartEditing"))
    Dim m_ActionStopEditing As New XData(STAT.EditEnterAction.StopEditing, mainres.GetString("EditEnterAction.StopEditing"))
    ''' <summary>
    ''' Help page file name, set per instance with the other field initializers before
    ''' InitializeComponent runs.
    ''' </summary>
    Dim m_HelpTopic As String = "DataBookAppearance.html"

    ''' <summary>
    ''' The order is MyBase.New, then every field initializer above, then InitializeComponent, so
    ''' the XData items and resource managers already exist by the time the controls are created.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' disposing is True for an explicit Dispose call and False during finalization; components is
    ''' disposed only in the first case, while MyBase.Dispose runs in both so the base Form still
    ''' releases its own resources.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents vspTabStripRatio As System.Windows.Forms.VScrollBar
    Friend WithEvents tbpTabStrip As System.Windows.Forms.TabPage
    Friend WithEvents chkAllowUserZoom As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Public with no initializer, so it remains Nothing until code outside this constructor
    ''' assigns a frmBook; anything reading it earlier gets Nothing.
    ''' </summary>
    Public Book As frmBook
    ''' <summary>
    ''' Radio buttons that share one parent container clear each other when one is checked, so each
    ''' policy choice below is exclusive only within its own container.
    ''' </summary>
    Friend WithEvents rdbCellButtonDisplayCurrentColomn As System.Windows.Forms.RadioButton
    Friend WithEvents rdbCellButtonDisplayCurrentCell As System.Windows.Forms.RadioButton
    Friend WithEvents rdbCellButtonDisplayAlways As System.Windows.Forms.RadioButton
    Friend WithEvents rdbCommentFocus As System.Windows.Forms.RadioButton
    Friend WithEvents rdbCommentIndcator As System.Windows.Forms.RadioButton
    Friend WithEvents rdbCommentNone As System.Windows.Forms.RadioButton
    Friend WithEvents rdbTabStripButtonPolicyNever As System.Windows.Forms.RadioButton
    Friend WithEvents rdbRowSplitBoxPolicyAsNeeded As System.Windows.Forms.RadioButton
    Friend WithEvents rdbRowSplitBoxPolicyNever As System.Windows.Forms.RadioButton
    Friend WithEvents rdbRowSplitBoxPolicyAlways As System.Windows.Forms.RadioButton
    Friend WithEvents rdbRowSplitBoxAlignmentTrailing As System.Windows.Forms.RadioButton
    Friend WithEvents rdbTabStripButtonPolicyAsNeeded As System.Windows.Forms.RadioButton
    Friend WithEvents rdbRowSplitBoxAlignmentLeading As System.Windows.Forms.RadioButton
    Friend WithEvents txtTabStripRatio As System.Windows.Forms.TextBox
    Friend WithEvents rdbColumnSplitBoxPolicyAsNeeded As System.Windows.Forms.RadioButton
    Friend WithEvents chkSheetTabEditable As System.Windows.Forms.CheckBox
    Friend WithEvents grpSetting As System.Windows.Forms.GroupBox
    Friend WithEvents grpEnterAction As System.Windows.Forms.GroupBox
    Friend WithEvents grpColumnSplitBox As System.Windows.Forms.GroupBox
    Friend WithEvents rdbColumnSplitBoxPolicyNever As System.Windows.Forms.RadioButton
    Friend WithEvents rdbColumnSplitBoxPolicyAlways As System.Windows.Forms.RadioButton
    Friend WithEvents chkMoveActiveOnFocus As System.Windows.Forms.CheckBox
    Friend WithEvents chkEditModeReplace As System.Windows.Forms.CheckBox
    Friend WithEvents chkEditModePermanent As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllowEditOverflow As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoClipboard As System.Windows.Forms.CheckBox
    Friend WithEvents grpRowSplitBox As System.Windows.Forms.GroupBox
    Friend WithEvents lblColumnSplitBoxAlignment As System.Windows.Forms.Label
    Friend WithEvents rdbColumnSplitBoxAlignmentLeading As System.Windows.Forms.RadioButton
    Friend WithEvents rdbColumnSplitBoxAlignmentTrailing As System.Windows.Forms.RadioButton
    Friend WithEvents lblColumnSplitBoxPolicy As System.Windows.Forms.Label
    Friend WithEvents lblRowSplitBoxPolicy As System.Windows.Forms.Label
    Friend WithEvents lblRowSplitBoxAlignment As System.Windows.Forms.Label
    Friend WithEvents grpScrollBarDisplay As System.Windows.Forms.GroupBox
    Friend WithEvents grpSetting2 As System.Windows.Forms.GroupBox
    Friend WithEvents grpScrollBoxTracking As System.Windows.Forms.GroupBox
    Friend WithEvents grpScrollTipDisplay As System.Windows.Forms.GroupBox
    Friend WithEvents grpSetting3 As System.Windows.Forms.GroupBox
    Friend WithEvents grpComment As System.Windows.Forms.GroupBox
    Friend WithEvents grpCellButtonDisplayAlways As System.Windows.Forms.GroupBox
    Friend WithEvents lblSheetTabPercentage As System.Windows.Forms.Label
    Friend WithEvents grpTabStripButtonPolicyAlways As System.Windows.Forms.GroupBox
    Friend WithEvents lblHorizontalScrollBar As System.Windows.Forms.Label
    Friend WithEvents lblVerticalScrollBar As System.Windows.Forms.Label
    Friend WithEvents rdbTabStripButtonPolicyAlways As System.Windows.Forms.RadioButton
End Class
