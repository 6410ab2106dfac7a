''' <summary>
''' Wraps the MAPI session and messages controls hosted on frmEmailMAPI so that a caller can send a
''' message or pick recipients from the address book. A Message holds a subject, text, a Recipients
''' list and attachment paths. Send and ShowAddressBook each create a fresh form, sign on, copy the
''' session ID into the messages control, work through the compose buffer by index, and sign off in
''' Finally. Any exception in those steps is rethrown as EmailException, carrying Err.Number cast to
''' MAPIErrorMessages, which GetDescription turns into readable text.
''' </summary>
Public Module VST
    ''' <summary>
    ''' ShowAddressBook casts these values to Short and writes them to AddressEditFieldCount, with
    ''' mapEditDefault (1) as its default, so the numbers are the ones the control receives.
    ''' </summary>
    Public Enum AddressEditField
        mapEditNo = 0
        mapEditDefault = 1
        mapToCC = 2
        mapToCCBCC = 3
        mapSupported = 4
    End Enum

    ''' <summary>
    ''' Codes fall in two blocks, 32000 to 32026 and 32050 to 32058. EmailException casts a raw
    ''' error number into this type without checking it, so ErrorID can hold a value outside both
    ''' blocks.
    ''' </summary>
    Public Enum MAPIErrorMessages
        mapSuccessSuccess = 32000
        mapUserAbort = 32001
        mapFailure = 32002
        mapLoginFail = 32003
        mapDiskFull = 32004
        mapInsufficientMem = 32005
        mapAccessDenied = 32006
        mapGeneralFailure = 32007
        mapTooManySessions = 32008
        mapTooManyFiles = 32009
        mapTooManyRecipients = 32010
        mapAttachmentNotFound = 32011
        mapAttachmentOpenFailure = 32012
        mapAttachmentWriteFailure = 32013
        mapUnknownRecipient = 32014
        mapBadRecipType = 32015
        mapNoMessages = 32016
        mapInvalidMessage = 32017
        mapTextTooLarge = 32018
        mapInvalidSession = 32019
        mapTypeNotSupported = 32020
        mapAmbiguousRecipient = 32021
        mapMessageInUse = 32022
        mapNetworkFailure = 32023
        mapInvalidEditFields = 32024
        mapInvalidRecips = 32025
        mapNotSupported = 32026
        mapSessionExist = 32050
        mapInvalidBuffer = 32051
        mapInvalidReadBufferAction = 32052
        mapNoSession = 32053
        mapInvalidRecipient = 32054
        mapInvalidComposeBufferAction = 32055
        mapControlFailure = 32056
        mapNoRecipients = 32057
        mapNoAttachment = 32058
    End Enum

    ''' <summary>
    ''' Send writes these values to the control's RecipType unchanged, and ShowAddressBook casts the
    ''' control's RecipType back into this type.
    ''' </summary>
    Public Enum RecipientType
        mapToList = 1
        mapCcList = 2
        mapBccList = 3
    End Enum

    ''' <summary>
    ''' Maps each listed code to fixed text. A value with no matching Case falls through the Select,
    ''' so the function returns Nothing, for example for an ErrorID of 0.
    ''' </summary>
    Public Function GetDescription(ByVal Id As MAPIErrorMessages) As String
        Select Case Id
            Case MAPIErrorMessages.mapSuccessSuccess
                Return "Action returned successfully"
            Case MAPIErrorMessages.mapUserAbort
                Return "User canceled process"
            Case MAPIErrorMessages.mapFailure
                Return "Unspecified failure has occurred"
            Case MAPIErrorMessages.mapLoginFail
                Return "Login has failed"
            Case MAPIErrorMessages.mapDiskFull
                Return "Disk is full"
            Case MAPIErrorMessages.mapInsufficientMem
                Return "Insufficient memory"
            Case MAPIErrorMessages.mapAccessDenied
                Return "Access denied."
            Case MAPIErrorMessages.mapGeneralFailure
                Return "General Failure."
            Case MAPIErrorMessages.mapTooManySessions
                Return "Too many sessions"
            Case MAPIErrorMessages.mapTooManyFiles
                Return "Too many files"
            Case MAPIErrorMessages.mapTooManyRecipients
                Return "Too many recipients"
            Case MAPIErrorMessages.mapAttachmentNotFound
                Return "Attachment not found"
            Case MAPIErrorMessages.mapAttachmentOpenFailure
                Return "Failure on opening attachment"
            Case MAPIErrorMessages.mapAttachmentWriteFailure
                Return "Failure attempting to write an attachment"
            Case MAPIErrorMessages.mapUnknownRecipient
                Return "Unknown recipient"
            Case MAPIErrorMessages.mapBadRecipType
                Return "Invalid recipient type"
            Case MAPIErrorMessages.mapNoMessages
                Return "No messages"
            Case MAPIErrorMessages.mapInvalidMessage
                Return "Invalid message"
            Case MAPIErrorMessages.mapTextTooLarge
                Return "Text is too large"
            Case MAPIErrorMessages.mapInvalidSession
                Return "Invalid session"
            Case MAPIErrorMessages.mapTypeNotSupported
                Return "Type not supported"
            Case MAPIErrorMessages.mapAmbiguousRecipient
                Return "Ambiguous recipient"
            Case MAPIErrorMessages.mapMessageInUse
                Return "Message in use"
            Case MAPIErrorMessages.mapNetworkFailure
                Return "Network failure"
            Case MAPIErrorMessages.mapInvalidEditFields
                Return "Invalid editfields"
            Case MAPIErrorMessages.mapInvalidRecips
                Return "Invalid Recipients"
            Case MAPIErrorMessages.mapNotSupported
                Return "Not supported"
            Case MAPIErrorMessages.mapSessionExist
                Return "Logon failure: valid session ID already exists"
            Case MAPIErrorMessages.mapInvalidBuffer
                Return "Property is read only when not using Compose Buffer. Set MsgIndex = 1"
            Case MAPIErrorMessages.mapInvalidReadBufferAction
                Return "Action only valid for Compose Buffer. Set MsgIndex = 1"
            Case MAPIErrorMessages.mapNoSession
                Return "MAPI Failure: valid session ID does not exist"
            Case MAPIErrorMessages.mapInvalidRecipient
                Return "No originator in the Compose Buffer"
            Case MAPIErrorMessages.mapInvalidComposeBufferAction
                Return "Action not valid for Compose Buffer"
            Case MAPIErrorMessages.mapControlFailure
                Return "Cannot perform action, no messages in list"
            Case MAPIErrorMessages.mapNoRecipients
                Return "Cannot perform action, no recipients"
            Case MAPIErrorMessages.mapNoAttachment
                Return "Cannot perform action, no attachments"
        End Select
    End Function
End Module
''' <summary>
''' Holds one outgoing message. The constructor creates Recipients and Attachments, so Send and
''' ShowAddressBook can iterate or add to them straight away, unless a setter has replaced one with
''' Nothing.
''' </summary>
Public Class Message
    Private m_Attachment As String
    Private m_Text As String
    Private m_Subject As String
    Private m_Sender As String
    Private m_Recipients As Recipients
    ''' <summary>
    ''' Each entry is a file path string, which Send writes to AttachmentPathName.
    ''' </summary>
    Private m_Attachments As ArrayList

    Public Sub New()
        Me.m_Recipients = New Recipients
        Me.m_Attachments = New ArrayList
    End Sub


    Public Property Recipients() As Recipients
        Get
            Return Me.m_Recipients
        End Get
        Set(ByVal Value As Recipients)
            Me.m_Recipients = Value
        End Set
    End Property

    ''' <summary>
    ''' Each call signs on, builds the message and signs off. The Finally runs SignOff, when a session
    ''' exists, even when an earlier step throws.
    ''' </summary>
    Public Function Send() As Boolean
        ' A new form on each call means the controls and their session never outlive one Send.
        Dim frm As frmEmailMAPI = New frmEmailMAPI
        Try
            With frm.MAPISession
                ' SignOn comes before SessionID is copied, because the messages control needs the
                ' session that the sign-on produced.
                .DownLoadMail = False
                .SignOn()
                .NewSession = True
                frm.MAPIMessages.SessionID = .SessionID
            End With
            With frm.MAPIMessages
                ' Compose comes first, so the subject, text, recipients and attachments set after
                ' it are all written into the compose buffer.
                .Compose()
                .MsgSubject = Me.m_Subject
                .MsgNoteText = Me.m_Text

                Dim rec As Recipient
                For Each rec In Me.m_Recipients
                    ' The compose buffer is addressed by index. Setting RecipIndex selects the
                    ' slot that the following RecipAddress and RecipType writes fill, and the
                    ' index is the recipient's position in the list.
                    .RecipIndex = Me.m_Recipients.IndexOf(rec)
                    ' Resolve the full name of the recipient.
                    .RecipAddress = rec.Address
                    .RecipType = rec.Type
                    ' This call sits inside the Try, so any error that ResolveName raises for an
                    ' address surfaces as EmailException before anything is sent.
                    .ResolveName()
                Next rec
                Dim attachment As String
                For Each attachment In Me.Attachments
                    ' Uses the same indexed pattern as the recipients: AttachmentIndex picks the
                    ' slot, then the path and type 0 fill it. The position comes from
                    ' ArrayList.IndexOf on the path string.
                    .AttachmentIndex = Me.Attachments.IndexOf(attachment)
                    .AttachmentPathName = attachment
                    .AttachmentType = 0
                Next attachment

                .Send(True) ' True makes the editors appear. False sends silently.
            End With
            ' True is returned only when every step completes. Any failure throws instead, so
            ' callers never receive False.
            Return True
        Catch ex As System.Exception
            ' Visual Basic fills Err.Number from the caught exception inside this Catch.
            ' EmailException casts that number to MAPIErrorMessages.
            Throw New EmailException(Err.Number, ex)
        Finally
            With frm.MAPISession
                ' Checking SessionID avoids calling SignOff when no session ID is set.
                If .SessionID <> 0 Then .SignOff()
                .NewSession = False
            End With
            ' Disposing the form releases the controls it hosts, after the session has been closed
            ' above.
            frm.Dispose()
        End Try
    End Function


    ''' <summary>
    ''' Optionally seeds slot 0 of a compose buffer with Recipient, then shows the address book with
    ''' EditField as the edit-field count. It copies every recipient the control then holds into
    ''' this message's Recipients and returns that same collection.
    ''' </summary>
    Public Function ShowAddressBook(Optional ByVal Recipient As Recipient = Nothing, Optional ByVal EditField As AddressEditField = AddressEditField.mapEditDefault) As Recipients
        Dim frm As frmEmailMAPI = New frmEmailMAPI
        Dim i As Integer
        Try
            With frm.MAPISession
                .DownLoadMail = False
                .SignOn()
                .NewSession = True
                frm.MAPIMessages.SessionID = .SessionID
            End With
            With frm.MAPIMessages
                .AddressEditFieldCount = CType(EditField, Short)
                ' When Recipient is given, Compose opens a buffer and the recipient's address and
                ' display name fill index 0, so it is among the recipients the control holds when
                ' the dialog opens.
                If Not Recipient Is Nothing Then
                    .Compose()
                    .RecipIndex = 0
                    .RecipAddress = Recipient.Address
                    .RecipDisplayName = Recipient.DisplayName
                End If
                .CtlShow(False)
                ' Results are appended, not substituted. For example, a list with 2 entries and a
                ' dialog that leaves 3 recipients gives 5, and calling the method again adds those
                ' 3 again. When RecipCount is 0 the loop does not run and the list comes back
                ' unchanged.
                For i = 0 To .RecipCount - 1
                    .RecipIndex = i
                    ' Each slot is selected by index, and its address, display name and type are
                    ' read before moving on.
                    Me.m_Recipients.Add(.RecipAddress, .RecipDisplayName, CType(.RecipType, RecipientType))
                Next i
            End With
            ' This is the same object as the Recipients property, so the caller and the message
            ' share one list.
            Return Me.m_Recipients
        Catch ex As System.Exception
            Throw New EmailException(Err.Number, ex)
        Finally
            With frm.MAPISession
                If .SessionID <> 0 Then .SignOff()
                .NewSession = False
            End With
            frm.Dispose()
        End Try
    End Function

    Public Property Sender() As String
        Get
            Return Me.m_Sender
        End Get
        Set(ByVal Value As String)
            Me.m_Sender = Value
        End Set
    End Property
    Public Property Subject() As String
        Get
            Return Me.m_Subject
        End Get
        Set(ByVal Value As String)
            Me.m_Subject = Value
        End Set
    End Property

    Public Property Text() As String
        Get
            Return Me.m_Text
        End Get
        Set(ByVal Value As String)
            Me.m_Text = Value
        End Set
    End Property
    Public Property Attachment() As String
        Get
            Return Me.m_Attachment
        End Get
        Set(ByVal Value As String)
            Me.m_Attachment = Value
        End Set
    End Property
    Public Property Attachments() As ArrayList
        Get
            Return Me.m_Attachments
        End Get
        Set(ByVal Value As ArrayList)
            Me.m_Attachments = Value
        End Set
    End Property
