Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model


Partial Public Class frmMultivariateACP
	Inherits System.Windows.Forms.Form
	
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
	
    Private Sub frmACP_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub
	
    Private Sub frmACP_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i, j As Integer
        Try
            
            ' Adding 1 turns the last non-empty column index into a column count.
            vsbIPal.Maximum = CType(VstResources.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.GetLastNonEmptyColumn(NonEmptyItemFlag.Data) + 1
            txtIPal.Text = vsbIPal.Maximum.ToString()
            
            ' The J limit also comes from the column count.
            vsbJPal.Maximum = CType(VstResources.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.GetLastNonEmptyColumn(NonEmptyItemFlag.Data) + 1
            txtJPal.Text = vsbJPal.Maximum.ToString()
            
            ' Initialiser limite de cboFactor 
            j = vsbIPal.Maximum
            If j > vsbJPal.Maximum Then
                j = vsbJPal.Maximum
            End If
            ' The factor count may not exceed the smaller scroll maximum, and never exceeds 14.
            If j > 14 Then
                j = 14
            End If
            
            With cboFactor
                For i = 1 To j
                    .Items.Add(CStr(i))
                Next i
                ' Defaults to 7 factors when more are possible, else to the highest allowed; e.g.
                ' 20 columns give choices 1 to 14 with 7 shown, 5 columns give 1 to 5 with 5
                ' shown. With no columns the list stays empty and the text is left unchanged.
                If j > 7 Then
                    .Text = CStr(7)
                ElseIf j > 0 Then
                    .Text = CStr(j)
                End If
            End With
            
            ' Paramètres par défaut de la nouvelle analyse
            IPlot = PrincipalComponentAnalysis.SelectPoint.Null
            JPlot = PrincipalComponentAnalysis.SelectPoint.All
            
            ' Every "*" is removed from the sheet window caption before it is used in the title.
            txtTitle.Text = Me.Text & " - " & VstResources.fMainForm.ActiveMdiChild.Text.Replace("*", "")
            
            STAT.GetListReport(cboWindow)
            
        Catch ex As Exception
            ' Load errors are reported here and the dialog still opens.
            VstResources.SetMessage(ex)
        End Try
    End Sub
	
    Private Sub rdbIPAL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbIPAL.CheckedChanged, rdbISUP.CheckedChanged, rdbIALL.CheckedChanged, _
                                                                                                           rdbJPAL.CheckedChanged, rdbJSUP.CheckedChanged, rdbJALL.CheckedChanged, rdbNONE.CheckedChanged
        Dim Rdb As System.Windows.Forms.RadioButton
        Dim Name As String
        
        ' Ignores check changes raised while the form is being set up, so they cannot overwrite
        ' IPlot and JPlot.
        If m_IsInitializing Then Exit Sub
        
        Rdb = sender
        Name = Rdb.Name
        
        Select Case Name
            Case rdbIPAL.Name
                IPlot = PrincipalComponentAnalysis.SelectPoint.Active
            Case rdbISUP.Name
                IPlot = PrincipalComponentAnalysis.SelectPoint.Supplementary
            Case rdbIALL.Name
                IPlot = PrincipalComponentAnalysis.SelectPoint.All
            Case rdbJPAL.Name
                JPlot = PrincipalComponentAnalysis.SelectPoint.Active
            Case rdbJSUP.Name
                JPlot = PrincipalComponentAnalysis.SelectPoint.Supplementary
            Case rdbJALL.Name
                JPlot = PrincipalComponentAnalysis.SelectPoint.All
            Case rdbNONE.Name
                IPlot = PrincipalComponentAnalysis.SelectPoint.Null
                JPlot = PrincipalComponentAnalysis.SelectPoint.Null
        End Select
    End Sub
	
    Private Sub vsbIPal_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles vsbIPal.Scroll
        With Me.vsbIPal
            ' Shows the scroll position counted down from the maximum, e.g. Maximum 10 and Value 3
            ' give 7, so the top position matches the initial text.
            Me.txtIPal.Text = (.Maximum - .Value).ToString()
        End With
    End Sub
	

End Class
