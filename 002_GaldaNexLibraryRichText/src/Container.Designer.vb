Partial Class Container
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

    Friend WithEvents rtfOut As AxRichTextLib.AxRichTextBox
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Container))
        Me.rtfOut = New AxRichTextLib.AxRichTextBox()
        CType(Me.rtfOut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rtfOut
        '
        Me.rtfOut.Location = New System.Drawing.Point(36, 92)
        Me.rtfOut.Name = "rtfOut"
        Me.rtfOut.OcxState = CType(resources.GetObject("rtfOut.OcxState"), System.Windows.Forms.AxHost.State)
        Me.rtfOut.Size = New System.Drawing.Size(100, 50)
        Me.rtfOut.TabIndex = 0
        '
        'Container
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.rtfOut)
        Me.Name = "Container"
        Me.Text = "Container"
        CType(Me.rtfOut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
