' Edits the note on the active cell of the active frmBook window. On load the box gets a "user
' name:" line, or the cell's existing note if it has one. Every close path writes the trimmed text
' back to that cell and marks the sheet changed: Escape, losing focus, or a normal close.
Partial Public Class frmComment
    Inherits System.Windows.Forms.Form
    Private localres As New System.Resources.ResourceManager(GetType(frmComment))
    Private m_HelpTopic As String = "index.html"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub txtComment_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtComment.KeyUp
        If e.KeyCode = Keys.Escape Then
            Close()
        End If
    End Sub


    Private Sub frmComment_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Dim form As frmBook
        ' The active MDI child must be a frmBook while this form is open, since both Load and
        ' Closed cast it without a check.
        form = CType(VST.fMainForm.ActiveMdiChild, frmBook)
        ' Escape also saves. An untouched prefix such as "name:" followed by a line break trims to
        ' "name:" and is stored as the note.
        form.vspBook.ActiveSheet.ActiveCell.Note = Me.txtComment.Text.Trim
        form.SetChange(True, form.vspBook.ActiveSheet)
        form = Nothing
    End Sub

    Private Sub frmComment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        With txtComment
            ' Trial licenses have no registered name, so the login name of the Windows user is
            ' used.
            If VST.CurrentLicense.IsTrial Then
                .Text = Environment.UserName & ":" & vbCrLf
            Else
                .Text = VST.CurrentLicense.Registration.UserName & ":" & vbCrLf
            End If
            ' A cell that already has a note opens with that note instead of a new prefix.
            Dim existingNote As String = CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.ActiveCell.Note
            If Not String.IsNullOrEmpty(existingNote) Then
                .Text = existingNote
            End If
            ' Caret goes to the end so typing follows the existing text.
            .SelectionStart = .TextLength
        End With
    End Sub


    ''' <summary>
    ''' Clicking away closes the form, which saves the note through the Closed handler.
    ''' </summary>
    Private Sub frmComment_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        Me.Close()
    End Sub

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub

End Class
