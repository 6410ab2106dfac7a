' A dialog that asks for a new sheet name and a clipboard paste mode. The OK handler trims and
' checks the name against the sheets of Book, stores the chosen paste mode in a public field and
' closes with an OK result. Book must be set before OK is pressed, since the duplicate check reads
' it.
Option Strict Off
Option Explicit On 

Imports FarPoint.Win.Spread
Imports FarPoint.Win

Public Class frmSheetPaste
    Inherits System.Windows.Forms.Form
    Dim localres As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSheetPaste)) 'Local resource manager
    Private m_HelpTopic As String = "index.html"

    ''' <summary>
    ''' This keeps 0 if no paste radio button is checked when OK is pressed.
    ''' </summary>
    Public PasteOption As ClipboardPasteOptions = 0
    Public SheetName As String
    Public Book As frmBook
    Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        SheetName = txtSheetName.Text.Trim
        ' The duplicate check runs before the empty check. Either failure refocuses the box and
        ' leaves the dialog open.
        If STAT.SheetNameDuplicated(Book, SheetName) Then
            MsgBox(mainres.GetString("sheet.name.duplicate"), MsgBoxStyle.Exclamation)
            txtSheetName.Focus()
            Exit Sub
        ElseIf SheetName = "" Then
            MsgBox(mainres.GetString("object.name.bad"), MsgBoxStyle.Exclamation)
            txtSheetName.Focus()
            Exit Sub
        End If

        If rdbPasteAll.Checked Then
            PasteOption = ClipboardPasteOptions.All
        ElseIf rdbPasteAsText.Checked Then
            PasteOption = ClipboardPasteOptions.AsString
        ElseIf rdbPasteFormats.Checked Then
            PasteOption = ClipboardPasteOptions.Formatting
        ElseIf rdbPasteFormulas.Checked Then
            PasteOption = ClipboardPasteOptions.Formulas
        ElseIf rdbPasteValues.Checked Then
            PasteOption = ClipboardPasteOptions.Values
        End If
        ' The OK result marks acceptance. Cancel only closes the form.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub txtSheetName_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSheetName.GotFocus
        With txtSheetName
            ' This selects all the text whenever the box gains focus, including after a failed
            ' check refocuses it.
            .SelectionStart = 0
            .SelectionLength = .TextLength
        End With
    End Sub
    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Marking the event handled stops it reaching parent handlers.
        hlpevent.Handled = True
        ShowHelpTopic(Me, m_HelpTopic)
    End Sub
End Class
