' Stands in for AxMSMAPI.AxMAPISession and AxMSMAPI.AxMAPIMessages, the Windows Forms wrappers of
' the MAPI ActiveX controls (MSMAPI32.OCX) that hand a message to the user's mail client.
' There is no mail client here: Send writes each message (recipients, subject, text, attachments)
' as a MIME .eml file, marked "X-Unsent: 1" so a mail program opens it as a draft, into the outbox
' folder. The outbox is the folder named by the environment variable GALDANEX_OUTBOX, or else
' "GaldaNexOutbox" in the user's temporary folder (Path.GetTempPath()). Send(True) opens no editor.
' The address book (CtlShow) shows no dialog: it returns the recipients already on the
' message. Failures throw a COMException whose HRESULT carries the MAPI error number (3200x) so
' that Visual Basic's Err.Number reads it.
Imports System.IO
Imports System.Text

Namespace AxMSMAPI

    Friend Module MAPIError
        ''' <summary>A failed MAPI call: Visual Basic reads the HRESULT &H800A0000 + n of a COMException as Err.Number n.</summary>
        Friend Function MAPIException(ByVal Number As Integer, ByVal Message As String) As System.Runtime.InteropServices.COMException
            Return New System.Runtime.InteropServices.COMException(Message, &H800A0000 Or Number)
        End Function
    End Module

    ''' <summary>Logon to the mail system: a session number for AxMAPIMessages.</summary>
    Public Class AxMAPISession
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Private Shared s_LastSession As Integer
        Private m_SessionID As Integer

        <System.ComponentModel.Browsable(False)> Public Property OcxState() As AxHost.State
        Public Property DownLoadMail() As Boolean = True
        Public Property NewSession() As Boolean

        ''' <summary>The outbox folder: GALDANEX_OUTBOX, else %TEMP%/GaldaNexOutbox.</summary>
        Public Shared ReadOnly Property OutboxFolder() As String
            Get
                Dim folder As String = Environment.GetEnvironmentVariable("GALDANEX_OUTBOX")
                If String.IsNullOrEmpty(folder) Then folder = Path.Combine(Path.GetTempPath(), "GaldaNexOutbox")
                Return folder
            End Get
        End Property

        <System.ComponentModel.Browsable(False)> Public ReadOnly Property SessionID() As Integer
            Get
                Return m_SessionID
            End Get
        End Property

        Public Sub SignOn()
            If m_SessionID <> 0 AndAlso Not NewSession Then Throw MAPIException(32050, "Logon failure: valid session ID already exists")
            Try
                Directory.CreateDirectory(OutboxFolder)
            Catch ex As Exception
                Throw MAPIException(32003, "Login has failed: " & ex.Message)
            End Try
            m_SessionID = System.Threading.Interlocked.Increment(s_LastSession)
        End Sub

        Public Sub SignOff()
            m_SessionID = 0
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The compose buffer of one message; Send writes it to the outbox.</summary>
    Public Class AxMAPIMessages
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Private Class Recip
            Public Address As String = ""
            Public DisplayName As String = ""
            Public Type As Integer = 1
        End Class

        Private m_Recips As New List(Of Recip)
        Private m_Attachments As New List(Of String)
        Private m_RecipIndex As Integer
        Private m_AttachmentIndex As Integer

        <System.ComponentModel.Browsable(False)> Public Property OcxState() As AxHost.State
        Public Property SessionID() As Integer
        Public Property MsgSubject() As String = ""
        Public Property MsgNoteText() As String = ""
        Public Property AddressEditFieldCount() As Short = 1
        Public Property AttachmentType() As Integer

        Private Sub CheckSession()
            If SessionID = 0 Then Throw MAPIException(32053, "MAPI Failure: valid session ID does not exist")
        End Sub

        Public Sub Compose()
            CheckSession()
            m_Recips.Clear()
            m_Attachments.Clear()
            MsgSubject = ""
            MsgNoteText = ""
            m_RecipIndex = 0
            m_AttachmentIndex = 0
        End Sub

        ' The recipient at RecipIndex; setting a property on the index just past the end adds one.
        Private Function CurrentRecip() As Recip
            If m_RecipIndex < 0 OrElse m_RecipIndex > m_Recips.Count Then Throw MAPIException(32025, "Invalid Recipients")
            If m_RecipIndex = m_Recips.Count Then m_Recips.Add(New Recip)
            Return m_Recips(m_RecipIndex)
        End Function

        Public Property RecipIndex() As Integer
            Get
                Return m_RecipIndex
            End Get
            Set(ByVal Value As Integer)
                m_RecipIndex = Value
            End Set
        End Property

        Public ReadOnly Property RecipCount() As Integer
            Get
                Return m_Recips.Count
            End Get
        End Property

        Public Property RecipAddress() As String
            Get
                Return CurrentRecip().Address
            End Get
            Set(ByVal Value As String)
                CurrentRecip().Address = If(Value, "")
            End Set
        End Property

        Public Property RecipDisplayName() As String
            Get
                Return CurrentRecip().DisplayName
            End Get
            Set(ByVal Value As String)
                CurrentRecip().DisplayName = If(Value, "")
            End Set
        End Property

        ''' <summary>1 To, 2 Cc, 3 Bcc.</summary>
        Public Property RecipType() As Integer
            Get
                Return CurrentRecip().Type
            End Get
            Set(ByVal Value As Integer)
                If Value < 1 OrElse Value > 3 Then Throw MAPIException(32015, "Invalid recipient type")
                CurrentRecip().Type = Value
            End Set
        End Property

        ''' <summary>Checks the address of the current recipient; a missing display name becomes the address.</summary>
        Public Sub ResolveName()
            Dim r As Recip = CurrentRecip()
            Dim address As String = r.Address.Trim()
            If address.StartsWith("SMTP:", StringComparison.OrdinalIgnoreCase) Then address = address.Substring(5)
            If address = "" AndAlso r.DisplayName.Contains("@") Then address = r.DisplayName.Trim()
            If address = "" OrElse Not address.Contains("@") OrElse address.Contains(" ") Then
                Throw MAPIException(32014, "Unknown recipient: " & r.Address)
            End If
            r.Address = address
            If r.DisplayName = "" Then r.DisplayName = address
        End Sub

        Public Property AttachmentIndex() As Integer
            Get
                Return m_AttachmentIndex
            End Get
            Set(ByVal Value As Integer)
                If Value < 0 OrElse Value > m_Attachments.Count Then Throw MAPIException(32058, "Cannot perform action, no attachments")
                m_AttachmentIndex = Value
            End Set
        End Property

        Public Property AttachmentPathName() As String
            Get
                Return If(m_AttachmentIndex < m_Attachments.Count, m_Attachments(m_AttachmentIndex), "")
            End Get
            Set(ByVal Value As String)
                If m_AttachmentIndex = m_Attachments.Count Then m_Attachments.Add(Value) Else m_Attachments(m_AttachmentIndex) = Value
            End Set
        End Property

        ''' <summary>The address book: no dialog here, the recipients on the message stay as they are.</summary>
        Public Sub CtlShow(ByVal ShowDetails As Boolean)
            CheckSession()
        End Sub

        ''' <summary>Writes the compose buffer as an .eml file into the outbox; no editor is shown.</summary>
        Public Sub Send(Optional ByVal vDialog As Boolean = False)
            CheckSession()
            For Each file As String In m_Attachments
                If Not IO.File.Exists(file) Then Throw MAPIException(32011, "Attachment not found: " & file)
            Next
            Dim boundary As String = "----=_GaldaNex_" & Guid.NewGuid().ToString("N")
            Dim sb As New StringBuilder
            sb.Append("X-Unsent: 1").Append(vbCrLf)
            sb.Append("From: ").Append(Address(Environment.UserName, Environment.UserName & "@localhost")).Append(vbCrLf)
            For t As Integer = 1 To 3
                Dim kind As Integer = t
                Dim list As String = String.Join("," & vbCrLf & " ", m_Recips.Where(Function(r) r.Type = kind).Select(Function(r) Address(r.DisplayName, r.Address)).ToArray())
                If list <> "" Then sb.Append(Choose(t, "To", "Cc", "Bcc")).Append(": ").Append(list).Append(vbCrLf)
            Next
            sb.Append("Subject: ").Append(Encode(MsgSubject)).Append(vbCrLf)
            sb.Append("Date: ").Append(DateTime.Now.ToString("ddd, dd MMM yyyy HH:mm:ss ", Globalization.CultureInfo.InvariantCulture)).Append(DateTime.Now.ToString("zzz").Replace(":", "")).Append(vbCrLf)
            sb.Append("MIME-Version: 1.0").Append(vbCrLf)
            If m_Attachments.Count > 0 Then
                sb.Append("Content-Type: multipart/mixed; boundary=""").Append(boundary).Append("""").Append(vbCrLf).Append(vbCrLf)
                sb.Append("--").Append(boundary).Append(vbCrLf)
            End If
            sb.Append("Content-Type: text/plain; charset=utf-8").Append(vbCrLf)
            sb.Append("Content-Transfer-Encoding: base64").Append(vbCrLf).Append(vbCrLf)
            sb.Append(Base64(Encoding.UTF8.GetBytes(If(MsgNoteText, ""))))
            For Each file As String In m_Attachments
                Dim name As String = Encode(Path.GetFileName(file))
                sb.Append("--").Append(boundary).Append(vbCrLf)
                sb.Append("Content-Type: application/octet-stream; name=""").Append(name).Append("""").Append(vbCrLf)
                sb.Append("Content-Transfer-Encoding: base64").Append(vbCrLf)
                sb.Append("Content-Disposition: attachment; filename=""").Append(name).Append("""").Append(vbCrLf).Append(vbCrLf)
                sb.Append(Base64(IO.File.ReadAllBytes(file)))
            Next
            If m_Attachments.Count > 0 Then sb.Append("--").Append(boundary).Append("--").Append(vbCrLf)
            Try
                Dim folder As String = AxMAPISession.OutboxFolder
                Directory.CreateDirectory(folder)
                Dim target As String = Path.Combine(folder, DateTime.Now.ToString("yyyyMMdd-HHmmss-fff") & "-" & Guid.NewGuid().ToString("N").Substring(0, 8) & ".eml")
                IO.File.WriteAllText(target, sb.ToString(), New UTF8Encoding(False))
            Catch ex As Exception
                Throw MAPIException(32004, "Disk is full: " & ex.Message)
            End Try
        End Sub

        Private Shared Function Address(ByVal name As String, ByVal mail As String) As String
            If String.IsNullOrEmpty(name) OrElse name = mail Then Return "<" & mail & ">"
            Return Encode(name) & " <" & mail & ">"
        End Function

        ' Header text: as it is when plain ASCII, else an RFC 2047 encoded word.
        Private Shared Function Encode(ByVal text As String) As String
            If text Is Nothing Then Return ""
            If text.All(Function(c) AscW(c) >= 32 AndAlso AscW(c) < 127 AndAlso c <> """"c) Then Return text
            Return "=?utf-8?B?" & Convert.ToBase64String(Encoding.UTF8.GetBytes(text)) & "?="
        End Function

        Private Shared Function Base64(ByVal data As Byte()) As String
            Dim s As String = Convert.ToBase64String(data, Base64FormattingOptions.InsertLineBreaks)
            Return s & If(s = "", "", vbCrLf)
        End Function

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
