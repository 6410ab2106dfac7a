' Sets up the multivariate MCA dialog when it loads, using the active workbook sheet. Each of the
' three target lists shares one ListSelect object with its button through their Tag properties,
' and the source variable list holds all three. The source list is filled from the sheet's
' non-empty columns, and the report and storage combo boxes are filled from helper routines. A
' checked list of point-label options is also built. Any failure during setup is reported through
' SetMessage.
#Region "Imports"

Option Strict Off
Option Explicit On 

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports Infragistics.Win.Misc
Imports System.IO.Path
Imports VB = Microsoft.VisualBasic
Imports System.Text

#End Region

Partial Public Class frmMultivariateMCA
	Inherits System.Windows.Forms.Form

#Region "Components"

    Private WithEvents m_ShowLabelCheckedListBox As CheckedListBox

#End Region

	Private Sub frmMultivariateMCA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lstListSelect As ArrayList
        Dim column As FarPoint.Win.Spread.Column
        ' Requires the active MDI child to be a frmBook, because of the cast. This line runs
        ' before the Try, so a failed cast here is not caught by it.
        Dim oSheet As New Sheet(CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, CType(fMainForm.ActiveMdiChild, frmBook))
        lstListSelect = New ArrayList
		Try
			' Add returns the new index and Item fetches the same object, so the list and its
			' button share one ListSelect instance.
			lstVariableMain.Tag = lstListSelect.Item(lstListSelect.Add(New ListSelect(cmdVariableMain, lstVariableMain, 4, False)))
			cmdVariableMain.Tag = lstVariableMain.Tag

            lstVariableSupp.Tag = lstListSelect.Item(lstListSelect.Add(New ListSelect(cmdVariableSupp, lstVariableSupp, 4, False)))
            cmdVariableSupp.Tag = lstVariableSupp.Tag

            lstRowType.Tag = lstListSelect.Item(lstListSelect.Add(New ListSelect(cmdRowType, lstRowType, 4, True)))
            cmdRowType.Tag = lstRowType.Tag

            'ddbPointLabel
            ddbPointLabel.Tag = True

			' Holds all three ListSelect objects together on the source list.
			lstVariable.Tag = lstListSelect
			lstVariable.DisplayMember = "Text"
            cboWindow.DisplayMember = "Text"
            cboStorage.DisplayMember = "Text"

            lstVariableMain.DisplayMember = "Text"

            lstVariableSupp.DisplayMember = "Text"

            lstRowType.DisplayMember = "Text"

            '--------label list
            m_ShowLabelCheckedListBox = New CheckedListBox()
            With m_ShowLabelCheckedListBox
                .Size = New Size(ddbPointLabel.Size.Width, 64)
                .CheckOnClick = True
                With .Items
                    ' Only the row label starts unchecked, and the other three options start
                    ' checked.
                    .Add(mainres.GetString("multivariate.plot.rowlabel"), False)
                    .Add(mainres.GetString("multivariate.plot.columnlabel"), True)
                    .Add(mainres.GetString("multivariate.plot.rowsupplabel"), True)
                    .Add(mainres.GetString("multivariate.plot.columnsupplabel"), True)
                End With
            End With
            Me.ddbPointLabel.PopupItem = Me.pccStat


			'Add the variable to the variable list
			With CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
                For Each column In .Columns
                    ' Stops at the first column whose index reaches NonEmptyColumnCount; with a
                    ' count of 3, only columns 0 to 2 are listed.
                    If column.Index >= .NonEmptyColumnCount Then Exit For
                    lstVariable.Items.Add(New Variable(column, oSheet))
                Next
            End With
            With lstVariable
                ' Selects the first variable when there is one, and an empty sheet leaves nothing
                ' selected.
                If .Items.Count > 0 Then .SetSelected(0, True)
            End With
            GetListReport(Me.cboWindow)
            GetListBook(Me.cboStorage)
		Catch ex As Exception
			' Steps already done before the error stay in place, and the form remains open.
			SetMessage(ex)
		End Try
	End Sub
#Region "Others Command Button"
	Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
#End Region

End Class
