' Dialog for editing a report window's word-wrap mode and selection-margin display. Load reads the
' current settings from the target frmReport; OK writes them back to both its rich text box and
' its WordWrap field, while Cancel leaves the report untouched.
Imports System.Resources

Public Class frmReportProperty
    Inherits System.Windows.Forms.Form
    Dim localres As New ResourceManager(GetType(frmReportProperty))
    ''' <summary>
    ''' If the caller leaves this Nothing, Load falls back to the main form's active MDI child,
    ''' which must be a frmReport.
    ''' </summary>
    Public Report As frmReport
    Dim m_HelpTopic As String = "index.html"

    Private Sub frmReportProperty_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If Report Is Nothing Then Report = CType(fMainForm.ActiveMdiChild, frmReport)
        Me.Text = Me.Text & " - " & Report.Text.Replace("*", "")
        With Report
            If .WordWrap = MarginWordWrap.WrapToWindow Then
                rdbWrapToWindow.Checked = True
            End If
            chkShowSelectionMargin.Checked = .rtfReport.ShowSelectionMargin
        End With
    End Sub
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOK.Click
        With Report
            .rtfReport.ShowSelectionMargin = chkShowSelectionMargin.Checked
            If rdbWrapNo.Checked = True Then
                .rtfReport.WordWrap = False
                .rtfReport.RightMargin = 0
                .WordWrap = MarginWordWrap.NoWrap
            Else
                .rtfReport.WordWrap = True
                .WordWrap = MarginWordWrap.WrapToWindow
            End If
            ' Called on every OK, even when no setting differs.
            .SetChange(True)
        End With
        With Me
            .DialogResult = System.Windows.Forms.DialogResult.OK
            .Close()
        End With
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCancel.Click
        With Me
            .Close()
        End With
    End Sub
    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Marking the event handled stops the default help processing from also running.
        hlpevent.Handled = True
        ShowHelpTopic(Me, m_HelpTopic)
    End Sub
End Class
