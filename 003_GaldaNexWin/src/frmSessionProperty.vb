' This dialog edits the session view settings held in shared option variables: which detail
' columns appear in the main form's right-pane list, the list's view mode, whether that pane is
' shown, and the session title, subject, keywords and comments. Load copies the options into the
' controls, while pane visibility waits for the first Activated event. OK writes every control
' back to the options and applies them directly to fMainForm's list view, tree and toolbar state
' buttons before closing. Column choices are stored as one '0' or '1' character per column, in the
' order the items are added.
Option Strict Off
Option Explicit On 

Imports GaldaNex.IO

Public Class frmSessionProperty
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Topic name passed to ShowHelpTopic when the user asks for help.
    ''' </summary>
    Dim m_HelpTopic As String = "index.html"
    ''' <summary>
    ''' Guards the Activated handler so the checkbox is filled from optRightPaneVisible once only,
    ''' and later activations keep the user's change.
    ''' </summary>
    Dim m_PaneLoaded As Boolean

	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

	Public ReadOnly Property xShowRightPane() As Boolean
		Get
			xShowRightPane = chkShowRightPane.Checked
		End Get
	End Property


	Private Sub chkShowRightPane_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowRightPane.CheckedChanged
        Dim ctlControl As System.Windows.Forms.Control
		
		' Every control in gpbView follows the checkbox, so the view choices are greyed out while
		' the pane is hidden.
		For Each ctlControl In Me.gpbView.Controls
			ctlControl.Enabled = chkShowRightPane.Checked
        Next ctlControl

    End Sub

	Private Sub lstDetail_ItemCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lstDetail.ItemCheck
		' Item 0, the name column, cannot be unchecked. A change away from checked is reverted
		' with a beep, but an unchecked item 0 may still be checked.
		If e.Index = 0 Then
			If e.CurrentValue = System.Windows.Forms.CheckState.Checked Then
				Beep()
				e.NewValue = System.Windows.Forms.CheckState.Checked
			End If
		End If
	End Sub

    Private Sub frmSessionProperty_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim optView As System.Windows.Forms.View
        Try
            Windows9XCheckedListBox(Me)

            Me.lstDetail.DisplayMember = "Text"
            ' Padding to 12 characters keeps Chars(0) to Chars(11) in range, so a short string
            ' leaves the missing columns unchecked. For example, "101" becomes "101000000000",
            ' which checks name and type only.
            optRightPaneDetailList = optRightPaneDetailList.PadRight(12, "0"c)
            With Me.lstDetail.Items
                .Clear()
                ' The main form's own ColumnHeader objects become the items, shown by their Text,
                ' each checked when its character is not '0'.
                .Add(fMainForm.clhName, (optRightPaneDetailList.Chars(0) <> "0"c))
                .Add(fMainForm.clhIndex, (optRightPaneDetailList.Chars(1) <> "0"c))
                .Add(fMainForm.clhType, (optRightPaneDetailList.Chars(2) <> "0"c))
                .Add(fMainForm.clhSize, (optRightPaneDetailList.Chars(3) <> "0"c))
                .Add(fMainForm.clhCreated, (optRightPaneDetailList.Chars(4) <> "0"c))
                .Add(fMainForm.clhModified, (optRightPaneDetailList.Chars(5) <> "0"c))
                .Add(fMainForm.clhTitle, (optRightPaneDetailList.Chars(6) <> "0"c))
                .Add(fMainForm.clhSubject, (optRightPaneDetailList.Chars(7) <> "0"c))
                .Add(fMainForm.clhAuthor, (optRightPaneDetailList.Chars(8) <> "0"c))
                .Add(fMainForm.clhCategory, (optRightPaneDetailList.Chars(9) <> "0"c))
                .Add(fMainForm.clhKeyword, (optRightPaneDetailList.Chars(10) <> "0"c))
                .Add(fMainForm.clhComment, (optRightPaneDetailList.Chars(11) <> "0"c))

            End With

            With Me

                ' A view value matching none of these cases leaves the radio buttons as the
                ' designer set them.
                Select Case optRightPaneDetailView
                    Case View.Details
                        .rdbViewListDetail.Checked = True
                    Case View.LargeIcon
                        .rdbViewLargeIcon.Checked = True
                    Case View.List
                        .rdbViewListIcon.Checked = True
                    Case View.SmallIcon
                        .rdbViewSmallIcon.Checked = True
                End Select

                .txtComment.Text = optSessionComments
                .txtKeyword.Text = optSessionKeywords
                .txtSubject.Text = optSessionSubject
                .txtTitle.Text = optSessionTitle

            End With
        Catch ex As Exception
            ' Any failure while loading goes to SetMessage, and the dialog still opens with
            ' whatever was filled so far.
            SetMessage(ex)
        End Try

    End Sub

	Private Sub frmSessionProperty_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
		If Not m_PaneLoaded Then
			Me.chkShowRightPane.Checked = optRightPaneVisible
			m_PaneLoaded = True
		End If
	End Sub

	Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
		Dim cnt As Integer
		Dim blnItem As Boolean
        Dim optView As System.Windows.Forms.View

        ' The flag string is rebuilt from scratch, one character per item.
        optRightPaneDetailList = ""

        With fMainForm
            .lvwSession.SuspendLayout()

            ' get the list from the selected property in the dialog
            .lvwSession.Columns.Clear()
            ' cnt runs alongside the loop so GetItemChecked reads the same item. Only checked
            ' headers go back into lvwSession, in dialog order; checking name and size alone gives
            ' "100100000000".
            For Each itm As System.Windows.Forms.ColumnHeader In Me.lstDetail.Items
                blnItem = Me.lstDetail.GetItemChecked(cnt)
                optRightPaneDetailList = optRightPaneDetailList & IIf(blnItem, "1", "0").ToString()

                If blnItem Then
                    .lvwSession.Columns.Add(itm)
                End If
                cnt = cnt + 1
            Next

            optRightPaneVisible = Me.chkShowRightPane.Checked
            ' With the pane shown, the tree docks left beside the list; hidden, the tree fills the
            ' panel.
            If optRightPaneVisible Then
                .pnlSession.SuspendLayout()
                .lvwSession.Visible = True
                .treSession.Dock = System.Windows.Forms.DockStyle.Left
                .pnlSession.ResumeLayout()
            Else
                .lvwSession.Visible = False
                .treSession.Dock = System.Windows.Forms.DockStyle.Fill
            End If

            ' If several radio buttons were checked the last test wins, and with none checked the
            ' previous view stays.
            If Me.rdbViewLargeIcon.Checked Then optRightPaneDetailView = System.Windows.Forms.View.LargeIcon
            If Me.rdbViewListDetail.Checked Then optRightPaneDetailView = System.Windows.Forms.View.Details
            If Me.rdbViewListIcon.Checked Then optRightPaneDetailView = System.Windows.Forms.View.List
            If Me.rdbViewSmallIcon.Checked Then optRightPaneDetailView = System.Windows.Forms.View.SmallIcon

            ' Keeps the toolbar's view state buttons in step with the chosen view.
            Select Case optRightPaneDetailView
                Case View.Details
                    CType(.tlbManager.Tools("mnuViewObjectListDetail"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = True
                Case View.LargeIcon
                    CType(.tlbManager.Tools("mnuViewObjectLargeIcon"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = True
                Case View.List
                    CType(.tlbManager.Tools("mnuViewObjectListIcon"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = True
                Case View.SmallIcon
                    CType(.tlbManager.Tools("mnuViewObjectsSmallIcon"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = True
            End Select

            .lvwSession.View = optRightPaneDetailView
            ' Called only once the new columns and view are in place.
            UpdateRightPane(Nothing)

            .lvwSession.ResumeLayout()

            ' Check and uncheck right pane from the view window
            CType(.tlbManager.Tools("mnuViewRightPane"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = optRightPaneVisible

            optSessionTitle = Me.txtTitle.Text
            optSessionComments = Me.txtComment.Text
            optSessionKeywords = Me.txtKeyword.Text
            optSessionSubject = Me.txtSubject.Text

        End With

        ' DialogResult is set before Close so the caller can tell OK apart from Cancel, which
        ' closes without writing any option back.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
		Me.Close()

	End Sub

	Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Marking the event handled keeps it from being processed further once the topic is shown.
        hlpevent.Handled = True
        ShowHelpTopic(Me, m_HelpTopic)
    End Sub
End Class
