Imports System.Globalization
Imports Microsoft.Win32
Imports GaldaNex.Library.Registration.CODE

''' <summary>
''' The licence of one edition and release of GaldaNex, kept in the current user's registry under
''' KeyPath: the value "Evaluation" holds the start of the evaluation (one for every edition and
''' release, so a licence made later for another edition does not start the period again), and the
''' subkey "release\edition" marks that a licence of that edition is stored.
''' No registration key is known to this library, so every key is refused and every licence is a
''' trial that expires when its evaluation period is over.
''' </summary>
Public Class License

    ''' <summary>Length of the evaluation period, in days.</summary>
    Public Const EvaluationDays As Integer = 30

    Private Const ProductTitle As String = "GaldaNex"
    Private Const EvaluationValue As String = "Evaluation"
    Private Const LicenseValue As String = "License"
    Private Const RunTimesValue As String = "RunTimes"

    ''' <summary>
    ''' The registry key (under HKEY_CURRENT_USER) holding the licences. It lies beside the
    ''' program's settings, not under them, so resetting the options does not remove the licence.
    ''' </summary>
    Friend Shared Property KeyPath As String = "Software\GaldaNex Software\Licenses"

    Private ReadOnly m_Release As VSTRelease
    Private ReadOnly m_Edition As VSTEdition
    Private m_IsTrial As Boolean = True
    Private m_Stored As Boolean
    Private m_Start As Date?
    Private ReadOnly m_Registration As New RegistrationInfo

    Public Sub New(ByVal release As VSTRelease, ByVal edition As VSTEdition)
        m_Release = release
        m_Edition = edition
    End Sub

    Private ReadOnly Property EditionKey() As String
        Get
            Return KeyPath & "\" & m_Release.ToString & "\" & m_Edition.ToString
        End Get
    End Property

    ''' <summary>
    ''' Reads the stored licence of this edition; False when none is stored.
    ''' </summary>
    Public Function Load() As Boolean
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(EditionKey)
            If key Is Nothing Then Return False
        End Using
        m_Stored = True
        m_IsTrial = True
        m_Start = ReadStart()
        Return True
    End Function

    ''' <summary>
    ''' Stores a trial licence of this edition. The evaluation starts now unless it started before.
    ''' </summary>
    Public Sub NewTrial()
        Using root As RegistryKey = Registry.CurrentUser.CreateSubKey(KeyPath)
            If root.GetValue(EvaluationValue) Is Nothing Then
                root.SetValue(EvaluationValue, Date.UtcNow.ToString("o", CultureInfo.InvariantCulture))
            End If
        End Using
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(EditionKey)
            key.SetValue(LicenseValue, "Trial")
        End Using
        m_Stored = True
        m_IsTrial = True
        m_Start = ReadStart()
    End Sub

    Private Function ReadStart() As Date?
        Using root As RegistryKey = Registry.CurrentUser.OpenSubKey(KeyPath)
            If root Is Nothing Then Return Nothing
            Dim value As Date
            If Date.TryParse(CStr(root.GetValue(EvaluationValue, "")), CultureInfo.InvariantCulture, DateTimeStyles.RoundtripKind, value) Then
                Return value.ToUniversalTime
            End If
        End Using
        Return Nothing
    End Function

    ''' <summary>
    ''' Every key is refused (False): no valid key exists, so nothing is registered or stored.
    ''' </summary>
    Public Function Activate(ByVal userName As String, ByVal companyName As String, ByVal cdKey As String) As Boolean
        Return False
    End Function

    Public Property IsTrial() As Boolean
        Get
            Return m_IsTrial
        End Get
        Set(ByVal value As Boolean)
            m_IsTrial = value
        End Set
    End Property

    ''' <summary>
    ''' True when the evaluation period is over, when its start is unknown or lies in the future,
    ''' and for a licence that was neither loaded nor stored. No licence is registered, so this
    ''' holds whatever IsTrial says.
    ''' </summary>
    Public ReadOnly Property Expired() As Boolean
        Get
            If Not m_Stored OrElse Not m_Start.HasValue Then Return True
            Dim now As Date = Date.UtcNow
            Return now < m_Start.Value OrElse now >= m_Start.Value.AddDays(EvaluationDays)
        End Get
    End Property

    Public ReadOnly Property Registration() As RegistrationInfo
        Get
            Return m_Registration
        End Get
    End Property

    ''' <summary>
    ''' Counts one more start of the program in the stored licence.
    ''' </summary>
    Public Sub IncreaseNumberRunTimes()
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(EditionKey)
            key.SetValue(RunTimesValue, CInt(key.GetValue(RunTimesValue, 0)) + 1)
        End Using
    End Sub

    Public ReadOnly Property Release() As VSTRelease
        Get
            Return m_Release
        End Get
    End Property

    Public ReadOnly Property Beta() As Boolean
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property ProductName() As String
        Get
            Return ProductTitle
        End Get
    End Property

    Public ReadOnly Property ProductVersion() As String
        Get
            Return GetType(License).Assembly.GetName().Version.ToString
        End Get
    End Property

    Public ReadOnly Property Title() As String
        Get
            Dim version As Version = GetType(License).Assembly.GetName().Version
            Return ProductTitle & " " & version.Major.ToString & "." & version.Minor.ToString
        End Get
    End Property

    Public ReadOnly Property EditionTitle() As String
        Get
            Select Case m_Edition
                Case VSTEdition.Entreprise : Return "Enterprise Edition"
                Case VSTEdition.Pro : Return "Professional Edition"
                Case Else : Return m_Edition.ToString & " Edition"
            End Select
        End Get
    End Property

    ''' <summary>Most non-empty rows a sheet may hold to be saved or imported (no cap).</summary>
    Public ReadOnly Property MaxRowCount() As Integer
        Get
            Return Integer.MaxValue
        End Get
    End Property

    ''' <summary>Most non-empty columns a sheet may hold to be saved or imported (no cap).</summary>
    Public ReadOnly Property MaxColumnCount() As Integer
        Get
            Return Integer.MaxValue
        End Get
    End Property

    ''' <summary>The message shown when a sheet exceeds MaxRowCount or MaxColumnCount.</summary>
    Public ReadOnly Property Limitations() As String
        Get
            Return "The " & ProductName & " " & EditionTitle & " handles sheets of at most " & _
                   MaxRowCount.ToString & " rows and " & MaxColumnCount.ToString & " columns."
        End Get
    End Property

End Class

''' <summary>
''' The holder of a licence. No key is ever registered, so the fields stay empty.
''' </summary>
Public Class RegistrationInfo

    Public ReadOnly Property UserName() As String
        Get
            Return ""
        End Get
    End Property

    Public ReadOnly Property CompanyName() As String
        Get
            Return ""
        End Get
    End Property

    Public ReadOnly Property RegCode() As String
        Get
            Return ""
        End Get
    End Property

    ''' <summary>
    ''' False: the evaluation is limited by time, not by the number of runs.
    ''' </summary>
    Public Function LimitedRunTimes() As Boolean
        Return False
    End Function

End Class
