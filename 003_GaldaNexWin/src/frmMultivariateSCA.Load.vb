' Prepares a multivariate analysis dialog when it loads: each role list box and its button share
' one STAT.ListSelect object, six checked list boxes are built as drop-down option panels, and the
' source variable list is filled from the active book sheet. All ListSelect objects go into one
' ArrayList kept in lstVariable.Tag, so the source list holds every role selector. The
' report-window and storage-book combo boxes are filled last. Cancel just closes the form.
Imports Microsoft.VisualBasic
Imports System.Math
Imports Microsoft.Win32
Imports System.Collections
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports System.Drawing.Image
Imports System.Drawing
Imports STAT = GaldaNex.ScriptingLanguage
Imports GaldaNex.Registration
Imports GaldaNex.TestForNormality

Partial Public Class frmMultivariateSCA
    Inherits System.Windows.Forms.Form

#Region "User Defined Controls and Variables"
    ''' <summary>
    ''' Declared WithEvents so handlers can attach with Handles clauses; these lists are created in
    ''' Load, not by the designer, so they stay Nothing until the form has loaded.
    ''' </summary>
    Private WithEvents m_SavePalCheckedListBox As System.Windows.Forms.CheckedListBox
    Private WithEvents m_SaveStdCheckedListBox As System.Windows.Forms.CheckedListBox
    Private WithEvents m_PlotSymCheckedListBox As System.Windows.Forms.CheckedListBox
    Private WithEvents m_PlotAsymRowCheckedListBox As System.Windows.Forms.CheckedListBox
    Private WithEvents m_PlotAsymColumnCheckedListBox As System.Windows.Forms.CheckedListBox
    Private WithEvents m_ShowLabelCheckedListBox As System.Windows.Forms.CheckedListBox
