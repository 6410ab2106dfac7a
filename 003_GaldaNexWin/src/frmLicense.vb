''' <summary>
''' The licence of this copy, shown modal from Help > Licence (frmMain.ToolClick.vb) and from the About box:
''' a read-only text and OK. The program ships no licence agreement, so the text states the terms
''' the registration library enforces.
''' </summary>
Public Class frmLicense
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        txtLicense.Text = "This copy of GaldaNex runs as a time-limited evaluation." & ControlChars.CrLf & ControlChars.CrLf & _
            "It may be used for " & GaldaNex.Library.Registration.License.EvaluationDays.ToString & _
            " days from its first start. When the evaluation period is over, the statistics dialogs no longer run." & _
            ControlChars.CrLf & ControlChars.CrLf & _
            "This copy accepts no registration key."
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
