Imports System.IO
Imports System.Reflection
Imports GaldaNex.Win
Imports GaldaNex.Library.Registration
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinDock
Imports Microsoft.Win32

''' <summary>
''' The start, the main window's jobs and the licence dialogs, through the program's own code:
''' each menu command goes through frmMain.tlbManager_ToolClick as a click on its tool does.
''' </summary>
<Collection("Program")>
Public Class MainWindowTests
    Private ReadOnly P As ProgramFixture

    Public Sub New(ByVal fixture As ProgramFixture)
        P = fixture
    End Sub

    Private Shared ReadOnly Property Main As frmMain
        Get
            Return VST.fMainForm
        End Get
    End Property

    ''' <summary>A click on the main window's tool Key (menu item or toolbar button).</summary>
    Private Shared Sub Click(ByVal Key As String)
        Dim m As MethodInfo = GetType(frmMain).GetMethod("tlbManager_ToolClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        m.Invoke(Main, New Object() {Main.tlbManager, New ToolClickEventArgs(Main.tlbManager.Tools(Key), Nothing)})
    End Sub

    ''' <summary>
    ''' While it lives, answers every message box (MsgBox) with the button of the given result and
    ''' counts them.
    ''' </summary>
    Private NotInheritable Class MessageAnswer
        Implements IDisposable
        Public Count As Integer
        Private ReadOnly m_Timer As New System.Windows.Forms.Timer With {.Interval = 50}
        Private ReadOnly m_Seen As New List(Of Form)

        Public Sub New(ByVal result As DialogResult)
            AddHandler m_Timer.Tick, Sub()
                                         For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                             If f.GetType.Name = "MessageBoxForm" AndAlso f.Visible AndAlso Not m_Seen.Contains(f) Then
                                                 m_Seen.Add(f)
                                                 Count += 1
                                                 Dim b As Button = f.Controls.OfType(Of Button).FirstOrDefault(Function(x) x.Text.Replace("&", "") = result.ToString)
                                                 b.PerformClick()
                                             End If
                                         Next
                                     End Sub
            m_Timer.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            m_Timer.Dispose()
        End Sub
    End Class

    Private Shared Function Pane(ByVal Key As String) As DockableControlPane
        Return CType(Main.dockManager.ControlPanes(Key), DockableControlPane)
    End Function

    ''' <summary>Closes every document window without asking (a test leaves none changed behind).</summary>
    Private Shared Sub CloseDocuments()
        For Each f As Form In Main.MdiChildren
            f.GetType.GetField("ChangeMade")?.SetValue(f, False)
            f.Close()
        Next
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub StartShowsMainWindowBehindTrial()
        P.Run(Sub()
                  Assert.True(Main.Visible)
                  Assert.False(VST.fSplash.Visible)
                  Assert.True(VST.CurrentLicense.IsTrial)
                  Assert.False(VST.CurrentLicense.Expired)
                  For Each bar As String In New String() {"barStandard", "barFormat", "barFormula", "barWeb"}
                      Assert.NotNull(Main.tlbManager.Toolbars(bar))
                  Next
                  For Each key As String In New String() {"TaskPane", "Property", "TOC", "TaskList", "Messages", "Commands", "Web", "Session"}
                      Assert.NotNull(Pane(key))
                  Next
                  Assert.True(Main.stbMain.Visible)
              End Sub)
    End Sub

    <Fact>
    Public Sub NewDataBookHasThreeSheets()
        P.Run(Sub()
                  Click("mnuFileNewDataBook")
                  Dim book As frmBook = DirectCast(Main.ActiveMdiChild, frmBook)
                  Assert.Equal(3, book.vspBook.Sheets.Count)
                  book.vspBook.ActiveSheet.SetValue(0, 0, 4.5)
                  Assert.Equal(4.5, CDbl(book.vspBook.ActiveSheet.GetValue(0, 0)))
                  ' The New Document button now repeats the last kind chosen.
                  Assert.Equal("NewDataBook", Main.tlbManager.Tools("mnuFileNewDocument").SharedProps.Tag)
                  CloseDocuments()
              End Sub)
    End Sub

    <Fact>
    Public Sub NewReportOpensNumberedReport()
        P.Run(Sub()
                  Click("mnuFileNewReport")
                  Dim first As frmReport = Main.MdiChildren.OfType(Of frmReport).Single
                  Click("mnuFileNewDocument")
                  Dim second As frmReport = Main.MdiChildren.OfType(Of frmReport).Single(Function(r) r IsNot first)
                  Dim n1 As Integer = CInt(first.Text.Split(" "c).Last)
                  Assert.Equal(n1 + 1, CInt(second.Text.Split(" "c).Last))
                  CloseDocuments()
              End Sub)
    End Sub

    <Fact>
    Public Sub ExitAsksOnceForEachChangedDocument()
        P.Run(Sub()
                  Dim book As frmBook = Main.NewDataBook(True, 3)
                  book.vspBook.ActiveSheet.SetValue(0, 0, 1)
                  book.SetChange(True, book)
                  Using answer As New MessageAnswer(DialogResult.Cancel)
                      Click("mnuFileExit")
                      Application.DoEvents()
                      ' Cancel keeps the document and the main window open, and the question
                      ' came once.
                      Assert.Equal(1, answer.Count)
                  End Using
                  Assert.False(book.IsDisposed, "book")
                  Assert.True(Main.Visible, "main")
                  CloseDocuments()
              End Sub)
    End Sub

    <Fact>
    Public Sub ExpiredTrialDisablesStatisticsDialogOK()
        Dim key As String = Nothing
        Dim saved As Object = Nothing
        Dim savedLicense As License = Nothing
        P.Run(Sub()
                  savedLicense = VST.CurrentLicense
                  key = CStr(GetType(License).GetProperty("KeyPath", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing))
                  Using root As RegistryKey = Registry.CurrentUser.OpenSubKey(key, True)
                      saved = root.GetValue("Evaluation")
                      root.SetValue("Evaluation", Date.UtcNow.AddDays(-(License.EvaluationDays + 1)).ToString("o", Globalization.CultureInfo.InvariantCulture))
                  End Using
              End Sub)
        Try
            P.Run(Sub()
                      ' The licence as the next start loads it.
                      VST.CurrentLicense = New License(VST.CurrentRelease, VST.CurrentEdition)
                      Assert.True(VST.CurrentLicense.Load)
                      Assert.True(VST.CurrentLicense.Expired)
                      Dim book As frmBook = Main.NewDataBook(True, 3)
                      Dim enabled As Boolean = True
                      ProgramFixture.Answer(Of frmANOVAOneWay)(Sub(f)
                                                                   enabled = f.cmdOK.Enabled
                                                                   f.Close()
                                                               End Sub)
                      Using dlg As New frmANOVAOneWay
                          dlg.ShowDialog()
                      End Using
                      Assert.False(enabled)
                      CloseDocuments()
                  End Sub)
        Finally
            P.Run(Sub()
                      Using root As RegistryKey = Registry.CurrentUser.OpenSubKey(key, True)
                          root.SetValue("Evaluation", saved)
                      End Using
                      VST.CurrentLicense = savedLicense
                  End Sub)
        End Try
    End Sub

    ''' <summary>
    ''' Every form of the build that a user can open without data is created, laid out and
    ''' disposed without a missing resource. Left out: frmMain (the one main window, running), the
    ''' forms whose constructor needs an argument (a book, a chart, an exception) and
    ''' frmColumnProperty and frmRecode, whose field initializers read the active data book (they
    ''' are opened from a data book only).
    ''' </summary>
    <Fact>
    Public Sub EveryFormIsCreatedAndLaidOut()
        Dim failures As New List(Of String)
        Dim count As Integer
        P.Run(Sub()
                  CloseDocuments()
                  For Each t As Type In GetType(frmMain).Assembly.GetTypes
                      If Not GetType(Form).IsAssignableFrom(t) OrElse t.IsAbstract OrElse t Is GetType(frmMain) Then Continue For
                      If t.GetConstructor(Type.EmptyTypes) Is Nothing OrElse t Is GetType(frmColumnProperty) OrElse t Is GetType(frmRecode) Then Continue For
                      count += 1
                      Try
                          Using f As Form = DirectCast(Activator.CreateInstance(t), Form)
                              f.PerformLayout()
                          End Using
                      Catch ex As Exception
                          Dim inner As Exception = If(ex.InnerException, ex)
                          failures.Add(t.Name & ": " & inner.GetType.Name & " " & inner.Message)
                      End Try
                  Next
              End Sub)
        Assert.True(failures.Count = 0, String.Join(Environment.NewLine, failures))
        Assert.True(count > 70, count.ToString)
    End Sub

End Class
