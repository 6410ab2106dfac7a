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
    ''' <summary>
    ''' Every check that touches the program's forms runs inside P.Run; the fixture is shared by all
    ''' tests in the "Program" collection.
    ''' </summary>
    Private ReadOnly P As ProgramFixture

    Public Sub New(ByVal fixture As ProgramFixture)
        P = fixture
    End Sub

    ''' <summary>
    ''' The program's one main window, as VST.fMainForm holds it; every helper and test below
    ''' reaches the window through this property.
    ''' </summary>
    Private Shared ReadOnly Property Main As frmMain
        Get
            Return VST.fMainForm
        End Get
    End Property

    ''' <summary>A click on the main window's tool Key (menu item or toolbar button).</summary>
    Friend Shared Sub Click(ByVal Key As String)
        ' The handler is private, so it is found by reflection and invoked with the tool manager
        ' as sender and a ToolClickEventArgs built for the tool under Key, which makes the command
        ' run just as a click on that tool does.
        Dim m As MethodInfo = GetType(frmMain).GetMethod("tlbManager_ToolClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        m.Invoke(Main, New Object() {Main.tlbManager, New ToolClickEventArgs(Main.tlbManager.Tools(Key), Nothing)})
    End Sub

    ''' <summary>
    ''' While it lives, answers every message box (MsgBox) with the button of the given result and
    ''' counts them.
    ''' </summary>
    Friend NotInheritable Class MessageAnswer
        Implements IDisposable
        ''' <summary>
        ''' How many distinct message boxes this instance has answered.
        ''' </summary>
        Public Count As Integer
        ''' <summary>
        ''' The text of each answered box in order, read from the box form's private field
        ''' msgbox_text; the ?. gives Nothing when that field is not found.
        ''' </summary>
        Public ReadOnly Texts As New List(Of String)
        ''' <summary>
        ''' A WinForms timer ticks on the thread that pumps messages, so boxes are found only while
        ''' messages are pumped, e.g. inside a modal MsgBox loop or an Application.DoEvents call.
        ''' </summary>
        Private ReadOnly m_Timer As New System.Windows.Forms.Timer With {.Interval = 50}
        ''' <summary>
        ''' Boxes already answered; a box still visible on the next tick, before its click has
        ''' closed it, is neither counted nor clicked a second time.
        ''' </summary>
        Private ReadOnly m_Seen As New List(Of Form)

        Public Sub New(ByVal result As DialogResult)
            AddHandler m_Timer.Tick, Sub()
                                         ' OpenForms is copied with ToList first, because clicking
                                         ' a button closes a form and would change the collection
                                         ' while it is enumerated.
                                         For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                             ' The box is recognised by its type's name alone,
                                             ' since the message box form class is not referenced
                                             ' here.
                                             If f.GetType.Name = "MessageBoxForm" AndAlso f.Visible AndAlso Not m_Seen.Contains(f) Then
                                                 m_Seen.Add(f)
                                                 Count += 1
                                                 Texts.Add(CStr(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)?.GetValue(f)))
                                                 ' Picks the button whose text without its &
                                                 ' accelerator equals the DialogResult's name, e.g.
                                                 ' "Yes" for DialogResult.Yes; if there is none, the
                                                 ' first button is clicked, so a Cancel asked of an
                                                 ' OK-only box still closes it.
                                                 Dim b As Button = If(f.Controls.OfType(Of Button).FirstOrDefault(Function(x) x.Text.Replace("&", "") = result.ToString), f.Controls.OfType(Of Button).First)
                                                 b.PerformClick()
                                             End If
                                         Next
                                     End Sub
            ' The timer runs from construction on and scans every open form on each tick, so a box
            ' already showing when the answerer is made is answered too.
            m_Timer.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Disposing the timer ends all answering; a box that opens afterwards waits for a
            ' user.
            m_Timer.Dispose()
        End Sub
    End Class

    Private Shared Function Pane(ByVal Key As String) As DockableControlPane
        ' Looks up a dock pane by its key and casts it to DockableControlPane, the type whose
        ' Closed flag the tests set and read.
        Return CType(Main.dockManager.ControlPanes(Key), DockableControlPane)
    End Function

    ''' <summary>Closes every document window without asking (a test leaves none changed behind).</summary>
    Friend Shared Sub CloseDocuments()
        ' Any box raised while the documents close is answered Yes; the Using keeps the answerer
        ' alive until the DoEvents below has let its timer tick.
        Using answer As New MessageAnswer(DialogResult.Yes)
            ' MdiChildren returns an array, so closing windows inside the loop does not change
            ' what is iterated.
            For Each f As Form In Main.MdiChildren
                ' Clears the public ChangeMade field on forms that have one (the ?. skips the
                ' rest), so closing does not ask to save.
                f.GetType.GetField("ChangeMade")?.SetValue(f, False)
                f.Close()
            Next
            ' Pumps messages once so pending closes finish and the answerer can act before it is
            ' disposed.
            Application.DoEvents()
        End Using
    End Sub

    <Fact>
    Public Sub StartShowsMainWindowBehindTrial()
        P.Run(Sub()
                  Assert.True(Main.Visible)
                  Assert.False(VST.fSplash.Visible)
                  Assert.True(VST.CurrentLicense.IsTrial)
                  Assert.False(VST.CurrentLicense.Expired)
                  ' Each of the main window's toolbars and dock panes is looked up by key; a
                  ' missing one would come back Nothing.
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
                  ' Writes a value into the new book's active sheet and reads it back, showing the
                  ' sheet takes data.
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
                  ' Single fails if any other report is still open, which is why the tests end
                  ' with CloseDocuments.
                  Dim first As frmReport = Main.MdiChildren.OfType(Of frmReport).Single
                  ' The New Document button repeats the last kind chosen, a report here, so a
                  ' second report window appears.
                  Click("mnuFileNewDocument")
                  Dim second As frmReport = Main.MdiChildren.OfType(Of frmReport).Single(Function(r) r IsNot first)
                  ' The number is the last space-separated word of the caption; e.g. a first
                  ' report captioned "... 4" must be followed by one captioned "... 5".
                  Dim n1 As Integer = CInt(first.Text.Split(" "c).Last)
                  Assert.Equal(n1 + 1, CInt(second.Text.Split(" "c).Last))
                  CloseDocuments()
              End Sub)
    End Sub

    <Fact>
    Public Sub ExitAsksOnceForEachChangedDocument()
        P.Run(Sub()
                  ' The book is marked changed through SetChange, so leaving the program must ask
                  ' about it.
                  Dim book As frmBook = Main.NewDataBook(True, 3)
                  book.vspBook.ActiveSheet.SetValue(0, 0, 1)
                  book.SetChange(True, book)
                  ' A new report never typed in is not asked about.
                  Main.NewReport(True)
                  ' Cancel answers the save question, which should stop the exit.
                  Using answer As New MessageAnswer(DialogResult.Cancel)
                      Click("mnuFileExit")
                      ' Pumps messages so the answerer's timer can find and answer the question
                      ' before Count is read.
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
        ' Declared outside the lambdas so the Finally, in a later P.Run, can restore the registry
        ' value and the licence object.
        Dim key As String = Nothing
        Dim saved As Object = Nothing
        Dim savedLicense As License = Nothing
        P.Run(Sub()
                  savedLicense = VST.CurrentLicense
                  ' The licence's registry path is a non-public static property, read by
                  ' reflection; its Evaluation value holds when the trial began.
                  key = CStr(GetType(License).GetProperty("KeyPath", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing))
                  Using root As RegistryKey = Registry.CurrentUser.OpenSubKey(key, True)
                      saved = root.GetValue("Evaluation")
                      ' Backdates the start by EvaluationDays + 1 days, in the round-trip "o"
                      ' format with the invariant culture; e.g. with EvaluationDays = 30 the start
                      ' lies 31 days ago, one day past the trial.
                      root.SetValue("Evaluation", Date.UtcNow.AddDays(-(License.EvaluationDays + 1)).ToString("o", Globalization.CultureInfo.InvariantCulture))
                  End Using
              End Sub)
        Try
            P.Run(Sub()
                      ' The licence as the next start loads it.
                      VST.CurrentLicense = New License(VST.CurrentRelease, VST.CurrentEdition)
                      ' Load must read the backdated start, so the new licence reports itself
                      ' expired.
                      Assert.True(VST.CurrentLicense.Load)
                      Assert.True(VST.CurrentLicense.Expired)
                      Dim book As frmBook = Main.NewDataBook(True, 3)
                      Dim enabled As Boolean = True
                      ' Registered before ShowDialog so the handler can act on the modal dialog:
                      ' it records whether OK is enabled, then closes it.
                      ProgramFixture.Answer(Of frmANOVAOneWay)(Sub(f)
                                                                   enabled = f.cmdOK.Enabled
                                                                   f.Close()
                                                               End Sub)
                      Using dlg As New frmANOVAOneWay
                          dlg.ShowDialog()
                      End Using
                      ' enabled starts True, so this also fails if the handler never ran.
                      Assert.False(enabled)
                      ' Column and row statistics show the same refusal and write nothing.
                      book.vspBook.ActiveSheet.Cells(0, 0).Value = 22
                      ' Cleared so the empty-text check at the end shows the refused commands
                      ' wrote nothing.
                      Main.rtfMessages.Clear()
                      For Each command As String In {"mnuStatColumnStdDev", "mnuStatRowSum"}
                          Dim said As String = Nothing
                          ' Catches the refusal box before the command runs, keeps its text and
                          ' clicks its first button to close it.
                          ProgramFixture.AnswerForm(Function(m) m.GetType.Name = "MessageBoxForm",
                                                    Sub(m)
                                                        said = CStr(m.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(m))
                                                        m.Controls.OfType(Of Button).First.PerformClick()
                                                    End Sub)
                          ' The book's own tool handler is called directly, as a click on its
                          ' toolbar does.
                          book.tlbChildManager_ToolClick(book.tlbChildManager, New ToolClickEventArgs(book.tlbChildManager.Tools(command), Nothing))
                          ' The refusal text must be the resource string for an expired licence.
                          Assert.Equal(VST.mainres.GetString("command.license.expired"), said)
                      Next
                      Assert.Equal("", Main.rtfMessages.Text)
                      CloseDocuments()
                  End Sub)
        Finally
            ' Runs even when an assertion above fails, so later tests get the original registry
            ' value and licence back.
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
        ' Failures are collected instead of failing on the first one, so a single run lists every
        ' form that breaks.
        Dim failures As New List(Of String)
        Dim count As Integer
        P.Run(Sub()
                  CloseDocuments()
                  ' Every type of the program's assembly is looked at; only concrete forms with a
                  ' parameterless constructor are built.
                  For Each t As Type In GetType(frmMain).Assembly.GetTypes
                      If Not GetType(Form).IsAssignableFrom(t) OrElse t.IsAbstract OrElse t Is GetType(frmMain) Then Continue For
                      If t.GetConstructor(Type.EmptyTypes) Is Nothing OrElse t Is GetType(frmColumnProperty) OrElse t Is GetType(frmRecode) Then Continue For
                      count += 1
                      Try
                          ' Using disposes each form again; PerformLayout runs its layout without
                          ' showing it.
                          Using f As Form = DirectCast(Activator.CreateInstance(t), Form)
                              f.PerformLayout()
                          End Using
                      Catch ex As Exception
                          ' Activator.CreateInstance wraps a constructor's exception in a
                          ' TargetInvocationException, so the inner exception is the one reported.
                          Dim inner As Exception = If(ex.InnerException, ex)
                          failures.Add(t.Name & ": " & inner.GetType.Name & " " & inner.Message)
                      End Try
                  Next
              End Sub)
        Assert.True(failures.Count = 0, String.Join(Environment.NewLine, failures))
        ' Guards against a filter that skips nearly every form: with 70 or fewer forms tried, an
        ' empty failure list would prove little.
        Assert.True(count > 70, count.ToString)
    End Sub

    ''' <summary>
    ''' What a new user reads: no form shows a designer placeholder ("Group box 2", "Label 1") or a caption
    ''' made from its control's name ("Hyp left sided", "Chart type 2") or a title made from its class
    ''' name ("Summary desc", "Non param rho k"), nor the main window a session list header or pane
    ''' title made from its key ("Clh author text", "Dock session"), the
    ''' evaluation notice says what the evaluation is, and the session tree's roots and a new
    ''' book's sheets have names. Recode, Formula and the chart wizard, opened from a book, show
    ''' no such caption either (explorer bar groups and list entries included), and the wizard's
    ''' Y axis reads "Standard deviation of B" for each function.
    ''' </summary>
    <Fact>
    Public Sub CaptionsReadAsTheProgramsOwnWords()
        Dim placeholders As New List(Of String)
        ' The pattern is anchored with ^ and $, so a text matches only if it is entirely such a
        ' name; e.g. "Label 1" and "Sheet merge" match, while "Label" or "Merge sheets" do not.
        Dim keyEcho As String = "^((Group box|Label) \d+|Hyp (left|right|two) sided|Type (inv )?[CP]DF|Stat (cramer|phi)|Print [ij] (main|supp)|[IJ] (pal|sup)|Format (num|tab)|Tab (clear|set)|Save res (jack|student)|Gpb view|Zoom custoom|Operator \w+|Out histo|" &
            "(Summary|Param t test|Non param|Contingency|Regression|Chi 2|Cluster) [a-z].*|Sheet (merge|move|paste|rank|split|subset|transpose)|Multivariate [A-Z]+|\w+ property|Data base( table)?|Clh \w+ text|Dock [\w ]+|" &
            "(Row|Column) split box \w+.*|Cell button display .+|Tab strip button policy .+|Comment (focus|indcator|none)|\w+ scroll (tip|bar track) policy|Scroll bar (show max|max align)|Edit mode (permanent|replace)|Method centro.d|Data dependent|" &
            "Allow drag (drop|fill)|Y axis 2|Cat 2 num.*|Num 2 cat|Old 2 new|Bins of equal|Date time|Mathematic)$"
        ' A form's captions: its controls' texts, a combo box's entries and an explorer bar's group titles.
        Dim scan = Sub(f As Form)
                       ' A depth-first walk with an explicit stack, starting from the form itself,
                       ' so the form's title is checked as well as every nested control.
                       Dim controls As New Stack(Of Control)({f})
                       Do While controls.Count > 0
                           Dim c As Control = controls.Pop
                           Dim texts As IEnumerable(Of String) = {c.Text}
                           ' GetItemText gives each entry's displayed text rather than the item
                           ' object, which is what a user reads.
                           If TypeOf c Is ComboBox Then texts = texts.Concat(DirectCast(c, ComboBox).Items.Cast(Of Object).Select(Function(i) DirectCast(c, ComboBox).GetItemText(i)))
                           If TypeOf c Is Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar Then texts = texts.Concat(DirectCast(c, Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar).Groups.Select(Function(g) g.Text))
                           For Each s As String In texts
                               ' Each hit is recorded as Form.Control: text, so the failure
                               ' message points straight at the caption.
                               If Text.RegularExpressions.Regex.IsMatch(s, keyEcho) Then placeholders.Add(f.GetType.Name & "." & c.Name & ": " & s)
                           Next
                           For Each child As Control In c.Controls
                               controls.Push(child)
                           Next
                       Loop
                   End Sub
        Dim yTitles As New List(Of String)
        P.Run(Sub()
                  CloseDocuments()
                  For Each t As Type In GetType(frmMain).Assembly.GetTypes
                      If Not GetType(Form).IsAssignableFrom(t) OrElse t.IsAbstract OrElse t Is GetType(frmMain) OrElse t.GetConstructor(Type.EmptyTypes) Is Nothing Then Continue For
                      If t Is GetType(frmColumnProperty) OrElse t Is GetType(frmRecode) Then Continue For
                      ' Forms are filtered as in EveryFormIsCreatedAndLaidOut; frmRecode is
                      ' scanned further down, opened from a book.
                      Using f As Form = DirectCast(Activator.CreateInstance(t), Form)
                          scan(f)
                      End Using
                  Next
                  ' The main window takes its texts from its resources when the language changes in Options.
                  Main.UpdateCulture()
                  ' The session list's column headers and every dock pane's title are checked
                  ' against the same pattern.
                  For Each header As String In {Main.clhName.Text, Main.clhIndex.Text, Main.clhType.Text, Main.clhSize.Text, Main.clhCreated.Text, Main.clhModified.Text,
                                                Main.clhTitle.Text, Main.clhSubject.Text, Main.clhAuthor.Text, Main.clhCategory.Text, Main.clhKeyword.Text, Main.clhComment.Text}.Concat(
                                                Main.dockManager.ControlPanes.Select(Function(pane) pane.Text))
                      If Text.RegularExpressions.Regex.IsMatch(header, keyEcho) Then placeholders.Add("frmMain: " & header)
                  Next
                  Using wizard As New frmChartWizard
                      ' The chart type list's second entry must read as a chart type, not a key.
                      Assert.Equal("XY (scatter)", wizard.lvwChartType.Items(1).Text)
                  End Using
                  Using notice As New frmEvaluate
                      Assert.Contains("30 days", notice.lblEvaluate.Text)
                  End Using
                  ' The session tree's three roots must carry these names.
                  Assert.Equal({"Data books", "Charts", "Reports"}, {Main.treData.Text, Main.treGraph.Text, Main.treReport.Text})
                  Dim book As frmBook = Main.NewDataBook(True, 3)
                  Assert.Equal("Sheet2", book.vspBook.Sheets(1).SheetName)
                  Assert.Matches("^New data book \d+$", book.Text)
                  ' The dialogs a book opens, with A = u, v, u and B = 1, 2, 3.
                  For r As Integer = 0 To 2
                      ' Substring(r, 1) gives the r-th letter, so column A reads u, v, u.
                      book.vspBook.ActiveSheet.SetValue(r, 0, "uvu".Substring(r, 1))
                      book.vspBook.ActiveSheet.SetValue(r, 1, r + 1)
                  Next
                  For Each key As String In {"mnuDataRecode", "mnuDataFormula"}
                      ' One handler per command, registered before the click; it scans whichever
                      ' of the two dialogs opens and closes it.
                      ProgramFixture.AnswerForm(Function(f) TypeOf f Is frmRecode OrElse TypeOf f Is frmFormula, Sub(f)
                                                                                                                  scan(f)
                                                                                                                  f.Close()
                                                                                                              End Sub)
                      book.tlbChildManager_ToolClick(book.tlbChildManager, New ToolClickEventArgs(book.tlbChildManager.Tools(key), Nothing))
                  Next
                  ' X is column A and Y column B; each function is selected in turn and the Y axis
                  ' title it sets is recorded.
                  ProgramFixture.Answer(Of frmChartWizard)(Sub(f)
                                                               scan(f)
                                                               f.cboXAxis.SelectedIndex = 0
                                                               f.cboYAxis.SelectedIndex = 1
                                                               For i As Integer = 0 To f.cboFunction.Items.Count - 1
                                                                   f.cboFunction.SelectedIndex = i
                                                                   yTitles.Add(f.chtChart.ChartArea.AxisY.Text)
                                                               Next
                                                               f.Close()
                                                           End Sub)
                  ' The chart wizard is opened from the book, as its menu does, so the handler
                  ' above runs on it.
                  book.tlbChildManager_ToolClick(book.tlbChildManager, New ToolClickEventArgs(book.tlbChildManager.Tools("mnuChartWizard"), Nothing))
                  CloseDocuments()
              End Sub)
        Assert.True(placeholders.Count = 0, String.Join(Environment.NewLine, placeholders))
        ' The order here is the function list's order, e.g. the sixth entry gives "Standard
        ' deviation of B".
        Assert.Equal({"Mean of B", "Sum of B", "Median of B", "Minimum of B", "Maximum of B", "Standard deviation of B", "Sum of squares of B"}, yTitles)
    End Sub

    ''' <summary>
    ''' Saves a document under FileName as its Save As does once the save dialog is answered
    ''' (its own Save with the name picked), answering Yes to the export notice.
    ''' </summary>
    Private Shared Sub SaveAs(ByVal doc As Form, ByVal FileName As String)
        ' The document's own Save, public or not, is found by reflection; a form with more than
        ' one Save would make GetMethod throw.
        Dim m As MethodInfo = doc.GetType.GetMethod("Save", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
        ' The first parameter gets the file name and every other one its declared default value.
        Dim args As Object() = m.GetParameters.Select(Function(x) If(x.Position = 0, FileName, x.DefaultValue)).ToArray
        Using answer As New MessageAnswer(DialogResult.Yes)
            ' The result is compared through ToString, so the assertion message shows the result
            ' and the texts of any boxes answered Yes.
            Dim result As Object = m.Invoke(doc, args)
            Assert.True("OK" = result.ToString, FileName & ": " & result.ToString & " " & String.Join("|", answer.Texts))
        End Using
        ' The file must exist on disk after the save.
        Assert.True(File.Exists(FileName), FileName)
    End Sub

    <Fact>
    Public Sub OpenEachFileTypeAndRecentFilesList()
        ' A unique temporary folder, deleted with everything in it in the Finally.
        Dim dir As String = Path.Combine(Path.GetTempPath, "GaldaNex.Tests." & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(dir)
        Try
            P.Run(Sub()
                      CloseDocuments()
                      Dim book As frmBook = Main.NewDataBook(True, 3)
                      book.vspBook.ActiveSheet.SetValue(0, 0, 2.5)
                      book.vspBook.ActiveSheet.SetValue(1, 0, 7)
                      SaveAs(book, Path.Combine(dir, "data.vst"))
                      ' Registered before the .xls save, so the file option dialog that save opens
                      ' is accepted with OK.
                      ProgramFixture.Answer(Of frmCustomFileOption)(Sub(f) f.cmdOK.PerformClick())
                      SaveAs(book, Path.Combine(dir, "data.xls"))
                      Dim rpt As frmReport = Main.NewReport(True)
                      rpt.rtfReport.Text = "Mean = 4.75"
                      SaveAs(rpt, Path.Combine(dir, "report.vsr"))
                      ' The .rtf is written by the RichTextBox itself, so the report's own Save is
                      ' not used for this type.
                      rpt.rtfReport.SaveFile(Path.Combine(dir, "report.rtf"), RichTextBoxStreamType.RichText)
                      File.WriteAllText(Path.Combine(dir, "notes.txt"), "plain notes")
                      Dim chart As frmChart = Main.NewChart("", True)
                      SaveAs(chart, Path.Combine(dir, "chart.vsc"))
                      ' Everything is closed so each OpenDocument below loads its file from disk.
                      CloseDocuments()

                      For Each ext As String In New String() {".vst", ".xls"}
                          ' OpenDocument picks the window type by the file's extension; both data
                          ' files must bring back 2.5 and 7.
                          Dim b As frmBook = DirectCast(Main.OpenDocument(Path.Combine(dir, "data" & ext)), frmBook)
                          Assert.Equal(2.5, CDbl(b.vspBook.Sheets(0).GetValue(0, 0)))
                          Assert.Equal(7.0, CDbl(b.vspBook.Sheets(0).GetValue(1, 0)))
                      Next
                      For Each name As String In New String() {"report.vsr", "report.rtf"}
                          Dim r As frmReport = DirectCast(Main.OpenDocument(Path.Combine(dir, name)), frmReport)
                          Assert.Contains("Mean = 4.75", r.rtfReport.Text)
                      Next
                      ' A .txt file opens as a report; Trim ignores whitespace around the loaded
                      ' text.
                      Assert.Equal("plain notes", DirectCast(Main.OpenDocument(Path.Combine(dir, "notes.txt")), frmReport).rtfReport.Text.Trim)
                      Assert.IsType(Of frmChart)(Main.OpenDocument(Path.Combine(dir, "chart.vsc")))

                      ' The recent files list has the last file opened first; it is saved for the
                      ' next start, and picking an entry opens (here: activates) that file.
                      Dim mru As ListTool = DirectCast(Main.tlbManager.Tools("mnuFileMRUList"), ListTool)
                      ' The chart was opened last and the notes just before it, so they head the
                      ' list in that order.
                      Assert.Equal(Path.Combine(dir, "chart.vsc"), mru.ListToolItems(0).Key)
                      Assert.Equal(Path.Combine(dir, "notes.txt"), mru.ListToolItems(1).Key)
                      ' SetOptions writes the options out; the recent files list lands under
                      ' FileMRUList with the newest entry as "1".
                      STAT.SetOptions()
                      Using key As RegistryKey = VST.VSTRootKey.OpenSubKey(VST.VSTSectionKey & "\FileMRUList")
                          Assert.Equal(Path.Combine(dir, "chart.vsc"), key.GetValue("1"))
                      End Using
                      Dim n As Integer = Main.MdiChildren.Length
                      ' CObj makes the FileName read late-bound, whatever form type is active.
                      Dim closed As String = CStr(CObj(Main.ActiveMdiChild).FileName)
                      Click("mnuFileClose")
                      Assert.Equal(n - 1, Main.MdiChildren.Length)
                      ' Selects the entry of the file just closed, then runs the list's command as
                      ' a pick from the menu would.
                      mru.SelectedItem = mru.ListToolItems.Cast(Of ListToolItem).First(Function(i) i.Key = closed)
                      Click("mnuFileMRUList")
                      ' The window count is back to n, so the picked entry opened the file again.
                      Assert.Equal(n, Main.MdiChildren.Length)
                      ' A file of a type the program does not know is refused in a sentence.
                      File.WriteAllText(Path.Combine(dir, "notes.abc"), "?")
                      Using answer As New MessageAnswer(DialogResult.OK)
                          ' An unknown extension gives Nothing and exactly one box, with this
                          ' text.
                          Assert.Null(Main.OpenDocument(Path.Combine(dir, "notes.abc")))
                          Assert.Equal({"This file type is not supported."}, answer.Texts)
                      End Using
                      CloseDocuments()
                  End Sub)
        Finally
            Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub MessagesPanesAndToolbarsShownAndHidden()
        P.Run(Sub()
                  ' SetMessage writes into the main window's messages pane.
                  VST.SetMessage("A message for the pane")
                  Assert.Contains("A message for the pane", Main.rtfMessages.Text)
                  For Each pair As String() In {New String() {"mnuViewMessages", "Messages"}, New String() {"mnuViewSessionExplorer", "Session"},
                                               New String() {"mnuViewProperties", "Property"}, New String() {"mnuViewTaskPane", "TaskPane"},
                                               New String() {"mnuViewTaskList", "TaskList"}, New String() {"mnuViewCommand", "Commands"}}
                      ' Each pane is closed first, so only the menu command can have opened it
                      ' again.
                      Pane(pair(1)).Closed = True
                      Click(pair(0))
                      Assert.False(Pane(pair(1)).Closed, pair(1))
                  Next
                  For Each pair As String() In {New String() {"mnuViewFormula", "barFormula"}}
                      Dim tool As StateButtonTool = DirectCast(Main.tlbManager.Tools(pair(0)), StateButtonTool)
                      ' Checked is set before the click: the toolbar's visibility follows the
                      ' tool's checked state, False hiding it and True showing it.
                      tool.Checked = False
                      Click(pair(0))
                      Assert.False(Main.tlbManager.Toolbars(pair(1)).Visible)
                      tool.Checked = True
                      Click(pair(0))
                      Assert.True(Main.tlbManager.Toolbars(pair(1)).Visible)
                  Next
                  ' The status bar works the same way: unchecked hides it, checked shows it.
                  DirectCast(Main.tlbManager.Tools("mnuViewStatusBar"), StateButtonTool).Checked = False
                  Click("mnuViewStatusBar")
                  Assert.False(Main.stbMain.Visible)
                  DirectCast(Main.tlbManager.Tools("mnuViewStatusBar"), StateButtonTool).Checked = True
                  Click("mnuViewStatusBar")
                  Assert.True(Main.stbMain.Visible)
              End Sub)
    End Sub

    <Fact>
    Public Sub AboutLicenseAndRegisterKeepTheTrial()
        P.Run(Sub()
                  Dim seen As New List(Of String)
                  ' Each dialog's handler records its title and closes it; two entries in seen
                  ' prove both dialogs opened.
                  ProgramFixture.Answer(Of frmAbout)(Sub(f)
                                                         seen.Add(f.Text)
                                                         f.Close()
                                                     End Sub)
                  Click("mnuHelpAbout")
                  ProgramFixture.Answer(Of frmLicense)(Sub(f)
                                                           seen.Add(f.Text)
                                                           f.cmdOK.PerformClick()
                                                       End Sub)
                  Click("mnuHelpLicense")
                  Assert.Equal(2, seen.Count)

                  ' Saved and restored in the Finally, so whatever the registration dialog changes
                  ' does not reach later tests.
                  Dim savedEdition = VST.CurrentEdition
                  Dim savedLicense As License = VST.CurrentLicense
                  Try
                      Dim refused As Integer
                      ProgramFixture.Answer(Of frmRegister)(Sub(f)
                                                                f.txtUserName.Text = "Jane Doe"
                                                                f.txtCompany.Text = "Example Ltd"
                                                                f.txtCDKey.Text = "ABCD-EFGH-IJKL-MNOP"
                                                                f.chkSendRegistration.Checked = False
                                                                ' The refusal of the invalid key is answered OK and
                                                                ' counted while the finish button runs.
                                                                Using answer As New MessageAnswer(DialogResult.OK)
                                                                    f.cmdFinish.PerformClick()
                                                                    Application.DoEvents()
                                                                    refused = answer.Count
                                                                End Using
                                                                ' The dialog is then cancelled and closed, so the
                                                                ' licence keeps its trial state.
                                                                f.cmdCancel.PerformClick()
                                                                f.Close()
                                                            End Sub)
                      Click("mnuHelpRegister")
                      ' At least one refusal came, and the licence is still a trial with an empty
                      ' registration code.
                      Assert.True(refused >= 1)
                      Assert.True(VST.CurrentLicense.IsTrial)
                      Assert.Equal("", VST.CurrentLicense.Registration.RegCode)
                  Finally
                      VST.CurrentEdition = savedEdition
                      VST.CurrentLicense = savedLicense
                  End Try
              End Sub)
    End Sub

    <Fact>
    Public Sub CheckLatestVersionFailsGracefullyWithoutNetwork()
        P.Run(Sub()
                  ' Without a network the check must end in exactly one box; its text goes into
                  ' the failure message.
                  Using answer As New MessageAnswer(DialogResult.OK)
                      Click("mnuHelpCheckLatestVersion")
                      Application.DoEvents()
                      Assert.True(1 = answer.Count, String.Join("|", answer.Texts))
                  End Using
                  ' The status bar's message panel must be left empty.
                  Assert.Equal("", Main.stbMain.Panels("cbtStatusMsg").Text)
              End Sub)
    End Sub

    <Fact>
    Public Sub HelpLinksHandTheAddressToTheUsersProgram()
        ' A stand-in xdg-open first on the PATH writes down each address it is handed.
        Dim folder As String = Path.Combine(Path.GetTempPath(), "galdanex-xdg")
        ' Each line of this file is one address the program handed on.
        Dim written As String = Path.Combine(folder, "addresses.txt")
        Directory.CreateDirectory(folder)
        ' Removed first so lines from an earlier run are not counted; File.Delete does not throw
        ' when the file is missing.
        File.Delete(written)
        ' A shell script that appends its arguments to the file, one line per call.
        File.WriteAllText(Path.Combine(folder, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$@"" >> """ & written & """" & vbLf)
        ' Made executable with chmod, so this test needs a Unix shell and chmod on the machine.
        Process.Start("chmod", "+x " & Path.Combine(folder, "xdg-open")).WaitForExit()
        Dim savedPath As String = Environment.GetEnvironmentVariable("PATH")
        ' The folder is put first on PATH, with ":" as the Unix separator, so the program finds
        ' this xdg-open before any other.
        Environment.SetEnvironmentVariable("PATH", folder & ":" & savedPath)
        Try
            P.Run(Sub()
                      Click("mnuHelpWebHome")
                      Click("mnuHelpBug")
                      Click("mnuHelpFeedback")
                  End Sub)
            Dim lines As String() = {}
            ' Polls up to 50 times at 100 ms, about 5 seconds, since each address is written by a
            ' separate process that may end after the clicks return.
            For i As Integer = 1 To 50
                If File.Exists(written) Then lines = File.ReadAllLines(written)
                If lines.Length = 3 Then Exit For
                Threading.Thread.Sleep(100)
            Next
            Assert.Contains("http://www.product.example/", lines)
            ' Only the start of the bug report address is fixed, so StartsWith is used.
            Assert.Contains(lines, Function(l) l.StartsWith("mailto:bug@product.example?subject=Bug%20Report&body=GaldaNex%20bug%20report%0d"))
            Assert.Contains("mailto:info@product.example?subject=Feedback&body=GaldaNex%20feedback%0dComments:%20", lines)
        Finally
            ' PATH is restored even if an assertion fails.
            Environment.SetEnvironmentVariable("PATH", savedPath)
        End Try
    End Sub

    <Fact>
    Public Sub PropertyPaneRenamesTheSheetAndRefusesATakenName()
        P.Run(Sub()
                  CloseDocuments()
                  Dim book As frmBook = Main.NewDataBook(True, 3)
                  ' Shows the sheet format page of the property pane, where SheetName is one of
                  ' the grid rows.
                  Main.cboProperty.SelectedIndex = PropertyBookPaneIndex.SheetFormat
                  ' The grid's row for SheetName, given a value as typing it and Enter does.
                  Dim rows As New Stack(Of GridItem)({Main.PropertyGrid.SelectedGridItem})
                  Do While rows.Peek.Parent IsNot Nothing
                      rows.Push(rows.Pop.Parent)
                  Loop
                  Dim row As GridItem = Nothing
                  Do While row Is Nothing
                      Dim item As GridItem = rows.Pop
                      If item.Label = "SheetName" Then row = item
                      For Each child As GridItem In item.GridItems
                          rows.Push(child)
                      Next
                  Loop
                  ' The row's SetValue is invoked by reflection with the new text, which sets the
                  ' value just as typing it and pressing Enter does.
                  Dim type As Action(Of String) = Sub(text) row.GetType.GetMethod("SetValue", BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(row, New Object() {text, Nothing})
                  type("Mine")
                  Assert.Equal("Mine", book.vspBook.Sheets(0).SheetName)
                  ' The session tree node whose Tag is this book; its first child stands for the
                  ' first sheet.
                  Dim node As Infragistics.Win.UltraWinTree.UltraTreeNode = Main.treData.Nodes.Cast(Of Infragistics.Win.UltraWinTree.UltraTreeNode).First(Function(n) n.Tag Is book)
                  Assert.Equal("Mine", node.Nodes(0).Text)
                  Assert.True(book.ChangeMade)
                  ' A taken name is refused with a message. (Mono's grid hands the new value as
                  ' OldValue, so the old name is not put back here: README.)
                  Using answer As New MessageAnswer(DialogResult.OK)
                      ' The second sheet's name is already taken, so the rename must be refused.
                      type(book.vspBook.Sheets(1).SheetName)
                      Application.DoEvents()
                      ' Exactly one refusal box came.
                      Assert.Equal(1, answer.Count)
                  End Using
                  ' The tree still shows the accepted name.
                  Assert.Equal("Mine", node.Nodes(0).Text)
                  CloseDocuments()
              End Sub)
    End Sub

    <Fact>
    Public Sub OptionsApplyAndAreKeptAcrossRestart()
        ' Boolean options: each has a field opt<name> on VST and a check box chk<name> on
        ' frmOptions, so one name drives both the dialog and the checks.
        Dim names As String() = {"FullExMsg", "FormulaOnCell", "CheckOnClickVariable", "CheckOnClickStatistic", "FormattedData",
                                 "PinFormattedData", "SetDefaultTabStop", "ActivateChangedDocument", "MDIList", "Append2Log",
                                 "AutoAddColumn", "ChartTipValue", "ChartTipName", "ChartMousePointerCross", "ResetPointChart"}
        ' Looks up the public shared option field opt<name> on VST.
        Dim opt = Function(n As String) GetType(VST).GetField("opt" & n)
        ' Filled inside the dialog's handler and checked after the dialog has closed.
        Dim events As String() = Nothing, typed As Exception = Nothing
        P.Run(Sub()
                  ' Keeps the original values, three non-boolean options included, for the restore
                  ' in the Finally.
                  Dim before As Dictionary(Of String, Object) = names.Concat({"MaxMRUItems", "BadModalities", "VSTStart"}).ToDictionary(Function(n) n, Function(n) opt(n).GetValue(Nothing))
                  Try
                      ProgramFixture.Answer(Of frmOptions)(Sub(f)
                                                               ' A path typed before any event is picked belongs to none.
                                                               f.GetType.GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {EventArgs.Empty})
                                                               ' Record.Exception keeps any exception instead of
                                                               ' throwing inside the handler, so it can be asserted
                                                               ' on after the dialog closes.
                                                               typed = Record.Exception(Sub() f.txtPath.Text = "ding.wav")
                                                               For Each n As String In names
                                                                   Dim chk As CheckBox = DirectCast(f.GetType.GetProperty("chk" & n, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(f), CheckBox)
                                                                   ' Each check box is set to the opposite of its
                                                                   ' option's current value, so every change can be
                                                                   ' seen.
                                                                   chk.Checked = Not CBool(before(n))
                                                               Next
                                                               ' Values the assertions below look for: 7 recent
                                                               ' files, the beep choice (stored as 1) and the first
                                                               ' start choice.
                                                               f.txtMaxMRUItems.Text = "7"
                                                               f.rdbNonValidLevelBeep.Checked = True
                                                               f.cboVSTStart.SelectedIndex = 0
                                                               events = f.lstEvent.Items.Cast(Of Object).Select(Function(i) f.lstEvent.GetItemText(i)).ToArray
                                                               f.cmdOK.PerformClick()
                                                           End Sub)
                      Click("mnuToolsOption")
                      Assert.Null(typed)
                      Assert.Equal({"New message", "Value not a factor level", "Factor level added", "New row", "Locked cell", "New report", "Reading aloud: new row", "Page break reached"}, events)
                      ' The start choice is kept to compare with the value read again after the
                      ' restart.
                      Dim chosen As Object = VST.optVSTStart
                      For Each n As String In names
                          Assert.True(CBool(opt(n).GetValue(Nothing)) = Not CBool(before(n)), n)
                      Next
                      Assert.Equal(7, VST.optMaxMRUItems)
                      Assert.Equal(1, VST.optBadModalities)

                      ' A restart: the options saved on exit are read again at the next start.
                      STAT.SetOptions()
                      ' The fields are reset to their old values, so only GetOptions reading the
                      ' saved options can flip them back.
                      For Each n As String In names
                          opt(n).SetValue(Nothing, before(n))
                      Next
                      VST.optMaxMRUItems = 4
                      VST.optBadModalities = 0
                      VST.GetOptions()
                      For Each n As String In names
                          Assert.True(CBool(opt(n).GetValue(Nothing)) = Not CBool(before(n)), n & " after restart")
                      Next
                      Assert.Equal(7, VST.optMaxMRUItems)
                      Assert.Equal(1, VST.optBadModalities)
                      Assert.Equal(chosen, CObj(VST.optVSTStart))
                  Finally
                      ' Restores every original value and saves again, so the changed options do
                      ' not stay stored for later tests.
                      For Each kv In before
                          opt(kv.Key).SetValue(Nothing, kv.Value)
                      Next
                      STAT.SetOptions()
                  End Try
              End Sub)
    End Sub

    <Fact>
    Public Sub FormulaBarWritesFormulaIntoActiveCell()
        P.Run(Sub()
                  CloseDocuments()
                  Dim book As frmBook = Main.NewDataBook(True, 3)
                  ' Column KO, the 301st: a data book's 500 columns reach past IV, the 256th.
                  book.vspBook.ActiveSheet.SetValue(0, 300, 3)
                  book.vspBook.ActiveSheet.SetActiveCell(0, 1)
                  Dim bar As TextBoxTool = DirectCast(Main.tlbManager.Tools("cbtFormulaBar"), TextBoxTool)
                  ' The formula doubles KO1, which holds 3.
                  bar.Text = "=KO1*2"
                  Dim m As MethodInfo = GetType(frmMain).GetMethod("tlbManager_ToolKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance)
                  Using answer As New MessageAnswer(DialogResult.OK)
                      ' A key press of Enter (character 13) through the main window's private
                      ' handler commits the bar's text to the active cell B1; any box it raises is
                      ' answered OK.
                      m.Invoke(Main, New Object() {Main.tlbManager, New ToolKeyPressEventArgs(bar, ChrW(13))})
                  End Using
                  ' The cell keeps the formula without its leading "=".
                  Assert.Equal("KO1*2", book.vspBook.ActiveSheet.Cells(0, 1).Formula)
                  ' 3 * 2 = 6.
                  Assert.Equal(6.0, CDbl(book.vspBook.ActiveSheet.GetValue(0, 1)))
                  ' Writing the formula marks the book changed.
                  Assert.True(book.ChangeMade)
                  CloseDocuments()
              End Sub)
    End Sub

    <Fact>
    Public Sub SessionExplorerListsAndActivatesDocuments()
        P.Run(Sub()
                  CloseDocuments()
                  Dim first As frmBook = Main.NewDataBook(True, 3)
                  Dim second As frmReport = Main.NewReport(True)
                  Assert.Contains(Main.treData.Nodes.Cast(Of Infragistics.Win.UltraWinTree.UltraTreeNode), Function(n) n.Tag Is first)
                  ' A private field of the main window naming the document that the session node's
                  ' menu acts on; it is set directly here.
                  Dim tag As FieldInfo = GetType(frmMain).GetField("m_SessionTag", BindingFlags.NonPublic Or BindingFlags.Instance)
                  ' The session node's context menu acts on the document the node stands for.
                  tag.SetValue(Main, first)
                  Click("mnuWindowsActivateSession")
                  Assert.Same(first, Main.ActiveMdiChild)
                  ' Close acts on the node's document, here the one not active.
                  Dim third As frmBook = Main.NewDataBook(True, 3)
                  tag.SetValue(Main, first)
                  ' Any save question while closing is answered No.
                  Using answer As New MessageAnswer(DialogResult.No)
                      Click("mnuFileCloseSession")
                      Application.DoEvents()
                  End Using
                  ' Only the document the node stands for is closed, not the active one.
                  Assert.True(first.IsDisposed)
                  ' The third book stays active once the first has gone.
                  Assert.Same(third, Main.ActiveMdiChild)
                  CloseDocuments()
              End Sub)
    End Sub

End Class
