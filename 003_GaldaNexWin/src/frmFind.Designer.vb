' Designer code of frmFind (written new: properties set here, not read from resources).
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFind
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents lblFind As System.Windows.Forms.Label
    Friend WithEvents cboFind As System.Windows.Forms.ComboBox
    Friend WithEvents lblReplace As System.Windows.Forms.Label
    Friend WithEvents cboReplace As System.Windows.Forms.ComboBox
    Friend WithEvents chkCaseSensitive As System.Windows.Forms.CheckBox
    Friend WithEvents chkWholeWord As System.Windows.Forms.CheckBox
    Friend WithEvents chkColumnDirection As System.Windows.Forms.CheckBox
    Friend WithEvents cmdNext As System.Windows.Forms.Button
    Friend WithEvents cmdReplace As System.Windows.Forms.Button
    Friend WithEvents cmdReplaceAll As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblFind = New System.Windows.Forms.Label
        Me.cboFind = New System.Windows.Forms.ComboBox
        Me.lblReplace = New System.Windows.Forms.Label
        Me.cboReplace = New System.Windows.Forms.ComboBox
        Me.chkCaseSensitive = New System.Windows.Forms.CheckBox
        Me.chkWholeWord = New System.Windows.Forms.CheckBox
        Me.chkColumnDirection = New System.Windows.Forms.CheckBox
        Me.cmdNext = New System.Windows.Forms.Button
        Me.cmdReplace = New System.Windows.Forms.Button
        Me.cmdReplaceAll = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblFind
        '
        Me.lblFind.Location = New System.Drawing.Point(8, 14)
        Me.lblFind.Name = "lblFind"
        Me.lblFind.Size = New System.Drawing.Size(84, 16)
        Me.lblFind.Text = "Fi&nd what:"
        '
        'cboFind
        '
        Me.cboFind.Location = New System.Drawing.Point(96, 10)
        Me.cboFind.Name = "cboFind"
        Me.cboFind.Size = New System.Drawing.Size(240, 21)
        Me.cboFind.TabIndex = 0
        '
        'lblReplace
        '
        Me.lblReplace.Location = New System.Drawing.Point(8, 44)
        Me.lblReplace.Name = "lblReplace"
        Me.lblReplace.Size = New System.Drawing.Size(84, 16)
        Me.lblReplace.Text = "Re&place with:"
        '
        'cboReplace
        '
        Me.cboReplace.Location = New System.Drawing.Point(96, 40)
        Me.cboReplace.Name = "cboReplace"
        Me.cboReplace.Size = New System.Drawing.Size(240, 21)
        Me.cboReplace.TabIndex = 1
        '
        'chkCaseSensitive
        '
        Me.chkCaseSensitive.Location = New System.Drawing.Point(8, 76)
        Me.chkCaseSensitive.Name = "chkCaseSensitive"
        Me.chkCaseSensitive.Size = New System.Drawing.Size(328, 20)
        Me.chkCaseSensitive.TabIndex = 2
        Me.chkCaseSensitive.Text = "Match &case"
        '
        'chkWholeWord
        '
        Me.chkWholeWord.Location = New System.Drawing.Point(8, 100)
        Me.chkWholeWord.Name = "chkWholeWord"
        Me.chkWholeWord.Size = New System.Drawing.Size(328, 20)
        Me.chkWholeWord.TabIndex = 3
        Me.chkWholeWord.Text = "Find &whole words only"
        '
        'chkColumnDirection
        '
        Me.chkColumnDirection.Location = New System.Drawing.Point(8, 124)
        Me.chkColumnDirection.Name = "chkColumnDirection"
        Me.chkColumnDirection.Size = New System.Drawing.Size(328, 20)
        Me.chkColumnDirection.TabIndex = 8
        Me.chkColumnDirection.Text = "Search by c&olumns"
        '
        'cmdNext
        '
        Me.cmdNext.Location = New System.Drawing.Point(348, 8)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(96, 24)
        Me.cmdNext.TabIndex = 4
        Me.cmdNext.Text = "&Find Next"
        '
        'cmdReplace
        '
        Me.cmdReplace.Location = New System.Drawing.Point(348, 38)
        Me.cmdReplace.Name = "cmdReplace"
        Me.cmdReplace.Size = New System.Drawing.Size(96, 24)
        Me.cmdReplace.TabIndex = 5
        Me.cmdReplace.Text = "&Replace"
        '
        'cmdReplaceAll
        '
        Me.cmdReplaceAll.Location = New System.Drawing.Point(348, 68)
        Me.cmdReplaceAll.Name = "cmdReplaceAll"
        Me.cmdReplaceAll.Size = New System.Drawing.Size(96, 24)
        Me.cmdReplaceAll.TabIndex = 6
        Me.cmdReplaceAll.Text = "Replace &All"
        '
        'cmdClose
        '
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Location = New System.Drawing.Point(348, 98)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(96, 24)
        Me.cmdClose.TabIndex = 7
        Me.cmdClose.Text = "Close"
        '
        'frmFind
        '
        Me.AcceptButton = Me.cmdNext
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(454, 152)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblFind, Me.cboFind, Me.lblReplace, Me.cboReplace, Me.chkCaseSensitive, Me.chkWholeWord, Me.chkColumnDirection, Me.cmdNext, Me.cmdReplace, Me.cmdReplaceAll, Me.cmdClose})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFind"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Find"
        Me.ResumeLayout(False)
    End Sub

End Class
