' Prepares the PCA dialog when it loads, using the sheet that is active in the current book
' window. The load handler attaches a ListSelect helper to each of the main-variable,
' supplementary-variable and row-type lists and gives the matching button the same helper. It also
' gathers all three helpers in lstVariable's Tag, builds a checked list of label options, fills
' lstVariable with the sheet's non-empty columns, and loads the report and storage combos. Any
' exception inside the Try goes to SetMessage.
Imports FarPoint.Win.Spread
Imports Infragistics.Win.UltraWinDock

Partial Public Class frmMultivariatePCA
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Private WithEvents m_ShowLabelCheckedListBox As System.Windows.Forms.CheckedListBox

#End Region

#Region "Form Events"

    Private Sub frmMultivariatePCA_Load(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles MyBase.Load

        ' This runs before the Try, so an exception here does not reach SetMessage.
        Dim mySheet As New Sheet(DirectCast(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, DirectCast(fMainForm.ActiveMdiChild, frmBook))

        Try
            Dim lstHelp As New ArrayList

            ' ArrayList.Add returns the new item's index, so indexing lstHelp with it returns the
            ' ListSelect that was just added.
            lstVariableMain.Tag = lstHelp(lstHelp.Add(New ListSelect(cmdVariableMain, lstVariableMain, 4, False)))
            ' The list and its button hold the same helper object, so handlers on either control
            ' reach the same instance.
            cmdVariableMain.Tag = lstVariableMain.Tag
            lstVariableSupp.Tag = lstHelp(lstHelp.Add(New ListSelect(cmdVariableSupp, lstVariableSupp, 4, False)))
            cmdVariableSupp.Tag = lstVariableSupp.Tag

            lstRowType.Tag = lstHelp(lstHelp.Add(New ListSelect(cmdRowType, lstRowType, 4, True)))
            cmdRowType.Tag = lstRowType.Tag

            ddbPointLabel.Tag = True

            lstVariable.Tag = lstHelp

            lstVariable.DisplayMember = "Text"
            cboWindow.DisplayMember = "Text"
            cboStorage.DisplayMember = "Text"
            lstVariableMain.DisplayMember = "Text"
            lstVariableSupp.DisplayMember = "Text"
            lstRowType.DisplayMember = "Text"

            ' Initialise Me.m_ShowLabelCheckedListBox
            Me.m_ShowLabelCheckedListBox = New System.Windows.Forms.CheckedListBox
            With Me.m_ShowLabelCheckedListBox
                ' The popup is as wide as the drop-down button. Only row labels start unchecked.
                .Size = New System.Drawing.Size(ddbPointLabel.Size.Width, 64)
                .CheckOnClick = True
                With .Items
                    .Add(mainRes.GetString("multivariate.plot.rowlabel"), False)
                    .Add(mainRes.GetString("multivariate.plot.columnlabel"), True)
                    .Add(mainRes.GetString("multivariate.plot.rowsupplabel"), True)
                    .Add(mainRes.GetString("multivariate.plot.columnsupplabel"), True)
                End With
            End With
            ' Both drop-down buttons share one popup container.
            ddbPointLabel.PopupItem = pccStat
            ddbSuppData.PopupItem = pccStat

            With DirectCast(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
                For Each mColumn As FarPoint.Win.Spread.Column In .Columns
                    ' Columns are walked in index order, so this keeps the first
                    ' NonEmptyColumnCount columns. For example, with a count of 3, columns 0 to 2
                    ' are added.
                    If mColumn.Index >= .NonEmptyColumnCount Then Exit For
                    lstVariable.Items.Add(New Variable(mColumn, mySheet))
                Next
            End With
            With lstVariable
                ' An empty sheet leaves the list with nothing selected.
                If .Items.Count > 0 Then .SetSelected(0, True)
            End With

            Call GetListReport(cboWindow)
            Call GetListBook(cboStorage)

        Catch ex As Exception
            SetMessage(ex)
        End Try

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles cmdCancel.Click

        Me.Close()
    End Sub

#End Region

End Class
