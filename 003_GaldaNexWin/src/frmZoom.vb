''' <summary>
''' Dialog for choosing a zoom level for the active MDI child, which is either a book sheet or a
''' rich-text report. On load it reads the child's current zoom factor and checks the matching
''' preset option, or fills the custom box with the factor as a percentage. On OK it turns the
''' chosen option into a factor, writes it back to the same child and has that child refresh its
''' zoom text. If the child is neither type, load shows a custom zoom of 0% and OK applies nothing.
''' </summary>
Public Class frmZoom
    Inherits System.Windows.Forms.Form
    Dim localres As New System.Resources.ResourceManager(GetType(frmZoom)) 'Create a resource manager to retreive resources.
    Dim m_HelpTopic As String = "index.html"
    Private Sub frmZoom_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim curzoom As Single
        If TypeOf fMainForm.ActiveMdiChild Is frmBook Then
            curzoom = Ctype(fMainForm.ActiveMdiChild,frmBook).vspBook.ActiveSheet.ZoomFactor
        ElseIf TypeOf fMainForm.ActiveMdiChild Is frmReport Then
            curzoom = Ctype(fMainForm.ActiveMdiChild,frmReport).rtfReport.ZoomFactor
        End If

        ' Exact Single comparison, so only exact preset values match a preset option; 1.1, for
        ' example, falls to Case Else and shows "110%".
        Select Case curzoom
            Case 2.0 : optZoom200.Checked = True
            Case 1.5 : optZoom150.Checked = True
            Case 1.25 : optZoom125.Checked = True
            Case 1 : optZoom100.Checked = True
            Case 0.75 : optZoom75.Checked = True
            Case 0.5 : optZoom50.Checked = True
            Case 0.25 : optZoom25.Checked = True
            Case Else : optZoomCustoom.Checked = True : txtZoom.Text = FormatPercent(curzoom, 0)
        End Select
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim cur_zoom As Single
        If optZoom200.Checked Then
            cur_zoom = 2.0
        ElseIf optZoom150.Checked Then
            cur_zoom = 1.5
        ElseIf optZoom125.Checked Then
            cur_zoom = 1.25
        ElseIf optZoom100.Checked Then
            cur_zoom = 1.0
        ElseIf optZoom75.Checked Then
            cur_zoom = 0.75
        ElseIf optZoom50.Checked Then
            cur_zoom = 0.5
        ElseIf optZoom25.Checked Then
            cur_zoom = 0.25
        ElseIf optZoomCustoom.Checked Then
            ' The custom entry is read as a percentage, so "150" becomes a factor of 1.5.
            cur_zoom = CSng(CVal(txtZoom.Text)) / 100
            ' Allowed range is 10% to 900%. Anything outside it keeps the dialog open with focus
            ' back in the box, and no zoom is applied.
            If cur_zoom < 0.1 Or cur_zoom > 9.0 Then
                MsgBox(mainres.GetString("zoom.overflow"), MsgBoxStyle.Critical)
                txtZoom.Focus() : Exit Sub
            End If
        End If
        If TypeOf fMainForm.ActiveMdiChild Is frmBook Then
            With Ctype(fMainForm.ActiveMdiChild,frmBook)
                .vspBook.ActiveSheet.ZoomFactor = cur_zoom
                .UpdateZoomText()
            End With
        ElseIf TypeOf fMainForm.ActiveMdiChild Is frmReport Then
            With Ctype(fMainForm.ActiveMdiChild,frmReport)
                .rtfReport.ZoomFactor = cur_zoom
                .UpdateZoomText()
            End With
        End If

        ' Reached only after the factor has been applied or no matching child was found.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub txtZoom_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZoom.Enter
        With txtZoom
            ' Selects the whole entry on focus so that typing replaces the old percentage.
            .SelectionStart = 0
            .SelectionLength = .TextLength
        End With
    End Sub
    Private Sub frmZoom_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Marking the event handled keeps it from also reaching parent forms.
        hlpevent.Handled = True
        ShowHelpTopic(Me, m_HelpTopic)
    End Sub
End Class