#End Region

    Private Sub frmMultivariateSCA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This line sits outside the Try, so if the active MDI child is not a frmBook, the cast or
        ' the vspBook access throws out of Load instead of being reported by SetMessage.
        Dim mySheet As New Sheet(CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet, CType(fMainForm.ActiveMdiChild, frmBook))
        Dim colVariable As FarPoint.Win.Spread.Column
        Dim aryVariable As New ArrayList
        Try
            ' ArrayList.Add returns the new item's index, so indexing with it yields the
            ' ListSelect just added, and the list box and its button end up holding the same
            ' object in their Tags. Insertion order fixes the indices at 0 Row, 1 RowSupp, 2
            ' Column, 3 ColumnSupp, 4 VariableMain, 5 VariableSupp, 6 RowType.
            lstRow.Tag = aryVariable(aryVariable.Add(New STAT.ListSelect(cmdRow, lstRow, 4, True)))
            cmdRow.Tag = lstRow.Tag
            lstRowSupp.Tag = aryVariable(aryVariable.Add(New STAT.ListSelect(cmdRowSupp, lstRowSupp, 4, True)))
            cmdRowSupp.Tag = lstRowSupp.Tag
            lstColumn.Tag = aryVariable(aryVariable.Add(New STAT.ListSelect(cmdColumn, lstColumn, 4, True)))
            cmdColumn.Tag = lstColumn.Tag
            lstColumnSupp.Tag = aryVariable(aryVariable.Add(New STAT.ListSelect(cmdColumnSupp, lstColumnSupp, 4, False)))
            cmdColumnSupp.Tag = lstColumnSupp.Tag
            lstVariableMain.Tag = aryVariable(aryVariable.Add(New STAT.ListSelect(cmdVariableMain, lstVariableMain, 4, False)))
            cmdVariableMain.Tag = lstVariableMain.Tag
            lstVariableSupp.Tag = aryVariable(aryVariable.Add(New STAT.ListSelect(cmdVariableSupp, lstVariableSupp, 4, False)))
            cmdVariableSupp.Tag = lstVariableSupp.Tag
            lstRowType.Tag = aryVariable(aryVariable.Add(New STAT.ListSelect(cmdRowType, lstRowType, 4, True)))
            cmdRowType.Tag = lstRowType.Tag
            ddbPointLabel.Tag = True
            ' Hands the whole ordered collection of role selectors to the source variable list.
            lstVariable.Tag = aryVariable
            ' Items are displayed through their Text property, so anything added to these lists
            ' must expose a Text member.
            lstVariable.DisplayMember = "Text"
            cboWindow.DisplayMember = "Text"
            cboStorage.DisplayMember = "Text"
            lstRow.DisplayMember = "Text"
            lstColumn.DisplayMember = "Text"
            lstRowSupp.DisplayMember = "Text"
            lstColumnSupp.DisplayMember = "Text"
            lstVariableMain.DisplayMember = "Text"
            lstVariableSupp.DisplayMember = "Text"
            lstRowType.DisplayMember = "Text"

            Dim clbCheckList As System.Windows.Forms.CheckedListBox

            m_ShowLabelCheckedListBox = New System.Windows.Forms.CheckedListBox
            m_SavePalCheckedListBox = New System.Windows.Forms.CheckedListBox
            m_SaveStdCheckedListBox = New System.Windows.Forms.CheckedListBox
            m_PlotSymCheckedListBox = New System.Windows.Forms.CheckedListBox
            m_PlotAsymRowCheckedListBox = New System.Windows.Forms.CheckedListBox
            m_PlotAsymColumnCheckedListBox = New System.Windows.Forms.CheckedListBox

            ' The width follows ddbPointLabel so the panel lines up with its button. The second
            ' Add argument sets the initial check: row labels start unchecked, and the other three
            ' label kinds start checked.
            clbCheckList = m_ShowLabelCheckedListBox
            With clbCheckList
                .Size = New System.Drawing.Size(ddbPointLabel.Size.Width, 64)
                .CheckOnClick = True
                With .Items
                    .Add(mainres.GetString("multivariate.plot.rowlabel"), False)
                    .Add(mainres.GetString("multivariate.plot.columnlabel"), True)
                    .Add(mainres.GetString("multivariate.plot.rowsupplabel"), True)
                    .Add(mainres.GetString("multivariate.plot.columnsupplabel"), True)
                End With
            End With
            clbCheckList = Nothing


            ' Items added without a check state start unchecked, so the symmetric plot list begins
            ' with nothing selected.
            clbCheckList = m_PlotSymCheckedListBox
            With clbCheckList
                .Size = New System.Drawing.Size(208, 64)
                .CheckOnClick = True
                With .Items
                    .Add(mainres.GetString("multivariate.plot.row.main"))
                    .Add(mainres.GetString("multivariate.plot.column.main"))
                    .Add(mainres.GetString("multivariate.plot.row.supp"))
                    .Add(mainres.GetString("multivariate.plot.column.supp"))
                End With
            End With
            clbCheckList = Nothing

            ' Only the asymmetric row plot starts with both main sets checked; the two
            ' supplementary sets start unchecked.
            clbCheckList = m_PlotAsymRowCheckedListBox
            With clbCheckList
                .Size = New System.Drawing.Size(208, 64)
                .CheckOnClick = True
                With .Items
                    .Add(mainres.GetString("multivariate.plot.row.main"), True)
                    .Add(mainres.GetString("multivariate.plot.column.main"), True)
                    .Add(mainres.GetString("multivariate.plot.row.supp"))
                    .Add(mainres.GetString("multivariate.plot.column.supp"))
                End With
            End With
            clbCheckList = Nothing

            clbCheckList = m_PlotAsymColumnCheckedListBox
            With clbCheckList
                .Size = New System.Drawing.Size(208, 64)
                .CheckOnClick = True
                With .Items
                    .Add(mainres.GetString("multivariate.plot.row.main"))
                    .Add(mainres.GetString("multivariate.plot.column.main"))
                    .Add(mainres.GetString("multivariate.plot.row.supp"))
                    .Add(mainres.GetString("multivariate.plot.column.supp"))
                End With
            End With
            clbCheckList = Nothing

            ' The two save lists use a different order from the plot lists: row main, row supp,
            ' column main, column supp.
            clbCheckList = m_SavePalCheckedListBox
            With clbCheckList
                .Size = New System.Drawing.Size(208, 64)
                .CheckOnClick = True
                With .Items
                    .Add(mainres.GetString("multivariate.save.row.main"))
                    .Add(mainres.GetString("multivariate.save.row.supp"))
                    .Add(mainres.GetString("multivariate.save.column.main"))
                    .Add(mainres.GetString("multivariate.save.column.supp"))
                End With
            End With
            clbCheckList = Nothing

            clbCheckList = m_SaveStdCheckedListBox
            With clbCheckList
                .Size = New System.Drawing.Size(208, 64)
                .CheckOnClick = True
                With .Items
                    .Add(mainres.GetString("multivariate.save.row.main"))
                    .Add(mainres.GetString("multivariate.save.row.supp"))
                    .Add(mainres.GetString("multivariate.save.column.main"))
                    .Add(mainres.GetString("multivariate.save.column.supp"))
                End With
            End With
            clbCheckList = Nothing


            ' All seven drop-down buttons point at the same popup container, pccStat.
            ddbPointLabel.PopupItem = pccStat
            ddbPlotAsymColumn.PopupItem = pccStat
            ddbPlotAsymRow.PopupItem = pccStat
            ddbPlotSym.PopupItem = pccStat
            ddbSavePrincipalCoord.PopupItem = pccStat
            ddbSaveStandardizedCoord.PopupItem = pccStat
            ddbSuppData.PopupItem = pccStat

            With CType(fMainForm.ActiveMdiChild, frmBook).vspBook.ActiveSheet
                ' Columns are visited in index order, and the loop stops at the first index at or
                ' past NonEmptyColumnCount. With a count of 3, only columns 0, 1 and 2 become
                ' Variable items, whatever lies beyond them.
                For Each colVariable In .Columns
                    If colVariable.Index >= .NonEmptyColumnCount Then Exit For
                    lstVariable.Items.Add(New Variable(colVariable, mySheet))
                Next
            End With
            With lstVariable
                ' On a sheet with no qualifying columns the list stays empty and nothing is
                ' selected, which avoids an out-of-range SetSelected call.
                If .Items.Count > 0 Then .SetSelected(0, True)
            End With
            ' These fill the report-window and storage-book choices that the combo boxes show
            ' through DisplayMember "Text".
            STAT.GetListReport(cboWindow)
            STAT.GetListBook(cboStorage)
        Catch ex As Exception
            ' Errors are reported rather than rethrown, so the form still opens, possibly with
            ' only some controls set up.
            SetMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the dialog without reading any of the selections.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

End Class
