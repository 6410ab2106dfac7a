' A modal dialog that either collects delimited-text options (header inclusion, formatting, column
' and row delimiters) or lets the user pick a sheet name from a list. The caller sets
' mShowSheetTab before showing the form, and Load then removes whichever tab page is not needed.
' Pressing OK copies the visible controls into the public fields, sets the dialog result to OK and
' closes, so the caller should read those fields only after an OK result. Cancel closes the form
' without touching the fields.
Option Strict Off
Option Explicit On
Imports FarPoint.Win.Spread.Model
Public Class frmCustomFileOption : Inherits System.Windows.Forms.Form
    Private localres As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCustomFileOption))
    'help topic
    Private m_HelpTopic As String = "FileOpen.html"
    'public variable
    Public mUnformatted As Boolean = False
    Public mIncludeHeaders As IncludeHeaders = IncludeHeaders.None
    ''' <summary>
    ''' These defaults survive OK whenever no row or column delimiter option is checked, because the
    ''' matching Else-less chains below leave the field unchanged.
    ''' </summary>
    Public mRowDelimiter As String = vbCrLf
    Public mColumnDelimiter As String = vbTab
    ''' <summary>
    ''' Nothing in this form assigns it, so it keeps whatever value the caller gives it.
    ''' </summary>
    Public mCellDelimiter As String

    Public mSaveRange As Boolean
    'shows the sheet tab page instead of the option tab page
    Public mShowSheetTab As Boolean
    Public mSheetName As String

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If mShowSheetTab Then
            ' In sheet mode only mSheetName is updated, and every option field keeps its prior
            ' value.
            mSheetName = lstSheet.SelectedItem.ToString
        Else
            mUnformatted = chkUnformattedData.Checked
            ' The two checkboxes map to the custom-only header values; for example, column checked
            ' and row unchecked yields ColumnHeadersCustomOnly.
            If chkIncludeColumnHeaders.Checked And chkIncludeRowHeaders.Checked Then
                mIncludeHeaders = IncludeHeaders.BothCustomOnly
            ElseIf chkIncludeColumnHeaders.Checked Then
                mIncludeHeaders = IncludeHeaders.ColumnHeadersCustomOnly
            ElseIf chkIncludeRowHeaders.Checked Then
                mIncludeHeaders = IncludeHeaders.RowHeadersCustomOnly
            Else
                mIncludeHeaders = IncludeHeaders.None
            End If

            If rdbColumnDelimiterComma.Checked Then
                mColumnDelimiter = ","
            ElseIf rdbColumnDelimiterOther.Checked Then
                ' The text box value is taken as typed, so it may be empty or longer than one
                ' character.
                mColumnDelimiter = txtColumnDelimiter.Text
            ElseIf rdbColumnDelimiterSemicolon.Checked Then
                mColumnDelimiter = ";"
            ElseIf rdbColumnDelimiterSpace.Checked Then
                mColumnDelimiter = " "
            ElseIf rdbColumnDelimiterTab.Checked Then
                mColumnDelimiter = vbTab
            End If

            If rdbRowDelimiterCR.Checked Then
                mRowDelimiter = vbCr
            ElseIf rdbRowDelimiterCRLF.Checked Then
                mRowDelimiter = vbCrLf
            ElseIf rdbRowDelimiterLF.Checked Then
                mRowDelimiter = vbLf
            ElseIf rdbRowDelimiterOther.Checked Then
                mRowDelimiter = txtRowDelimiter.Text
            ElseIf rdbRowDelimiterSemicolon.Checked Then
                mRowDelimiter = ";"
            End If

        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub optColumnDelimiterOther_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbColumnDelimiterOther.Click
        txtColumnDelimiter.Focus()
    End Sub

    Private Sub optRowDelimiterOther_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbRowDelimiterOther.Click
        txtRowDelimiter.Focus()
    End Sub

    Private Sub frmCustomFileOption_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With no active child window the layout step is skipped, but the unneeded tab page is
        ' still removed.
        If TypeOf VST.fMainForm.ActiveMdiChild Is frmBook Then
            ' The type test guards the cast, and the same test before ResumeLayout keeps the
            ' suspend and resume calls paired.
            CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.SuspendLayout()
        End If
        'remove the tab page that is not needed
        If mShowSheetTab Then
            ' The sheet page is selected first: Mono leaves the page that takes the removed
            ' selected page's place hidden.
            tabOptions.SelectedTab = tbpSheet
            tabOptions.TabPages.Remove(tbpOption)
        Else
            tabOptions.TabPages.Remove(tbpSheet)
        End If
        If TypeOf VST.fMainForm.ActiveMdiChild Is frmBook Then
            CType(VST.fMainForm.ActiveMdiChild, frmBook).vspBook.ResumeLayout()
        End If
    End Sub

    Private Sub lstSheet_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSheet.DoubleClick
        ' cmdOK_Click ignores its arguments, so passing Nothing is enough to run the same OK path.
        cmdOK_Click(Nothing, Nothing)
    End Sub

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Marking the event handled stops the default help processing, so only the fixed help
        ' topic is shown.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub
End Class
