Friend Class frmAbout
    Inherits System.Windows.Forms.Form

	Private localres As New System.Resources.ResourceManager(GetType(frmAbout))
	''' <summary>
	''' Help topic passed to ShowHelpTopic whenever the user asks for help on this form.
	''' </summary>
	Private m_HelpTopic As String = "index.html"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub cmdLicense_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLicense.Click
        Dim frm As frmLicense
        ' The wait cursor covers the time it takes to build the license form; WinForms resets
        ' Cursor.Current once messages are processed again.
        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor
        frm = New frmLicense
        frm.ShowDialog()
        ' A form shown with ShowDialog is not disposed when closed, so it is released here.
        frm.Dispose()
    End Sub
    Private Sub cmdRegister_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRegister.Click
        Dim frm As frmRegister
        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor
        frm = New frmRegister
        frm.ShowDialog()
        frm.Dispose()
        ' Re-reads the license after the registration dialog, so a newly entered registration
        ' shows at once.
        Call GetRegInfo()
    End Sub
    Private Sub frmAbout_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
    End Sub
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub frmAbout_Closed(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Closed
        ' Hides the window and lets pending messages run, so the screen behind repaints straight
        ' away.
        Me.Hide()
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Trial licenses show only the unlicensed label; otherwise lblLicensed shows user name,
    ''' company and registration code on three lines joined by CRLF. Callers ignore the return
    ''' value.
    ''' </summary>
    Private Function GetRegInfo() As Boolean
        If VST.CurrentLicense.IsTrial Then
            Me.lblUnLicensed.Visible = True
            Me.lblLicensed.Visible = False
        Else
            Me.lblUnLicensed.Visible = False
            Me.lblLicensed.Visible = True
            Dim strReg As String
            strReg = VST.CurrentLicense.Registration.UserName & vbCrLf
            strReg = strReg & VST.CurrentLicense.Registration.CompanyName & vbCrLf
            strReg = strReg & VST.CurrentLicense.Registration.RegCode
            Me.lblLicensed.Text = strReg
        End If
    End Function


    Private Sub lblLinkWebSite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblLinkWebSite.LinkClicked
        OpenAddress(Me.lblLinkWebSite.Text)
    End Sub

    Private Sub frmAbout_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Marking the event handled stops the default help handling from also running.
        hlpevent.Handled = True
        ShowHelpTopic(Me, m_HelpTopic)
    End Sub

    Private Sub frmAbout_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Dim lic As GaldaNex.Library.Registration.License
        lic = VST.CurrentLicense
        ' For example, Title "Editor" and ProductVersion "2.1" give "Editor (Build 2.1)".
        Me.lblVersion.Text = lic.Title & " (Build " & lic.ProductVersion & ")"
        Me.lblEdition.Text = lic.EditionTitle
        ' Activated fires every time the form regains focus, so the EndsWith check keeps the beta
        ' suffix from being appended again.
        If lic.Beta AndAlso Not Me.Text.EndsWith(" (Beta Version)") Then Me.Text = Me.Text & " (Beta Version)"
        lic = Nothing
        Call GetRegInfo()
    End Sub
End Class
