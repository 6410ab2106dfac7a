''' <summary>
''' A dialog that moves the active cell of the spreadsheet in the front book window. On load it
''' fills the column list with Variable items and the row list with row labels, both stopping at the
''' sheet's non-empty extent, then preselects the current active cell within those lists. OK turns
''' the chosen or typed column and row into zero-based indexes on the same active sheet. It then
''' closes with DialogResult.OK even when that step raised an error. Both handlers cast
''' fMainForm.ActiveMdiChild to frmBook.
''' </summary>
Public Class frmGoto
    Inherits System.Windows.Forms.Form

#Region " Constants and Variables "
    Private localres As New System.Resources.ResourceManager(GetType(frmGoto))

    ''' <summary>
    ''' Topic handed to STAT.ShowHelpTopic when help is requested on this form.
    ''' </summary>
    Private m_HelpTopic As String = "index.html"
#End Region

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try
            With CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet

                ' SelectedIndex is -1 when the text was typed rather than picked from the list.
                If cboColumn.SelectedIndex = -1 Then
                    ' A typed column is read as the list shows it: a column's label (its letter when
                    ' it has none), or else a column number counted from 1; text that is neither
                    ' gives the first column.
                    Dim listed As Integer = cboColumn.Items.Cast(Of Variable).ToList.FindIndex(Function(v) String.Equals(v.Column.Label, cboColumn.Text.Trim, StringComparison.OrdinalIgnoreCase))
                    ' For typed text "3" that matches no label, Val gives 3, so the column index
                    ' becomes 2.
                    .ActiveColumnIndex = If(listed >= 0, listed, Math.Max(CInt(Val(cboColumn.Text)) - 1, 0))
                Else
                    ' The list position equals the column index because the list was filled in
                    ' column order starting at index 0.
                    .ActiveColumnIndex = cboColumn.SelectedIndex
                End If

                If cboRow.SelectedIndex = -1 Then
                    ' A typed row is a row number as the list and the row headers show it (1-based);
                    ' text with no number gives the first row.
                    .ActiveRowIndex = Math.Max(CInt(Val(cboRow.Text)) - 1, 0)
                Else
                    .ActiveRowIndex = cboRow.SelectedIndex
                End If
            End With
        Catch ex As Exception
            ' Errors are only reported, and the dialog still closes with OK afterwards.
            VST.SetMessage(ex)
        End Try

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub frmGoto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim oColumn As FarPoint.Win.Spread.Column
        Dim orow As FarPoint.Win.Spread.Row
        Dim oSheet As New Sheet(CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, CType(fMainForm.ActiveMdiChild, frmBook))
        Dim str As String

        cboColumn.DisplayMember = "Text"

        With CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet

            For Each oColumn In .Columns
                ' With NonEmptyColumnCount 4, columns 0 to 3 are listed.
                If oColumn.Index >= .NonEmptyColumnCount Then
                    Exit For
                Else
                    cboColumn.Items.Add(New Variable(oColumn, oSheet))
                End If
            Next

            For Each orow In .Rows
                If orow.Index >= .NonEmptyRowCount Then
                    Exit For
                Else
                    str = orow.Label
                    If str = "" Then
                        str = (orow.Index).ToString
                    End If
                    cboRow.Items.Add(str)
                End If
            Next

            ' An empty sheet leaves the list with no selection.
            If cboColumn.Items.Count > 0 Then
                ' An active column past the listed range selects the last item. For example,
                ' active column 7 with 4 items selects item 3.
                cboColumn.SelectedIndex = Math.Min(.ActiveColumnIndex, cboColumn.Items.Count - 1)
            End If

            If cboRow.Items.Count > 0 Then
                cboRow.SelectedIndex = Math.Min(.ActiveRowIndex, cboRow.Items.Count - 1)
            End If

        End With

        cboColumn.Focus()

        Cursor.Current = Cursors.Default
    End Sub

#Region " HelpRequested "
    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Marking the event handled stops the default help processing.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub
#End Region

End Class
