' Splash window shown while the program starts (VST.Main) and while the last session's files are
' reopened (frmMain.tabMDIManager_RestoreTab writes into lblLoading); hidden during the evaluation
' notice and at the end of frmMain_Load.
Public Class frmSplash

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        lblVersion.Text = "Version " & Application.ProductVersion
    End Sub

    ''' <summary>
    ''' Under Mono a refresh paints the form alone; its labels, windows of their own, are painted
    ''' only by the message loop, which has not run yet while the program starts.
    ''' </summary>
    Public Overrides Sub Refresh()
        MyBase.Refresh()
        Application.DoEvents()
    End Sub

End Class
