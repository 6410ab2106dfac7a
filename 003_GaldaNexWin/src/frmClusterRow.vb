' Dialog that gathers options for a hierarchical clustering on the active workbook sheet and sends
' output to a report window. Radio buttons store the chosen linkage method, and two vertical
' scroll bars let the user pick how many observations and variables to use, capped by the sheet's
' used data area. Load reads that data area, fills the title and lists the available reports. OK
' writes a temporary rich-text buffer to the end of the chosen or a newly created report, then
' closes the dialog.
#Region " Option Statements "

Option Explicit On
Option Strict On

#End Region


Public Class frmClusterRow
    Inherits System.Windows.Forms.Form

#Region "Located variables"


    Private localres As New System.Resources.ResourceManager(GetType(frmClusterRow))
#End Region

    ''' <summary>
    ''' Holds the enum's default value until a linkage radio button raises CheckedChanged.
    ''' </summary>
    Private Linkage As HierarchicalClustering.LinkageMethod
    ''' <summary>
    ''' Set by OK to the report that receives the output, so callers can read it after the dialog
    ''' closes.
    ''' </summary>
    Public Report As frmReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub rdbWard_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles rdbVariance.CheckedChanged, rdbWard.CheckedChanged, rdbAverage.CheckedChanged, rdbCentroïd.CheckedChanged, rdbComplete.CheckedChanged, rdbSingle.CheckedChanged
        ' All six linkage buttons share this handler, and the sender's name selects the method.
        Dim resp As RadioButton = CType(sender, RadioButton)

        'Affect the linkage method
        Select Case resp.Name
            Case Me.rdbWard.Name : Linkage = HierarchicalClustering.LinkageMethod.Ward
            Case Me.rdbAverage.Name : Linkage = HierarchicalClustering.LinkageMethod.Average
            Case Me.rdbCentroïd.Name : Linkage = HierarchicalClustering.LinkageMethod.Centroïd
            Case Me.rdbComplete.Name : Linkage = HierarchicalClustering.LinkageMethod.Complete
            Case Me.rdbSingle.Name : Linkage = HierarchicalClustering.LinkageMethod.Nearest
            Case Me.rdbVariance.Name : Linkage = HierarchicalClustering.LinkageMethod.Variance
        End Select
    End Sub

    Private Sub vsbObs_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) _
    Handles vsbObs.Scroll
        ' The count shown is Maximum minus Value, so the top of the bar gives the full count: with
        ' Maximum 50 and Value 10 the box shows 40.
        Me.txtObs.Text = (vsbObs.Maximum - vsbObs.Value).ToString()
    End Sub

    Private Sub vsbVar_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) _
    Handles vsbVar.Scroll
        Me.txtVar.Text = (vsbVar.Maximum - vsbVar.Value).ToString()
    End Sub

    Private Sub frmCAH_Activated(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles MyBase.Activated
        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    Private Sub frmCAH_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load
        ' Assumes the main form's active MDI child is a workbook, since the cast fails otherwise
        ' and the error is caught below.
        Me.hpWindow.HelpNamespace = fMainForm.hpMainCHM.HelpNamespace

        Try
            'Get the number of observation
            vsbObs.Maximum = CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
            ' Both boxes start at the full count, which is also the scroll bar's top position.
            Me.txtObs.Text = vsbObs.Maximum.ToString

            'Get the number of variables
            vsbVar.Maximum = CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.GetLastNonEmptyColumn(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
            Me.txtVar.Text = vsbVar.Maximum.ToString

            'Initialize the title
            Me.txtTitle.Text = Me.Text & " - " & fMainForm.ActiveMdiChild.Text.Replace("*", "")

            'Get the available report
            GetListReport(Me.cboWindow)

        Catch Ex As Exception
            ' Any failure while reading the workbook is reported, and the dialog stays open with
            ' whatever was filled in.
            SetMessage(Ex)
        End Try

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cmdOK.Click
        Dim txttemp As New System.Windows.Forms.RichTextBox
        Try


            txttemp.SelectedText = vbCrLf

            ' If nothing is selected the cast chain throws and is caught below, but an item whose
            ' Data is Nothing leads to a new report.
            Me.Report = CType(CType(Me.cboWindow.SelectedItem, XData).Data, frmReport)

            'Verify if a new Report window should be open
            If Me.Report Is Nothing Then Me.Report = fMainForm.NewReport(False)

            With Me.Report

                If VstResources.optReportRTF = True Then
                    txttemp.SelectionStart = 0
                    ' Selects the whole buffer so the indents below apply to all of it.
                    txttemp.SelectionLength = Len(txttemp.Rtf)

                    ' Both indents are derived from the report's left margin: with a margin of 20
                    ' each becomes 1134, and a result above the Short range throws and cancels the
                    ' dialog.
                    txttemp.SelectionIndent = CShort(567 * .LeftMargin / 10)
                    txttemp.SelectionRightIndent = CShort(567 * .LeftMargin / 10)

                    'Set the focus at the end of the text
                    .rtfReport.SelectionStart = .rtfReport.TextLength

                    'Add the new result.
                    .rtfReport.SelectedRtf = txttemp.Rtf
                Else
                    'Set the focus at the end of the text
                    .rtfReport.SelectionStart = .rtfReport.TextLength

                    'Add the new result.
                    .rtfReport.SelectedText = txttemp.Text
                End If
                ' Marks the report as modified.
                .ChangeMade = True
            End With

            'Play a sound
            If VstResources.optNotificationNewReport Then PlaySound(gsNotificationNewReport, 1, 3)

            Me.DialogResult = DialogResult.OK

        Catch e_Exception As Exception
            SetMessage(e_Exception)
            ' Cancel tells the caller that nothing was written.
            Me.DialogResult = DialogResult.Cancel
        Finally
            ' Runs on both paths, so DialogResult is already set before the dialog closes, and the
            ' temporary buffer is always released.
            Me.Close()
            txttemp.Dispose()
        End Try
    End Sub

End Class
