' Program start: Sub Main of module VST (Partial, beside VST.vb, whose Private PrevInstance and
' AppFolderName it uses). Sets the VST globals the code reads, shows the splash, creates the main
' window, reads the options and runs the message loop; unhandled exceptions go to frmException.
Imports System.Globalization
Imports System.Threading

Partial Module VST

    Public Sub Main()
        If Not Startup() Then Exit Sub
        Application.Run(fMainForm)

        If mainlog IsNot Nothing Then
            Try
                mainlog.WriteLine("**** End of Job ****")
                mainlog.Close()
            Catch
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Everything Main does before the message loop; False when the program must not go on.
    ''' </summary>
    Public Function Startup() As Boolean
        Application.EnableVisualStyles()
        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.CatchException)
        AddHandler Application.ThreadException, AddressOf Application_ThreadException

        VSTSectionKey = "Software\" & Application.CompanyName & "\" & Application.ProductName
        AppFolderName = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), Application.ProductName)
        TemplatesFolder = IO.Path.Combine(AppFolderName, "Templates")
        IO.Directory.CreateDirectory(TemplatesFolder)
        logfile = IO.Path.Combine(AppFolderName, Application.ProductName & ".log")

        ' The culture chosen in Options (saved by STAT.SetOptions) applies before any form exists.
        Try
            Dim GenKey As Microsoft.Win32.RegistryKey = VSTRootKey.CreateSubKey(VSTSectionKey & "\General")
            Dim sCulture As String = CStr(GenKey.GetValue("UserCulture", ""))
            Dim sLanguage As String = CStr(GenKey.GetValue("UserLanguage", ""))
            If sCulture <> "" Then Thread.CurrentThread.CurrentCulture = New CultureInfo(sCulture)
            If sLanguage <> "" Then Thread.CurrentThread.CurrentUICulture = New CultureInfo(sLanguage)
        Catch ex As Exception
            MessageBeforeMainFormStart = ex.Message
        End Try
        With MySystem
            .Culture = Thread.CurrentThread.CurrentCulture
            .UICulture = Thread.CurrentThread.CurrentUICulture
            .NeutralCulture = If(.UICulture.Name.Length >= 2, .UICulture.Name.Substring(0, 2).ToLower, "en")
            .IsWindows9X = Environment.OSVersion.Platform = PlatformID.Win32Windows
            .IsWindowsXP = Environment.OSVersion.Platform = PlatformID.Win32NT AndAlso Environment.OSVersion.Version >= New Version(5, 1)
        End With
        CurrentHelpEngine = HelpEngine.Help1x
        CurrentHelpFile = Application.StartupPath & "\Help\vst" & MySystem.NeutralCulture & ".chm"

        If PrevInstance() Then
            MsgBox(Application.ProductName & " is already running.", MsgBoxStyle.Exclamation)
            Return False
        End If

        fSplash = New frmSplash
        fSplash.Show()
        fSplash.Refresh()

        Try
            VSTElements = New Elements
            FindOption.alMRUFind = New ArrayList
            FindOption.alMRUReplace = New ArrayList
            fFindForm = New frmFind
            ' SetMessage writes into the main window, so it exists before the options are read.
            fMainForm = New frmMain
            GetOptions()
            mainlog = New IO.StreamWriter(logfile, optAppend2Log)
            mainlog.AutoFlush = True
            mainlog.WriteLine("**** Start of Job **** " & Now.ToString)
        Catch ex As Exception
            fSplash.Hide()
            Dim fex As New frmException(ex)
            fex.ShowDialog()
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Unhandled exceptions of the message loop: frmException shows them; Quit ends the program
    ''' (the main window's Closing still saves layouts and asks for unsaved documents).
    ''' </summary>
    Private Sub Application_ThreadException(ByVal sender As Object, ByVal e As ThreadExceptionEventArgs)
        If Not ShowException AndAlso fMainForm IsNot Nothing Then
            SetMessage(e.Exception)
            Exit Sub
        End If
        If fSplash IsNot Nothing Then fSplash.Hide()
        ' Disposed once its modal loop is over: Mono ends that loop only while the dialog still exists.
        Using fex As New frmException(e.Exception)
            If fex.ShowDialog() = DialogResult.Cancel Then Application.Exit()
        End Using
    End Sub

End Module
