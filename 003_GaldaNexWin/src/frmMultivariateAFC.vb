Option Strict Off
Option Explicit On

Partial Public Class frmMultivariateAFC

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

        m_IsInitializing = False

        ' OK clicks are routed to cmdOK_Click here in code rather than through a Handles clause.
        AddHandler cmdOK.Click, AddressOf cmdOK_Click
    End Sub

    ''' <summary>
    ''' Starts True so that radio-button events raised while the designer code runs are ignored; the
    ''' constructor clears it only after InitializeComponent returns.
    ''' </summary>
    Private m_IsInitializing As Boolean = True
    Private localres As New System.Resources.ResourceManager(GetType(frmMultivariateAFC))
    Private IPlot As CorrespondenceAnalysis.SelectPoint
    Private JPlot As CorrespondenceAnalysis.SelectPoint
    Private m_bExit As Boolean
    Public Report As frmReport

    Private Sub frmAFC_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Cursor.Current = Cursors.Default
        Application.DoEvents()
    End Sub

    Private Sub frmAFC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lastcol, lastrow As Integer
        Dim ValMax As Integer
        Dim i As Integer
        Dim j As Integer

        hpWindow.HelpNamespace = VstResources.fMainForm.hpMainCHM.HelpNamespace

        Try
            ' Recupération du nombre de colonnes et de lignes de la vue active
            lastcol = CType(VstResources.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.GetLastNonEmptyColumn(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
            lastrow = CType(VstResources.fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

            vsbIPal.Maximum = lastrow
            txtIPal.Text = vsbIPal.Maximum.ToString
            vsbJPal.Maximum = lastcol
            txtJPal.Text = vsbJPal.Maximum.ToString

            ' Example: 10 rows and 6 columns give ValMax = 5, so the list holds 1 to 5; a 30 by 20
            ' sheet gives 19, capped at 14 items.
            ValMax = Math.Min(lastcol - 1, lastrow - 1)
            j = Math.Min(ValMax, 5)
            For i = 1 To Math.Min(ValMax, 14)
                With cboFactor
                    .Items.Add(CStr(i))
                End With
            Next i
            ' Picks the fifth entry ("5") when it exists, otherwise the last one; with no items
            ' this is -1, which leaves nothing selected.
            cboFactor.SelectedIndex = Math.Min(cboFactor.Items.Count - 1, 4)
            IPlot = CorrespondenceAnalysis.SelectPoint.Null
            JPlot = CorrespondenceAnalysis.SelectPoint.All
            txtTitle.Text = Me.Text & " - " & VstResources.fMainForm.ActiveMdiChild.Text.Replace("*", "")

            STAT.GetListReport(cboWindow)
        Catch ex As Exception
            ' Any error is passed to SetMessage, and the remaining setup steps are skipped.
            VstResources.SetMessage(ex)
        End Try
    End Sub

    Private Sub rdbINONE_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbINONE.CheckedChanged, rdbISUP.CheckedChanged, rdbIPAL.CheckedChanged, rdbIALL.CheckedChanged
        Dim strName As String

        If m_IsInitializing Then
            Return
        Else
            strName = CType(sender, RadioButton).Name
        End If

        If strName = rdbINONE.Name Then
            IPlot = CorrespondenceAnalysis.SelectPoint.Null
        ElseIf strName = rdbIALL.Name Then
            IPlot = CorrespondenceAnalysis.SelectPoint.All
        ElseIf strName = rdbIPAL.Name Then
            IPlot = CorrespondenceAnalysis.SelectPoint.Active
        ElseIf strName = rdbISUP.Name Then
            IPlot = CorrespondenceAnalysis.SelectPoint.Supplementary
        End If
    End Sub
    Private Sub rdbJNONE_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbJSUP.CheckedChanged, rdbJPAL.CheckedChanged, rdbJALL.CheckedChanged, rdbJNONE.CheckedChanged
        Dim strName As String

        If m_IsInitializing Then
            Return
        Else
            strName = CType(sender, RadioButton).Name
        End If

        If strName = rdbJNONE.Name Then
            JPlot = CorrespondenceAnalysis.SelectPoint.Null
        ElseIf strName = rdbJALL.Name Then
            JPlot = CorrespondenceAnalysis.SelectPoint.All
        ElseIf strName = rdbJPAL.Name Then
            JPlot = CorrespondenceAnalysis.SelectPoint.Active
        ElseIf strName = rdbJSUP.Name Then
            JPlot = CorrespondenceAnalysis.SelectPoint.Supplementary
        End If
    End Sub

    Private Sub vsbIPal_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles vsbIPal.Scroll
        With vsbIPal
            ' The text shows Maximum minus Value, so the top of the bar gives the full count:
            ' Maximum 12 with Value 3 shows 9.
            txtIPal.Text = (.Maximum - .Value).ToString
        End With
    End Sub

    Private Sub vsbJPal_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles vsbJPal.Scroll
        With vsbJPal
            txtJPal.Text = (.Maximum - .Value).ToString
        End With
    End Sub

    Private Sub txtIPal_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIPal.Leave
        With txtIPal
            ' Only the text is normalised; the scroll bar is not moved to match.
            .Text = STAT.CVal(txtIPal.Text).ToString
        End With
    End Sub

    Private Sub txtJPal_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtJPal.Leave
        With txtJPal
            .Text = STAT.CVal(txtJPal.Text).ToString
        End With
    End Sub
End Class
