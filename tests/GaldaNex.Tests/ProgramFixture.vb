Imports System.Threading
Imports GaldaNex.Win
Imports GaldaNex.Library.Registration
Imports Microsoft.Win32

''' <summary>
''' The program as a user starts it, on one UI thread of its own with a message loop: VST.Startup,
''' the main window shown, and the evaluation notice of the licence check answered "OK" (go on
''' with the trial). The licence lives in a throwaway key. Tests run their steps through Run.
''' </summary>
Public Class ProgramFixture
    Implements IDisposable

    Private ReadOnly m_Ready As New ManualResetEvent(False)
    Private m_Invoker As Control
    Private ReadOnly m_UI As Thread
    Private ReadOnly m_LicenseKey As String = "Software\GaldaNex.Tests\" & Guid.NewGuid.ToString("N")

    Public Sub New()
        m_UI = New Thread(AddressOf MessageLoop)
        m_UI.SetApartmentState(ApartmentState.STA)
        m_UI.IsBackground = True
        m_UI.Start()
        m_Ready.WaitOne()
        Run(Sub()
                License.KeyPath = m_LicenseKey
                Assert.True(VST.Startup())
                Answer(Of frmEvaluate)(Sub(f) f.cmdOK.PerformClick())
                VST.fMainForm.Show()
                Application.DoEvents()
            End Sub)
    End Sub

    Private Sub MessageLoop()
        m_Invoker = New Control
        m_Invoker.CreateControl()
        Dim h As IntPtr = m_Invoker.Handle
        m_Ready.Set()
        Application.Run()
    End Sub

    ''' <summary>Runs a step on the UI thread and passes on what it throws.</summary>
    Public Sub Run(ByVal act As Action)
        Dim err As Exception = Nothing
        m_Invoker.Invoke(New MethodInvoker(Sub()
                                                 Try
                                                     act()
                                                 Catch ex As Exception
                                                     err = ex
                                                 End Try
                                             End Sub))
        If err IsNot Nothing Then Throw New Exception(err.Message, err)
    End Sub

    ''' <summary>
    ''' As soon as a form of type T is shown (a modal dialog opened by the step that follows),
    ''' does to it what the user would.
    ''' </summary>
    Public Shared Sub Answer(Of T As Form)(ByVal act As Action(Of T))
        AnswerForm(Function(f) TypeOf f Is T, Sub(f) act(DirectCast(f, T)))
    End Sub

    ''' <summary>As soon as a shown form matches (a dialog of Mono's own too), does to it what the user would.</summary>
    Public Shared Sub AnswerForm(ByVal match As Func(Of Form, Boolean), ByVal act As Action(Of Form))
        Dim tmr As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms
                                     If f.Visible AndAlso match(f) Then
                                         tmr.Stop()
                                         tmr.Dispose()
                                         act(f)
                                         Exit For
                                     End If
                                 Next
                             End Sub
        tmr.Start()
    End Sub

    ''' <summary>Runs xdotool (a user's mouse and keys on the display) while the program's message loop runs.</summary>
    Public Shared Sub Xdotool(ByVal args As String)
        Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False}).WaitForExit()
        Threading.Thread.Sleep(500)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The message loop ends before the test host does, so no thread is aborted inside it.
        m_Invoker.BeginInvoke(New MethodInvoker(AddressOf Application.ExitThread))
        m_UI.Join(10000)
        Registry.CurrentUser.DeleteSubKeyTree(m_LicenseKey, False)
    End Sub
End Class

<CollectionDefinition("Program")>
Public Class ProgramCollection
    Implements ICollectionFixture(Of ProgramFixture)
End Class
