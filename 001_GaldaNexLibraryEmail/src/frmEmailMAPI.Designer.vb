Partial Class frmEmailMAPI
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents MAPIMessages As AxMSMAPI.AxMAPIMessages
    Friend WithEvents MAPISession As AxMSMAPI.AxMAPISession

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmEmailMAPI))
        Me.MAPIMessages = New AxMSMAPI.AxMAPIMessages
        Me.MAPISession = New AxMSMAPI.AxMAPISession
        CType(Me.MAPIMessages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MAPISession, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MAPIMessages
        '
        Me.MAPIMessages.Enabled = True
        Me.MAPIMessages.Location = New System.Drawing.Point(88, 16)
        Me.MAPIMessages.Name = "MAPIMessages"
        Me.MAPIMessages.OcxState = CType(resources.GetObject("MAPIMessages.OcxState"), System.Windows.Forms.AxHost.State)
        Me.MAPIMessages.Size = New System.Drawing.Size(38, 38)
        Me.MAPIMessages.TabIndex = 0
        '
        'MAPISession
        '
        Me.MAPISession.Enabled = True
        Me.MAPISession.Location = New System.Drawing.Point(20, 16)
        Me.MAPISession.Name = "MAPISession"
        Me.MAPISession.OcxState = CType(resources.GetObject("MAPISession.OcxState"), System.Windows.Forms.AxHost.State)
        Me.MAPISession.Size = New System.Drawing.Size(38, 38)
        Me.MAPISession.TabIndex = 1
        '
        'frmEmailMAPI
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.MAPISession)
        Me.Controls.Add(Me.MAPIMessages)
        Me.Name = "frmEmailMAPI"
        Me.Text = "EmailMAPI"
        CType(Me.MAPIMessages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MAPISession, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