End Class

Public Class Recipient
    Private m_Address As String
    Private m_DisplayName As String
    Private m_Type As RecipientType

    ''' <summary>
    ''' Type defaults to mapToList, so Send places a recipient on the To list when Type is never
    ''' set.
    ''' </summary>
    Public Sub New()
        Me.m_Type = RecipientType.mapToList
    End Sub
    Public Property Type() As RecipientType
        Get
            Return Me.m_Type
        End Get
        Set(ByVal Value As RecipientType)
            Me.m_Type = Value
        End Set
    End Property
    Public Property DisplayName() As String
        Get
            Return Me.m_DisplayName
        End Get
        Set(ByVal Value As String)
            Me.m_DisplayName = Value
        End Set
    End Property

    Public Property Address() As String
        Get
            Return Me.m_Address
        End Get
        Set(ByVal Value As String)
            Me.m_Address = Value
        End Set
    End Property


End Class
''' <summary>
''' Carries the MAPI error code next to the original exception. The original exception's message
''' becomes this exception's message, and the original is kept as InnerException.
''' </summary>
Public Class EmailException
    Inherits SystemException
    ''' <summary>
    ''' This fixed label is exposed through Comment, and no constructor changes it.
    ''' </summary>
    Private m_Comment As String = "*** Trappable errors in MAPI  ****"
    Private m_ErrorID As MAPIErrorMessages
    Public ReadOnly Property ErrorID() As MAPIErrorMessages
        Get
            Return Me.m_ErrorID
        End Get
    End Property

    Public ReadOnly Property Comment() As String
        Get
            Return Me.m_Comment
        End Get
    End Property

    ''' <summary>
    ''' ex must not be Nothing, because ex.Message is read first. Id is cast without a range check.
    ''' </summary>
    Public Sub New(ByVal Id As Integer, ByVal ex As Exception)
        MyBase.New(ex.Message, ex)
        Me.m_ErrorID = CType(Id, MAPIErrorMessages)
    End Sub
End Class
