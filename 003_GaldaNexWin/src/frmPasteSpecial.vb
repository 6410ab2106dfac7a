' Lets the user pick how clipboard contents should be pasted into a FarPoint Spread sheet. The
' caller shows the form and, once DialogResult is OK, reads PasteOptions and IncludeHeader, which
' are computed from the controls at that moment. The OK button and double-clicks on the option
' buttons both accept the dialog.
Imports FarPoint.Win.Spread

Public Class frmPasteSpecial
    Inherits System.Windows.Forms.Form

    Private localres As New System.Resources.ResourceManager(GetType(frmPasteSpecial))
    Private m_Loading As Boolean = True
    Private m_HelpTopic As String = "index.html"

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Public ReadOnly Property IncludeHeader() As Boolean
        Get
            Return chkIncludeHeader.Checked
        End Get
    End Property

    ''' <summary>
    ''' Maps whichever option button is checked to its Spread paste mode. If none is checked, the
    ''' assertion fires in debug builds and the property returns the enum's default value.
    ''' </summary>
    Public ReadOnly Property PasteOptions() As ClipboardPasteOptions
        Get
            If rdbPasteAll.Checked Then
                Return ClipboardPasteOptions.All
            ElseIf rdbPasteAsLink.Checked Then
                Return ClipboardPasteOptions.AsLink
            ElseIf rdbPasteAsText.Checked Then
                Return ClipboardPasteOptions.AsString
            ElseIf rdbPasteFormats.Checked Then
                Return ClipboardPasteOptions.Formatting
            ElseIf rdbPasteFormulas.Checked Then
                Return ClipboardPasteOptions.Formulas
            ElseIf rdbPasteValues.Checked Then
                Return ClipboardPasteOptions.Values
            Else
                Debug.Assert(False)
            End If
        End Get
    End Property

#End Region

    Private Sub frmPasteSpecial_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        m_Loading = False
    End Sub

    ''' <summary>
    ''' Closing without setting DialogResult leaves a modal caller with Cancel, so the chosen
    ''' options are ignored.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click, _
    rdbPasteAll.DoubleClick, _
    rdbPasteValues.DoubleClick, _
    rdbPasteFormats.DoubleClick, _
    rdbPasteAsLink.DoubleClick
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub rdbPasteAll_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rdbPasteAll.MouseDown, _
    rdbPasteAsLink.MouseDown, _
    rdbPasteAsText.MouseDown, _
    rdbPasteFormats.MouseDown, _
    rdbPasteFormulas.MouseDown, _
    rdbPasteValues.MouseDown
        ' A two-click mouse-down on any of the six option buttons accepts the dialog, even those
        ' not listed in the DoubleClick handlers above.
        If e.Clicks = 2 Then
            cmdOK_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Marking the event handled keeps the request from bubbling to the parent form, so only
        ' this dialog's help topic opens.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub
End Class
