' Lets the user pick one table from a caller-supplied list. The caller fills Tables before showing
' the form, Load copies it into the list box, and OK or a double-click stores the chosen index and
' name and closes with OK. Cancel closes without setting them.
Imports VST = GaldaNex
Public Class frmDataBaseTable

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private localres As New Resources.ResourceManager(GetType(frmDataBaseTable))

#Region "Functions and Sub-routines"
    ''' <summary>
    ''' With nothing selected, it warns, refocuses the list and keeps the dialog open.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstTable.DoubleClick, cmdOK.Click

        With Me.lstTable
            If .SelectedIndex = -1 Then
                MsgBox(VST.mainres.GetString("item.one.atleast"), MsgBoxStyle.Critical)
                .Focus()
                Exit Sub
            End If
            TableIndex = .SelectedIndex
            TableName = .SelectedItem.ToString
        End With


        ' An OK result signals that TableName and TableIndex hold the selection.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub frmDataBaseTable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Tables must be assigned before Load runs.
        For Each strTable As String In Tables
            Me.lstTable.Items.Add(strTable)
        Next
    End Sub

#End Region

#Region "Declarations"
    Public TableName As String
    Public TableIndex As Integer
    Public Tables() As String
#End Region
    Private m_HelpTopic As String = "FileImport.html"
    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Handled stops the default help processing.
        hlpevent.Handled = True
        ShowHelpTopic(Me, m_HelpTopic)
    End Sub
End Class
