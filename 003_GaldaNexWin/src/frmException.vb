' Shows a caught exception in a dialog. The constructor stores the exception, and Load fills the
' summary label and the detail box from it and plays the current user's error sound. The buttons
' resize the detail area, send the detail text by mail, or close the form. On closing, a checked
' reset box deletes the settings key and templates folder.
Imports System.ComponentModel

Partial Public Class frmException

    Private m_bShowDetails As Boolean
    Private m_ex As Exception
    Private m_HelpTopic As String = "index.html"

    Public Sub New(ByVal ex As Exception)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        m_ex = ex
    End Sub

    Private Sub frmException_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sExceptionMessage As String
        ' Populate the edit box with the system details and exception information
        sExceptionMessage = "********** Exception Message **********" + ControlChars.CrLf
        ' ToString adds the exception type, stack trace and any inner exceptions to the message,
        ' so the box holds more than the label.
        sExceptionMessage = sExceptionMessage + m_ex.ToString()
        txtException.Text = sExceptionMessage
        ' Use the original exception object here so you get the correct message.
        lblException.Text = m_ex.Message

        ' Play system sound
        Dim sSystemSoundFile As String
        Dim nSoundType As Integer
        Try
            ' If the key is missing, OpenSubKey returns Nothing and GetValue throws; the Catch
            ' turns that into an empty file name.
            Using RegKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("AppEvents\Schemes\Apps\.Default\SystemHand\.Current")
            sSystemSoundFile = RegKey.GetValue("", "")
            ' A registered sound path that no longer exists is also treated as no file.
            If Not System.IO.File.Exists(sSystemSoundFile) Then sSystemSoundFile = ""
            End Using
        Catch
            sSystemSoundFile = ""
        End Try
        nSoundType = 1
        PlaySound(sSystemSoundFile, nSoundType, 3)


    End Sub


    Private Sub cmdQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdQuit.Click
        Me.Close()
    End Sub

    Private Sub cmdContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdContinue.Click
        Me.Close()
    End Sub

    Private Sub cmdDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDetail.Click
        ' Each click flips the state, switching between the expanded height 356 and the collapsed
        ' height 172.
        m_bShowDetails = Not m_bShowDetails
        If m_bShowDetails Then
            Me.Height = 356
            cmdDetail.Text = "&Less <<"
        Else
            Me.Height = 172
            cmdDetail.Text = "&More >>"
        End If
    End Sub

    Private Sub cmdSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSend.Click
        ' Replace the unprintable string \r\n with %0d
        ' Send the message.
        OpenAddress("mailto:support@vendor.example?subject=Error Repport&body=" + Replace(txtException.Text, ControlChars.CrLf, "%0d"))
    End Sub

    Private Sub frmException_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles MyBase.Closing
        ' Any failure during the reset is swallowed so the form still closes. GetOptions runs
        ' last, after the key and folder are gone.
        If Me.chkReset.Checked Then
            Try
                VSTRootKey.DeleteSubKeyTree(VSTSectionKey)
                System.IO.Directory.Delete(TemplatesFolder, True)
                GetOptions()
            Catch ex As Exception

            End Try
        End If

    End Sub

    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Setting Handled stops the request from reaching parent controls, so only this form's
        ' topic opens.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub
End Class
