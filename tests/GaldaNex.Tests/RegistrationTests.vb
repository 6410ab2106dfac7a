Imports Microsoft.Win32
Imports Xunit
Imports GaldaNex.Win
Imports GaldaNex.Library.Registration
Imports GaldaNex.Library.Registration.CODE

''' <summary>
''' The licence check of the registration library. Every test keeps its licences in a throwaway
''' key under HKEY_CURRENT_USER\Software\GaldaNex.Tests (License.KeyPath) and deletes it after, so
''' the user's own licence and settings are never touched. License.KeyPath is shared with the running
''' program, so these tests run in its collection, never beside its tests.
''' </summary>
<Collection("Program")>
Public Class RegistrationTests
    Implements IDisposable

    Private ReadOnly m_SavedKeyPath As String
    Private ReadOnly m_TestKey As String

    Public Sub New()
        m_SavedKeyPath = License.KeyPath
        m_TestKey = "Software\GaldaNex.Tests\" & Guid.NewGuid.ToString("N")
        License.KeyPath = m_TestKey
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Registry.CurrentUser.DeleteSubKeyTree(m_TestKey, False)
        License.KeyPath = m_SavedKeyPath
    End Sub

    ''' <summary>The start sequence of frmMain.LicenseCheck: Load, else NewTrial.</summary>
    Private Shared Function StartLicense(ByVal edition As VSTEdition) As License
        Dim lic As New License(VSTRelease.Release_2005, edition)
        If Not lic.Load Then lic.NewTrial()
        Return lic
    End Function

    <Fact>
    Public Sub FirstStartCreatesTrialThatIsNotExpired()
        Dim lic As New License(VSTRelease.Release_2005, VSTEdition.Entreprise)
        Assert.False(lic.Load)

        lic.NewTrial()
        Assert.True(lic.IsTrial)
        Assert.False(lic.Expired)
        Assert.False(lic.Registration.LimitedRunTimes())

        ' The next start finds the stored trial.
        Dim nextStart As New License(VSTRelease.Release_2005, VSTEdition.Entreprise)
        Assert.True(nextStart.Load)
        Assert.True(nextStart.IsTrial)
        Assert.False(nextStart.Expired)

        ' An edition that was never stored loads nothing and is not usable.
        Dim activeX As New License(VSTRelease.Any, VSTEdition.ActiveX)
        Assert.False(activeX.Load)
        Assert.True(activeX.Expired)
    End Sub

    <Fact>
    Public Sub KeyIsRefusedAndLicenseStaysTrial()
        Dim lic As License = StartLicense(VSTEdition.Entreprise)

        Assert.False(lic.Activate("Jane Doe", "Example Ltd", "ABCD-EFGH-IJKL-MNOP"))

        Assert.True(lic.IsTrial)
        Assert.Equal("", lic.Registration.RegCode)

        ' Nothing was stored: the next start still finds the trial.
        Dim nextStart As License = StartLicense(VSTEdition.Entreprise)
        Assert.True(nextStart.IsTrial)
        Assert.Equal("", nextStart.Registration.UserName)
    End Sub

    <Fact>
    Public Sub TrialExpiresAfterEvaluationPeriodForEveryEdition()
        StartLicense(VSTEdition.Entreprise)

        ' Move the start of the evaluation back past its period.
        Using root As RegistryKey = Registry.CurrentUser.OpenSubKey(m_TestKey, True)
            root.SetValue("Evaluation", Date.UtcNow.AddDays(-(License.EvaluationDays + 1)).ToString("o", Globalization.CultureInfo.InvariantCulture))
        End Using

        Assert.True(StartLicense(VSTEdition.Entreprise).Expired)
        ' A trial made now for another edition (as LicenseCheck does for Suite) does not start
        ' the evaluation again.
        Assert.True(StartLicense(VSTEdition.Suite).Expired)
        Assert.True(StartLicense(VSTEdition.Advanced).Expired)
    End Sub

End Class

''' <summary>Help > Register in the running program, its licence key (License.KeyPath) the fixture's.</summary>
<Collection("Program")>
Public Class RegisterDialogTests
    Private ReadOnly P As ProgramFixture

    Public Sub New(ByVal fixture As ProgramFixture)
        P = fixture
    End Sub

    <Fact>
    Public Sub RefusedKeyKeepsExpiredLicenseAndEdition()
        P.Run(Sub()
                  Dim savedEdition As VSTEdition = VST.CurrentEdition
                  Dim savedLicense As License = VST.CurrentLicense
                  Dim saved As Object
                  Using root As RegistryKey = Registry.CurrentUser.OpenSubKey(License.KeyPath, True)
                      saved = root.GetValue("Evaluation")
                      root.SetValue("Evaluation", Date.UtcNow.AddDays(-(License.EvaluationDays + 1)).ToString("o", Globalization.CultureInfo.InvariantCulture))
                  End Using
                  ' The editions whose licence is stored.
                  Dim stored = Function()
                                   Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(License.KeyPath & "\" & VST.CurrentRelease.ToString)
                                       Return String.Join(",", key.GetSubKeyNames)
                                   End Using
                               End Function
                  Try
                      Dim expired As New License(VST.CurrentRelease, VST.CurrentEdition)
                      Assert.True(expired.Load)
                      VST.CurrentLicense = expired
                      Dim before As String = stored()
                      Dim texts As List(Of String) = Nothing
                      ProgramFixture.Answer(Of frmRegister)(Sub(f)
                                                                f.txtCDKey.Text = "ABCD-EFGH-IJKL-MNOP"
                                                                f.chkSendRegistration.Checked = False
                                                                Using answer As New MainWindowTests.MessageAnswer(DialogResult.OK)
                                                                    f.cmdFinish.PerformClick()
                                                                    Application.DoEvents()
                                                                    texts = answer.Texts
                                                                End Using
                                                                f.Close()
                                                            End Sub)
                      MainWindowTests.Click("mnuHelpRegister")
                      Assert.Equal(New String() {VST.mainres.GetString("license.invalid")}, texts)
                      Assert.Same(expired, VST.CurrentLicense)
                      Assert.True(VST.CurrentLicense.Expired)
                      Assert.Equal(savedEdition, VST.CurrentEdition)
                      Assert.Equal(before, stored())
                  Finally
                      Using root As RegistryKey = Registry.CurrentUser.OpenSubKey(License.KeyPath, True)
                          root.SetValue("Evaluation", saved)
                      End Using
                      VST.CurrentEdition = savedEdition
                      VST.CurrentLicense = savedLicense
                  End Try
              End Sub)
    End Sub

End Class
