Partial Public Class frmException
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdContinue As System.Windows.Forms.Button
    Friend WithEvents cmdQuit As System.Windows.Forms.Button
    Friend WithEvents ilsException As System.Windows.Forms.ImageList
    Friend WithEvents lblException As System.Windows.Forms.Label
    Friend WithEvents txtException As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdSend As System.Windows.Forms.Button
    Friend WithEvents cmdDetail As System.Windows.Forms.Button
    Friend WithEvents chkReset As System.Windows.Forms.CheckBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmException))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblException = New System.Windows.Forms.Label()
        Me.cmdContinue = New System.Windows.Forms.Button()
        Me.cmdQuit = New System.Windows.Forms.Button()
        Me.txtException = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ilsException = New System.Windows.Forms.ImageList(Me.components)
        Me.cmdSend = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmdDetail = New System.Windows.Forms.Button()
        Me.chkReset = New System.Windows.Forms.CheckBox()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label1.Location = New System.Drawing.Point(76, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(332, 44)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "An unhandled exception has occurred in your application. If you click Continue, t" & _
            "he application will ignore this error and attempt to continue. If you click Quit" & _
            ", the application will be shut down immediately."
        '
        'lblException
        '
        Me.lblException.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblException.Location = New System.Drawing.Point(8, 12)
        Me.lblException.Name = "lblException"
        Me.lblException.Size = New System.Drawing.Size(384, 28)
        Me.lblException.TabIndex = 2
        Me.lblException.Text = "Object reference not set to an instance of an object. Object reference not set to" & _
            " an instance of an object."
        '
        'cmdContinue
        '
        Me.cmdContinue.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdContinue.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdContinue.Location = New System.Drawing.Point(248, 112)
        Me.cmdContinue.Name = "cmdContinue"
        Me.cmdContinue.TabIndex = 4
        Me.cmdContinue.Text = "&Continue"
        '
        'cmdQuit
        '
        Me.cmdQuit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdQuit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdQuit.Location = New System.Drawing.Point(328, 112)
        Me.cmdQuit.Name = "cmdQuit"
        Me.cmdQuit.TabIndex = 5
        Me.cmdQuit.Text = "&Quit"
        '
        'txtException
        '
        Me.txtException.Location = New System.Drawing.Point(8, 16)
        Me.txtException.Multiline = True
        Me.txtException.Name = "txtException"
        Me.txtException.ReadOnly = True
        Me.txtException.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtException.Size = New System.Drawing.Size(380, 152)
        Me.txtException.TabIndex = 7
        Me.txtException.Text = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtException)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox2.Location = New System.Drawing.Point(8, 140)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(396, 176)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        '
        'ilsException
        '
        Me.ilsException.ImageSize = New System.Drawing.Size(16, 16)
        Me.ilsException.ImageStream = CType(resources.GetObject("ilsException.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ilsException.TransparentColor = System.Drawing.Color.Transparent
        '
        'cmdSend
        '
        Me.cmdSend.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdSend.Location = New System.Drawing.Point(168, 112)
        Me.cmdSend.Name = "cmdSend"
        Me.cmdSend.TabIndex = 11
        Me.cmdSend.Text = "Send Report"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblException)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.GroupBox1.Location = New System.Drawing.Point(8, 60)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(396, 44)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        '
        'cmdDetail
        '
        Me.cmdDetail.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdDetail.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdDetail.Location = New System.Drawing.Point(8, 112)
        Me.cmdDetail.Name = "cmdDetail"
        Me.cmdDetail.TabIndex = 13
        Me.cmdDetail.Text = "&More >>"
        '
        'chkReset
        '
        Me.chkReset.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.chkReset.Location = New System.Drawing.Point(88, 114)
        Me.chkReset.Name = "chkReset"
        Me.chkReset.Size = New System.Drawing.Size(76, 20)
        Me.chkReset.TabIndex = 14
        Me.chkReset.Text = "Reset"
        '
        'frmException
        '
        Me.AcceptButton = Me.cmdContinue
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdQuit
        Me.ClientSize = New System.Drawing.Size(414, 140)
        Me.Controls.Add(Me.chkReset)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdSend)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cmdQuit)
        Me.Controls.Add(Me.cmdContinue)
        Me.Controls.Add(Me.cmdDetail)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmException"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GaldaNex .NET"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
