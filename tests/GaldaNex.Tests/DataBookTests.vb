Imports GaldaNex.Win
Imports Infragistics.Win.UltraWinToolbars
Imports FarPoint.Win.Spread

''' <summary>The data book's own commands, each through tlbChildManager_ToolClick.</summary>
<Collection("Program")>
Public Class DataBookTests
    ''' <summary>
    ''' xUnit gives every class of the "Program" collection this one fixture instance and runs the
    ''' tests of that collection one after another. All tests here therefore share one running
    ''' program, and each must close or discard every window it opens so the next test starts from
    ''' the same main window.
    ''' </summary>
    Private ReadOnly P As ProgramFixture

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test and passes in the same shared
    ''' fixture each time, so P is the only state that carries over between tests.
    ''' </summary>
    Public Sub New(ByVal fixture As ProgramFixture)
        P = fixture
    End Sub

    ''' <summary>
    ''' Calls the book's tool handler directly, as a toolbar click would, with a ToolClickEventArgs
    ''' built around the tool registered under key.
    ''' </summary>
    Private Shared Sub Click(ByVal book As frmBook, ByVal key As String, Optional ByVal sender As Object = Nothing)
        ' The If operator returns sender when one is given and otherwise the book's own tool
        ' manager. A test can therefore issue a command on one book's window while passing another
        ' book as the sender.
        book.tlbChildManager_ToolClick(If(sender, book.tlbChildManager), New ToolClickEventArgs(book.tlbChildManager.Tools(key), Nothing))
    End Sub

    ''' <summary>Answers the next shown form whose class is named typeName (a file dialog, a message box).</summary>
    Private Shared Sub AnswerNamed(ByVal typeName As String, ByVal act As Action(Of Form))
        ' The form is matched by its runtime class name rather than by a type. This lets the tests
        ' answer dialog and message-box forms whose classes they cannot name in code.
        ProgramFixture.AnswerForm(Function(f) f.GetType.Name = typeName, act)
    End Sub

    ''' <summary>
    ''' Types fileName into the next file dialog, in the file's folder (Mono's dialog refuses a folder
    ''' remembered from an earlier run that no longer exists), and clicks its Open/Save button; Mono drops a click on a
    ''' button not yet selectable, so the click is given again every half second until the dialog closes
    ''' (not while a message box it raised waits for its answer).
    ''' </summary>
    Friend Shared Sub AnswerFile(ByVal fileName As String, Optional ByVal proposed As Action(Of String) = Nothing)
        ' At 50 ms a tick, ten ticks make the half second between clicks. Each call builds its own
        ' timer, so each AnswerFile answers exactly one file dialog.
        Dim tmr As New Timer With {.Interval = 50}
        ' Both variables are captured by the Tick lambda and keep their values from tick to tick.
        ' dlg is the first visible dialog form seen after the timer starts, and ticks counts only
        ' the ticks after it was found.
        Dim dlg As Form = Nothing, ticks As Integer
        AddHandler tmr.Tick, Sub()
                                 ' Until a dialog shows, a tick only searches for one, and ticks
                                 ' stays at 0.
                                 If dlg Is Nothing Then
                                     dlg = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType.Name = "DialogForm" AndAlso f.Visible)
                                     If dlg Is Nothing Then Return
                                 ElseIf Not dlg.Visible Then
                                     ' Once the dialog it found is no longer visible, the timer
                                     ' stops and disposes itself. Without this it would keep
                                     ' running and could act on the next file dialog meant for a
                                     ' later AnswerFile.
                                     tmr.Stop() : tmr.Dispose() : Return
                                 End If
                                 ' The count goes up even on ticks that do nothing, so attempts
                                 ' stay spaced ten ticks apart.
                                 ticks += 1
                                 ' Acts only when ticks Mod 10 is 1, that is on ticks 1, 11, 21
                                 ' and so on. The first attempt comes at once and each retry 500
                                 ' ms later. It also skips once the dialog has a result, or while
                                 ' a message box is visible; if a box shows at tick 11, the next
                                 ' try is at tick 21.
                                 If ticks Mod 10 <> 1 OrElse dlg.DialogResult <> DialogResult.None OrElse
                                    Application.OpenForms.Cast(Of Form).Any(Function(f) f.GetType.Name = "MessageBoxForm" AndAlso f.Visible) Then Return
                                 ' The name box, the open/save button and SetFileAndDirectory are
                                 ' non-public instance members of FileDialog. They are reached by
                                 ' reflection on the common dialog that OwnerOf returns.
                                 Dim fl As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                                 ' The proposed name is read only on the first attempt, before
                                 ' SetFileAndDirectory overwrites the name box. This is how
                                 ' SessionSheetExportUsesSheetName sees the name the program
                                 ' itself offered.
                                 If ticks = 1 AndAlso proposed IsNot Nothing Then proposed(DirectCast(GetType(FileDialog).GetField("fileNameComboBox", fl).GetValue(OwnerOf(dlg)), ComboBox).Text)
                                 ' The full path is given again on every attempt, so a retried
                                 ' click always carries the same name and folder.
                                 GetType(FileDialog).GetMethod("SetFileAndDirectory", fl).Invoke(OwnerOf(dlg), New Object() {fileName})
                                 ' PerformClick presses the button as a user would. If the dialog
                                 ' then raises a question, the message-box check above holds back
                                 ' further clicks until the question is answered.
                                 DirectCast(GetType(FileDialog).GetField("openSaveButton", fl).GetValue(OwnerOf(dlg)), Button).PerformClick()
                             End Sub
        ' The timer is started before the caller's Click shows the dialog modally. The timer keeps
        ' ticking inside the dialog's message loop, so callers always arm AnswerFile before
        ' clicking the command.
        tmr.Start()
    End Sub

    ''' <summary>Clicks the button of the next message box whose result is result.</summary>
    Private Shared Sub AnswerMessage(ByVal result As DialogResult)
        ' Setting DialogResult on a modal form closes it, and ShowDialog returns that value as the
        ' box's answer.
        AnswerNamed("MessageBoxForm", Sub(f) f.DialogResult = result)
    End Sub


    ''' <summary>The common dialog (print, page setup, file) a DialogForm is shown for.</summary>
    Private Shared Function OwnerOf(ByVal f As Form) As Object
        ' The non-public owner field of the dialog form holds the common dialog it shows. Callers
        ' cast it to PrintDialog, FontDialog or FileDialog, depending on the command they clicked.
        Return f.GetType.GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
    End Function

    ''' <summary>
    ''' Depth-first search in control order: a match nested inside an earlier child is returned
    ''' before a later sibling. Returns Nothing when no control matches.
    ''' </summary>
    Private Shared Function FindControl(ByVal c As Control, ByVal text As String) As Control
        For Each child As Control In c.Controls
            ' The ampersand is removed so that mnemonic captions match plain text; for example,
            ' "&OK" matches "OK".
            If child.Text.Replace("&", "") = text Then Return child
            Dim found As Control = FindControl(child, text)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ''' <summary>Mono's print and page setup dialogs need an installed printer (cups-pdf).</summary>
    Private Shared Function NoPrinter() As Boolean
        ' The printing tests return at once when this is true, so they pass without checking
        ' anything on a machine with no printer.
        Return Drawing.Printing.PrinterSettings.InstalledPrinters.Count = 0
    End Function

    Private Shared Function TempFile(ByVal ext As String) As String
        ' Format "N" gives 32 hex digits with no hyphens, and eight of them keep files from
        ' different runs apart. For example, ".vst" gives "book", eight hex digits, then ".vst" in
        ' the temp folder. The file is not created here; the program's save or export creates it.
        Return IO.Path.Combine(IO.Path.GetTempPath, "book" & Guid.NewGuid.ToString("N").Substring(0, 8) & ext)
    End Function

    Private Shared Function NewBook() As frmBook
        ' Every book built here has three sheets, as the later counts show: 3 after reopening, and
        ' 4 after an insert, import or sheet paste.
        Dim book As frmBook = VST.fMainForm.NewDataBook(True, 3)
        With book.vspBook.ActiveSheet
            ' Column A holds 2, 4, 9 and column B holds 1, 3, 5. Many results are worked from
            ' these: A1:A3 sums to 15, the means are 5 and 3, the third row sums to 9 + 5 = 14,
            ' and the sample variance of x is (9 + 1 + 16) / 2 = 13.
            .SetValue(0, 0, 2) : .SetValue(1, 0, 4) : .SetValue(2, 0, 9)
            .SetValue(0, 1, 1) : .SetValue(1, 1, 3) : .SetValue(2, 1, 5)
            .Columns(0).Label = "x" : .Columns(1).Label = "y"
        End With
        Return book
    End Function

    Private Shared Sub Discard(ByVal book As frmBook)
        ' The changed mark is cleared before Close so that closing asks no question.
        ' CloseAsksToSaveWhenChanged shows that a changed book does ask, and an unanswered box
        ' would block the test.
        book.SetChange(False)
        book.Close()
    End Sub

    ' ---- File

    <Fact>
    Public Sub SaveAsVstAndOpenAgainKeepsEverything()
        ' The path is made outside P.Run so that it can be deleted after the program's work is
        ' done.
        Dim file As String = TempFile(".vst")
        P.Run(Sub()
                  Dim book As frmBook = NewBook()
                  With book.vspBook.ActiveSheet
                      ' SUM(A1:A3) works out to 2 + 4 + 9 = 15. After reopening, both the formula
                      ' text and its value are checked.
                      .SetFormula(3, 0, "SUM(A1:A3)")
                      ' C1 gets a text cell type, so the reopened file must also keep per-cell
                      ' types, not just values.
                      .Cells(0, 2).CellType = New FarPoint.Win.Spread.CellType.TextCellType
                      .SetValue(0, 2, "abc")
                  End With
                  book.Summary.Title = "Heights"
                  ' Each sheet's Tag holds a Summary. The enter action is set on the second sheet,
                  ' not the active one, so the check shows per-sheet settings travel with the
                  ' file.
                  CType(book.vspBook.Sheets(1).Tag, Summary).SetEnterAction(STAT.EditEnterAction.MoveToNextRow)
                  ' A book begun earlier: its creation date is kept, its modified date is the save's.
                  book.Summary.Created = #1/2/2020 3:04:05 AM# : book.Summary.Modified = book.Summary.Created
                  ' Lower bound for the modified time that the save must write; it lies a second
                  ' before the save starts.
                  Dim saving As Date = Now.AddSeconds(-1)
                  ' Saved through another book's window (sender the book): the book takes the name chosen.
                  Dim other As frmBook = NewBook()
                  ' Armed before the click, because the Save As dialog is modal and only the timer
                  ' can answer it.
                  AnswerFile(file)
                  ' The command is clicked on the other book with this book as sender, so the name
                  ' chosen is expected on the sender.
                  Click(other, "mnuFileSaveAs", book)
                  ' The other book was never saved, so it is discarded without a question before
                  ' the file is checked.
                  Discard(other)
                  Assert.True(IO.File.Exists(file))
                  ' FileName of the sender now equals the path typed into the dialog.
                  Assert.Equal(file, book.FileName)
                  book.Close()
                  ' OpenDocument returns the window it opened, which is cast to frmBook because
                  ' the file is a .vst book.
                  Dim again As frmBook = DirectCast(VST.fMainForm.OpenDocument(file), frmBook)
                  With again.vspBook.ActiveSheet
                      Assert.Equal(4.0, CDbl(.GetValue(1, 0)))
                      Assert.Equal("SUM(A1:A3)", .GetFormula(3, 0))
                      ' The formula is evaluated again after loading, giving 15 from the saved
                      ' values.
                      Assert.Equal(15.0, CDbl(.GetValue(3, 0)))
                      Assert.Equal("y", .Columns(1).Label)
                      Assert.IsType(Of FarPoint.Win.Spread.CellType.TextCellType)(.Cells(0, 2).CellType)
                  End With
                  Assert.Equal(3, again.vspBook.Sheets.Count)
                  Assert.Equal("Heights", again.Summary.Title)
                  Assert.Equal(STAT.EditEnterAction.MoveToNextRow, CType(again.vspBook.Sheets(1).Tag, Summary).GetEnterAction())
                  Assert.Equal(#1/2/2020 3:04:05 AM#, again.Summary.Created)
                  ' The second argument is shown as the failure message, so a failed check prints
                  ' the time actually stored.
                  Assert.True(again.Summary.Modified >= saving, again.Summary.Modified.ToString)
                  ' A cell far from the seed data is written, so the third opening can tell
                  ' whether plain Save rewrote the file.
                  again.vspBook.ActiveSheet.SetValue(5, 5, 1)
                  ' No file dialog is armed here: a book that already has a file name saves under
                  ' it without asking.
                  Click(again, "mnuFileSave")
                  again.Close()
                  Dim third As frmBook = DirectCast(VST.fMainForm.OpenDocument(file), frmBook)
                  ' The third opening shows the value written by the plain Save.
                  Assert.Equal(1.0, CDbl(third.vspBook.ActiveSheet.GetValue(5, 5)))
                  third.Close()
              End Sub)
        ' The temp file is removed once the program has closed all three windows of it.
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub ExportXlsAndImportIt()
        ' Exports to .xls and imports the same file back as a new sheet. Between the two, it
        ' checks the spread's layout against a change in the document area.
        Dim file As String = TempFile(".xls")
        P.Run(Sub()
                  Dim book As frmBook = NewBook()
                  AnswerFile(file)
                  ' Yes answers the message box that the export raises on its way to the options
                  ' dialog.
                  AnswerMessage(DialogResult.Yes)
                  ' The export options dialog is accepted with the settings it opens with.
                  ProgramFixture.Answer(Of frmCustomFileOption)(Sub(f) f.cmdOK.PerformClick())
                  Click(book, "mnuFileExport")
                  Assert.True(IO.File.Exists(file))
                  ' Exporting writes the file but leaves the book's own file name unchanged.
                  Assert.NotEqual(file, book.FileName)
                  ' The options dialog left the book's spread laid out: when the document area changes
                  ' height (View > Toolbars > Web), the sheet tabs keep to the book's bottom edge.
                  Dim web As UltraToolbar = VST.fMainForm.tlbManager.Toolbars("barWeb")
                  ' The sheet tabs are a ToolStrip inside the spread, and Single requires exactly
                  ' one.
                  Dim tabs As ToolStrip = book.vspBook.Controls.OfType(Of ToolStrip)().Single
                  Dim before As Integer = book.vspBook.ClientSize.Height
                  ' Showing or hiding a toolbar of the main window changes the height of the
                  ' document area. DoEvents lets the pending layout run before anything is
                  ' measured.
                  web.Visible = Not web.Visible
                  Application.DoEvents()
                  ' Both heights are measured while the toolbar is toggled.
                  Dim height As Integer = book.vspBook.ClientSize.Height, bottom As Integer = tabs.Bottom
                  ' Toggled back, the main window is left as the next test expects it.
                  web.Visible = Not web.Visible
                  Application.DoEvents()
                  ' A changed height proves the toggle reached the book; the tabs' bottom must
                  ' then equal the new client height.
                  Assert.NotEqual(before, height)
                  Assert.Equal(height, bottom)
                  AnswerFile(file)
                  Dim listed As String = Nothing
                  ' The import shows the same options dialog; listed records its sheet list before
                  ' OK.
                  ProgramFixture.Answer(Of frmCustomFileOption)(Sub(f)
                                                                    ' The sheet list is shown (its page visible), one line a sheet.
                                                                    listed = f.lstSheet.Visible & ":" & f.lstSheet.Items.Count
                                                                    f.cmdOK.PerformClick()
                                                                End Sub)
                  Click(book, "mnuFileImport")
                  ' "True:3" means the sheet list was visible and held the three sheets written by
                  ' the export.
                  Assert.Equal("True:3", listed)
                  ' The import adds its sheet to the three already there, making 3 + 1 = 4.
                  Assert.Equal(4, book.vspBook.Sheets.Count)
                  With book.vspBook.ActiveSheet
                      ' The active sheet is now the imported one, and it holds the exported
                      ' values, such as A3 = 9 and B3 = 5.
                      Assert.Equal(9.0, CDbl(.GetValue(2, 0)))
                      Assert.Equal(5.0, CDbl(.GetValue(2, 1)))
                  End With
                  Discard(book)
              End Sub)
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub ExportTxtWithOptionsAndImportIt()
        Dim file As String = TempFile(".txt")
        P.Run(Sub()
                  Dim book As frmBook = NewBook()
                  AnswerFile(file)
                  AnswerMessage(DialogResult.Yes)
                  ProgramFixture.Answer(Of frmCustomFileOption)(Sub(f)
                                                                    ' Semicolon is chosen as the column delimiter, so
                                                                    ' the export writes "A;B" on each row.
                                                                    f.rdbColumnDelimiterSemicolon.Checked = True
                                                                    f.cmdOK.PerformClick()
                                                                End Sub)
                  Click(book, "mnuFileExport")
                  ' Each row becomes "A;B" and the rows are joined by CRLF: 2;1, 4;3, 9;5. TrimEnd
                  ' drops the line break the file may end with.
                  Assert.Equal("2;1" & vbCrLf & "4;3" & vbCrLf & "9;5", IO.File.ReadAllText(file).TrimEnd())
                  AnswerFile(file)
                  ProgramFixture.Answer(Of frmCustomFileOption)(Sub(f)
                                                                    ' The same delimiter is chosen on import, so each
                                                                    ' line splits back into two columns.
                                                                    f.rdbColumnDelimiterSemicolon.Checked = True
                                                                    f.cmdOK.PerformClick()
                                                                End Sub)
                  Click(book, "mnuFileImport")
                  With book.vspBook.ActiveSheet
                      ' The imported sheet takes the file's name without its extension.
                      Assert.Equal(IO.Path.GetFileNameWithoutExtension(file), .SheetName)
                      ' The imported cells are compared by their text.
                      Assert.Equal("9", .GetText(2, 0))
                      Assert.Equal("5", .GetText(2, 1))
                  End With
                  Discard(book)
              End Sub)
        IO.File.Delete(file)
    End Sub


    <Fact>
    Public Sub PrintActiveSheetThroughPrintDialog()
        ' Prints the active sheet through the print dialog, then waits for the job's PDF to appear
        ' in the cups-pdf folder.
        If NoPrinter() Then Return
        ' cups-pdf writes each job as a PDF into ~/PDF.
        Dim pdfs As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' The PDFs present before the print are counted, or 0 when the folder does not exist yet.
        Dim before As Integer = If(IO.Directory.Exists(pdfs), IO.Directory.GetFiles(pdfs).Length, 0)
        P.Run(Sub()
                  Dim book As frmBook = NewBook()
                  Dim docName As String = Nothing
                  AnswerNamed("DialogForm", Sub(f)
                                                ' The document name is read from the PrintDialog's
                                                ' document before OK lets the print go on.
                                                docName = DirectCast(OwnerOf(f), PrintDialog).Document.DocumentName
                                                f.DialogResult = DialogResult.OK
                                            End Sub)
                  Click(book, "mnuFilePrint")
                  ' The print job is named after the active sheet.
                  Assert.Equal(book.vspBook.ActiveSheet.SheetName, docName)
                  ' A real print leaves the sheet's preview flag off.
                  Assert.False(book.vspBook.ActiveSheet.PrintInfo.Preview)
                  Discard(book)
              End Sub)
        ' The job's PDF may appear only after P.Run returns. The folder is polled every 200 ms for
        ' up to 15 seconds until its count grows.
        Dim until As Date = Now.AddSeconds(15)
        Do While Now < until AndAlso If(IO.Directory.Exists(pdfs), IO.Directory.GetFiles(pdfs).Length, 0) = before
            Threading.Thread.Sleep(200)
        Loop
        ' Fails if no new PDF appeared within the wait.
        Assert.True(IO.Directory.GetFiles(pdfs).Length > before)
    End Sub

    <Fact>
    Public Sub PreviewShowsActiveSheet()
        If NoPrinter() Then Return
        P.Run(Sub()
                  Dim book As frmBook = NewBook()
                  Dim docName As String = Nothing
                  ' PrintPreviewDialog is a public type, so it is answered by type. Closing it
                  ' ends the preview command.
                  ProgramFixture.Answer(Of PrintPreviewDialog)(Sub(f)
                                                                   docName = f.Document.DocumentName
                                                                   f.Close()
                                                               End Sub)
                  Click(book, "mnuFilePreview")
                  Assert.Equal(book.vspBook.ActiveSheet.SheetName, docName)
                  Discard(book)
              End Sub)
    End Sub

    <Fact>
    Public Sub PageSetupLandscapeGoesToSheet()
        If NoPrinter() Then Return
        P.Run(Sub()
                  Dim book As frmBook = NewBook()
                  AnswerNamed("DialogForm", Sub(f)
                                                ' The radio button and the OK button are found by
                                                ' caption, because the dialog's controls are not
                                                ' reachable by field.
                                                DirectCast(FindControl(f, "Landscape"), RadioButton).Checked = True
                                                DirectCast(FindControl(f, "OK"), Button).PerformClick()
                                            End Sub)
                  Click(book, "mnuFilePageSetup")
                  ' The landscape choice is kept both in the book's stored page settings and in
                  ' the active sheet's print info.
                  Assert.True(book.storedPageSettings.Landscape)
                  Assert.Equal(PrintOrientation.Landscape, book.vspBook.ActiveSheet.PrintInfo.Orientation)
                  ' The preview's pages, drawn again as the preview draws them, lie landscape too.
                  Dim page As Size
                  ProgramFixture.Answer(Of PrintPreviewDialog)(Sub(f)
                                                                   ' A PreviewPrintController records each page that
                                                                   ' Print draws as an image. The document's own print
                                                                   ' handlers run just as they do for the preview.
                                                                   Dim c As New Drawing.Printing.PreviewPrintController
                                                                   f.Document.PrintController = c
                                                                   f.Document.Print()
                                                                   page = c.GetPreviewPageInfo()(0).PhysicalSize
                                                                   f.Close()
                                                               End Sub)
                  Click(book, "mnuFilePreview")
                  ' Width greater than height means the first page came out landscape.
                  Assert.True(page.Width > page.Height, page.ToString)
                  Discard(book)
              End Sub)
    End Sub

    <Fact>
    Public Sub FilePropertiesEditSummary()
        P.Run(Sub()
                  Dim book As frmBook = NewBook()
                  Dim title As String = Nothing
                  ProgramFixture.Answer(Of frmFileProperty)(Sub(f)
                                                                ' The title is read before any field is changed.
                                                                title = f.Text
                                                                f.txtTitle.Text = "Survey"
                                                                f.txtAuthor.Text = "Ann"
                                                                f.cmdOK.PerformClick()
                                                            End Sub)
                  Click(book, "mnuFileProperties")
                  ' The dialog's caption is the file name of the book's FileName followed by "
                  ' Properties".
                  Assert.Equal(IO.Path.GetFileName(book.FileName) & " Properties", title)
                  ' OK writes the edited fields into the book's Summary.
                  Assert.Equal("Survey", book.Summary.Title)
                  Assert.Equal("Ann", book.Summary.Author)
                  Discard(book)
              End Sub)
    End Sub

    <Fact>
    Public Sub SendToRecipientAndAsAttachmentWriteOutbox()
        ' A fresh folder for each run. The environment variable points the program at it, and the
        ' test reads the .eml files written there.
        Dim outbox As String = IO.Path.Combine(IO.Path.GetTempPath, "outbox" & Guid.NewGuid.ToString("N"))
        Environment.SetEnvironmentVariable("GALDANEX_OUTBOX", outbox)
        Try
            P.Run(Sub()
                      Dim book As frmBook = NewBook()
                      Click(book, "mnuFileSendRecipient")
                      ' Send to Recipient writes exactly one message.
                      Dim files As String() = IO.Directory.GetFiles(outbox, "*.eml")
                      Assert.Equal(1, files.Length)
                      Dim eml As String = IO.File.ReadAllText(files(0))
                      ' The subject is the window caption with the "*" changed mark removed.
                      Assert.Contains("Subject: " & book.Text.Replace("*", ""), eml)
                      ' The body carries the active sheet as tab-separated lines ending in CRLF,
                      ' "2<tab>1", "4<tab>3", "9<tab>5". The whole text is encoded as one UTF-8
                      ' Base64 run, and that run must appear unbroken in the message.
                      Assert.Contains(Convert.ToBase64String(Text.Encoding.UTF8.GetBytes("2" & vbTab & "1" & vbCrLf & "4" & vbTab & "3" & vbCrLf & "9" & vbTab & "5" & vbCrLf)), eml)
                      ' The first message is deleted so that GetFiles(...)(0) below can only be
                      ' the attachment's message.
                      IO.File.Delete(files(0))
                      Click(book, "mnuFileSendAttachment")
                      eml = IO.File.ReadAllText(IO.Directory.GetFiles(outbox, "*.eml")(0))
                      ' The attachment is named after the caption without "*", with ".vst" added.
                      Assert.Contains("filename=""" & book.Text.Replace("*", "") & ".vst""", eml)
                      Discard(book)
                  End Sub)
        Finally
            ' The Finally block clears the variable and removes the folder even when an assertion
            ' fails, so later sends do not write into it.
            Environment.SetEnvironmentVariable("GALDANEX_OUTBOX", Nothing)
            If IO.Directory.Exists(outbox) Then IO.Directory.Delete(outbox, True)
        End Try
    End Sub

    <Fact>
    Public Sub CloseAsksToSaveWhenChanged()
        ' The book is saved first, so it has a file name and Ctrl+S later saves without a dialog.
        Dim file As String = TempFile(".vst")
        ' Both variables are declared outside the runs because they are used across two P.Run
        ' calls, with xdotool input in between.
        Dim book As frmBook = Nothing, cell As Drawing.Point
        P.Run(Sub()
                  book = NewBook()
                  AnswerFile(file)
                  Click(book, "mnuFileSaveAs")
                  ' The screen point is computed inside P.Run, while the book's window is in
                  ' reach.
                  cell = book.vspBook.PointToScreen(New Drawing.Point(60, 42))
              End Sub)
        ' Ctrl+S typed in the grid of the saved book (a cell clicked first), then a click on another
        ' cell: nothing was changed, so the book is not marked.
        ProgramFixture.Xdotool(String.Format("mousemove {0} {1} click 1 sleep 0.3 key ctrl+s", cell.X, cell.Y))
        ' The second click lands 40 pixels lower, on another cell, and moving off the first cell
        ' must not mark the book.
        ProgramFixture.Xdotool(String.Format("mousemove {0} {1} click 1", cell.X, cell.Y + 40))
        P.Run(Sub()
                  ' The caption is shown on failure; it would end in "*" if the book were marked.
                  Assert.False(book.ChangeMade, book.Text)
                  ' The book is marked changed by hand so that closing asks whether to save.
                  book.SetChange(True)
                  ' Cancel on the question keeps the window open, so it is not disposed.
                  AnswerMessage(DialogResult.Cancel)
                  Click(book, "mnuFileClose")
                  Assert.False(book.IsDisposed)
                  ' No closes the window without saving, which disposes it.
                  AnswerMessage(DialogResult.No)
                  Click(book, "mnuFileClose")
                  Assert.True(book.IsDisposed)
              End Sub)
        IO.File.Delete(file)
    End Sub

    ' ---- Edit

    <Fact>
    Public Sub CutCopyPasteMoveCells()
        P.Run(Sub()
                  Dim book As frmBook = NewBook()
                  With book.vspBook.ActiveSheet
                      ' AddSelection takes row, column, row count and column count, so (0, 0, 3,
                      ' 1) is A1:A3.
                      .ClearSelection() : .AddSelection(0, 0, 3, 1)
                      Click(book, "mnuEditCopy")
                      ' With no selection, the active cell D1 is the paste target.
                      .ClearSelection() : .SetActiveCell(0, 3)
                      Click(book, "mnuEditPaste")
                      ' A3's 9 arrives in D3, and the copied source keeps its values.
                      Assert.Equal(9.0, CDbl(.GetValue(2, 3)))
                      Assert.Equal(2.0, CDbl(.GetValue(0, 0)))
                      ' B1:B3 is selected for cutting.
                      .ClearSelection() : .AddSelection(0, 1, 3, 1)
                      Click(book, "mnuEditCut")
                      ' Cutting empties the source, so B2 is now empty.
                      Assert.Null(.GetValue(1, 1))
                      ' The paste goes to A5; B3's 5 sits two rows down in the block, so it lands
                      ' in A7, which is row index 6.
                      .ClearSelection() : .SetActiveCell(4, 0)
                      Click(book, "mnuEditPaste")
                      Assert.Equal(5.0, CDbl(.GetValue(6, 0)))
                  End With
                  ' Editing commands mark the book as changed.
                  Assert.True(book.ChangeMade)
                  Discard(book)
              End Sub)
    End Sub

    <Fact>
    Public Sub UndoTakesBackTypedCell()
        Dim book As frmBook = Nothing, cell As Drawing.Point
        P.Run(Sub()
                  book = NewBook()
                  cell = book.vspBook.PointToScreen(New Drawing.Point(60, 42))
              End Sub)
        ' Typed as a user does (xdotool), the program's message loop running: a click into cell
        ' A2, then 7 and Enter.
        ProgramFixture.Xdotool(String.Format("mousemove {0} {1} click 1 sleep 0.3 type 7", cell.X, cell.Y))
        ' Return is sent separately to commit the typed 7 into the cell.
        ProgramFixture.Xdotool("key Return")
        P.Run(Sub()
                  ' A2 held 4 and now holds 7; Undo must bring the 4 back.
                  Assert.Equal(7.0, CDbl(book.vspBook.ActiveSheet.GetValue(1, 0)))
                  Click(book, "mnuEditUndo")
                  Assert.Equal(4.0, CDbl(book.vspBook.ActiveSheet.GetValue(1, 0)))
                  Discard(book)
              End Sub)
    End Sub

    <Fact>
    Public Sub UndoOfDeleteShowsValueInFormulaBar()
        ' Delete on B2 (3), then Edit > Undo: the formula bar shows 3 again.
        P.Run(Sub()
                  Dim book As frmBook = NewBook()
                  ' The spread's cells are drawn by a DataGridView inside it, and the first one is
                  ' the grid that takes the keys.
                  Dim grid As DataGridView = book.vspBook.Controls.OfType(Of DataGridView).First
                  ' The formula bar is a tool of the main window, not of the book.
                  Dim bar As TextBoxTool = CType(VST.fMainForm.tlbManager.Tools("cbtFormulaBar"), TextBoxTool)
                  book.vspBook.ActiveSheet.SetActiveCell(1, 1)
                  ' ProcessCmdKey is protected, so it is invoked by reflection with an empty
                  ' Message. This handles Delete as if the key had reached the grid.
                  GetType(DataGridView).GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {New Message, Keys.Delete})
                  ' After Delete, B2 is empty, so the bar shows nothing.
                  Assert.Equal("", bar.Text)
                  Click(book, "mnuEditUndo")
                  Assert.Equal("3", bar.Text)
                  Discard(book)
              End Sub)
    End Sub

    <Fact>
    Public Sub GridKeysPasteSpecialAndUndoOfPaste()
        ' Keys reaching the grid: Ctrl+C copies the block A1:A3, Ctrl+V pastes it at D1, Delete
        ' clears B1:B3; Undo takes back the clear, then the paste.
        P.Run(Sub()
                  Dim book As frmBook = NewBook()
                  Dim grid As DataGridView = book.vspBook.Controls.OfType(Of DataGridView).First
                  ' The same reflective ProcessCmdKey call, wrapped so that each key is one call.
                  Dim key = Sub(k As Keys) GetType(DataGridView).GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {New Message, k})
                  With book.vspBook.ActiveSheet
                      .AddSelection(0, 0, 3, 1) : key(Keys.Control Or Keys.C)
                      .ClearSelection() : .SetActiveCell(0, 3) : key(Keys.Control Or Keys.V)
                      ' The same B1:B3 block as before, now cleared with the Delete key.
                      .AddSelection(0, 1, 3, 1) : key(Keys.Delete)
                      ' CDbl(Nothing) gives 0 in VB, so empty cells read as 0. D1:D3 hold 2, 4, 9;
                      ' B2 was cleared; and D4, just below the pasted block, stays empty.
                      Assert.Equal({2.0, 4.0, 9.0, 0.0, 0.0}, {.GetValue(0, 3), .GetValue(1, 3), .GetValue(2, 3), .GetValue(1, 1), .GetValue(3, 3)}.Select(Function(v) CDbl(v)))
                      Assert.True(book.ChangeMade)
                      ' The first Undo takes back the clear, bringing B2 back to 3.
                      Click(book, "mnuEditUndo")
                      Assert.Equal(3.0, CDbl(.GetValue(1, 1)))
                      ' The second Undo takes back the paste, leaving D3 empty again.
                      Click(book, "mnuEditUndo")
                      Assert.Null(.GetValue(2, 3))
                      ' Paste special: the formats of A1:A3 (A1 yellow) over B1:B3, whose values stay;
                      ' then links to A1:A3 from E1, which follow A3 when it changes.
                      .Cells(0, 0).BackColor = Drawing.Color.Yellow
                      .ClearSelection() : .AddSelection(0, 0, 3, 1)
                      Click(book, "mnuEditCopy")
                      ' Column 1 (B) gets a formats paste and column 4 (E) gets a paste as link;
                      ' each pass arms its own dialog answer.
                      For Each at As Integer In {1, 4}
                          .ClearSelection() : .SetActiveCell(0, at)
                          ProgramFixture.Answer(Of frmPasteSpecial)(Sub(f)
                                                                        ' Exactly one of the two options is checked in each
                                                                        ' pass.
                                                                        f.rdbPasteFormats.Checked = (at = 1) : f.rdbPasteAsLink.Checked = (at = 4)
                                                                        f.cmdOK.PerformClick()
                                                                    End Sub)
                          Click(book, "mnuEditPasteSpecial")
                      Next
                      ' B1 takes A1's yellow but keeps its own value, 1.
                      Assert.Equal({Drawing.Color.Yellow.ToArgb, 1}, {.Cells(0, 1).BackColor.ToArgb, CInt(.GetValue(0, 1))})
                      ' A3 is set to 10, and the link in E3 follows it: formula "A3", shown as
                      ' "10".
                      .SetValue(2, 0, 10)
                      Assert.Equal({"A3", "10"}, {.GetFormula(2, 4), .GetText(2, 4)})
                  End With
                  Discard(book)
              End Sub)
    End Sub

    <Fact>
    Public Sub DeleteRemovesSelectedColumnOrRowEraseClears()
        P.Run(Sub()
                  Dim book As frmBook = NewBook()
                  With book.vspBook.ActiveSheet
                      Dim columns As Integer = .ColumnCount, rows As Integer = .RowCount
                      ' A row or column of -1 with count -1 selects whole lines, so (-1, 0, -1, 1)
                      ' is the whole of column A.
                      .ClearSelection() : .AddSelection(-1, 0, -1, 1)
                      Click(book, "mnuEditDelete")
                      Assert.Equal(columns - 1, .ColumnCount)
                      ' After column A goes, column B's 1, 3, 5 move into A, so A2 reads 3.
                      Assert.Equal(3.0, CDbl(.GetValue(1, 0)))
                      ' (0, -1, 1, -1) is the whole of the first row.
                      .ClearSelection() : .AddSelection(0, -1, 1, -1)
                      Click(book, "mnuEditDelete")
                      Assert.Equal(rows - 1, .RowCount)
                      ' With the first row removed, the old A2 value 3 is now A1.
                      Assert.Equal(3.0, CDbl(.GetValue(0, 0)))
                      ' Erase clears the values in A1:A1 and keeps the rows, so A2's 5 stays in
                      ' place.
                      .ClearSelection() : .AddSelection(0, 0, 1, 1)
                      Click(book, "mnuEditErase")
                      Assert.Null(.GetValue(0, 0))
                      Assert.Equal(5.0, CDbl(.GetValue(1, 0)))
                  End With
                  Discard(book)
              End Sub)
    End Sub

    <Fact>
    Public Sub SelectAllSelectsWholeSheet()
        P.Run(Sub()
                  Dim book As frmBook = NewBook()
                  Click(book, "mnuEditSelAll")
                  With book.vspBook.ActiveSheet.GetSelection(0)
                      ' Row and column -1 in the first selection mean the whole sheet is selected.
                      Assert.Equal(-1, .Row)
                      Assert.Equal(-1, .Column)
                  End With
                  Discard(book)
              End Sub)
    End Sub

    <Fact>
    Public Sub FindReplaceAndFindNext()
        P.Run(Sub()
                  Dim book As frmBook = NewBook()
                  ' A second 4 is put in B5, so the search has two hits: A2 first, then B5.
                  book.vspBook.ActiveSheet.SetValue(4, 1, 4)
                  ProgramFixture.Answer(Of frmFind)(Sub(f)
                                                        f.cboFind.Text = "4"
                                                        f.cmdNext.PerformClick()
                                                        f.cmdClose.PerformClick()
                                                    End Sub)
                  ' Find Next in the dialog stops on the first 4, which is A2 (row 1, column 0).
                  Click(book, "mnuEditFind")
                  Assert.Equal(1, book.vspBook.ActiveSheet.ActiveRowIndex)
                  Assert.Equal(0, book.vspBook.ActiveSheet.ActiveColumnIndex)
                  ' Find Next from the menu goes on from A2 to B5.
                  Click(book, "mnuEditFindNext")
                  Assert.Equal(4, book.vspBook.ActiveSheet.ActiveRowIndex)
                  Assert.Equal(1, book.vspBook.ActiveSheet.ActiveColumnIndex)
                  ' The highlight and the name box follow the cell found.
                  Assert.True(book.vspBook.ActiveSheet.IsSelected(4, 1) AndAlso Not book.vspBook.ActiveSheet.IsSelected(1, 0))
                  Assert.Equal("B5", VST.fMainForm.tlbManager.Tools("cbtFormulaCellRef").SharedProps.Caption)
                  ProgramFixture.Answer(Of frmFind)(Sub(f)
                                                        f.cboFind.Text = "4"
                                                        f.cboReplace.Text = "8"
                                                        f.cmdReplaceAll.PerformClick()
                                                        f.cmdClose.PerformClick()
                                                    End Sub)
                  ' OK answers the message box that Replace All raises.
                  AnswerMessage(DialogResult.OK)
                  Click(book, "mnuEditFindReplace")
                  ' Both 4s become 8, and the 9 in A3 is untouched because it does not contain
                  ' "4".
                  Assert.Equal("8", book.vspBook.ActiveSheet.GetText(1, 0))
                  Assert.Equal("8", book.vspBook.ActiveSheet.GetText(4, 1))
                  Assert.Equal("9", book.vspBook.ActiveSheet.GetText(2, 0))
                  Discard(book)
              End Sub)
    End Sub

    <Fact>
    Public Sub GotoMovesActiveCell()
        P.Run(Sub()
                  Dim book As frmBook = NewBook()
                  ProgramFixture.Answer(Of frmGoto)(Sub(f)
                                                        ' The list indexes equal the sheet indexes: column
                                                        ' index 1 and row index 2 are cell B3.
                                                        f.cboColumn.SelectedIndex = 1
                                                        f.cboRow.SelectedIndex = 2
                                                        f.cmdOK.PerformClick()
                                                    End Sub)
                  Click(book, "mnuEditFindGoto")
                  Assert.Equal(1, book.vspBook.ActiveSheet.ActiveColumnIndex)
                  Assert.Equal(2, book.vspBook.ActiveSheet.ActiveRowIndex)
                  Discard(book)
              End Sub)
    End Sub

    <Fact>
    Public Sub PinBlockToColumnAndRowHeader()
        P.Run(Sub()
                  Dim book As frmBook = NewBook()
                  With book.vspBook.ActiveSheet
                      ' A1:B1 becomes the column labels "2" and "1", and those cells are emptied.
                      .ClearSelection() : .AddSelection(0, 0, 1, 2)
                      Click(book, "mnuEditPinBlockToColumnHeader")
                      Assert.Equal("2", .Columns(0).Label)
                      Assert.Equal("1", .Columns(1).Label)
                      Assert.Null(.GetValue(0, 0))
                      ' B2:B3 becomes the row labels "3" and "5" of rows 1 and 2.
                      .ClearSelection() : .AddSelection(1, 1, 2, 1)
                      Click(book, "mnuEditPinBlockToRowHeader")
                      Assert.Equal("3", .Rows(1).Label)
                      Assert.Equal("5", .Rows(2).Label)
                  End With
                  Discard(book)
              End Sub)
    End Sub

    ' ---- Insert

    <Fact>
    Public Sub InsertColumnRowSheetAndPageBreak()
        P.Run(Sub()
                  Dim book As frmBook = NewBook()
                  With book.vspBook.ActiveSheet
                      ' A2 is made active, so inserts happen at column A and row 2.
                      .ClearSelection() : .SetActiveCell(1, 0)
                      ' The inserted column pushes the old column A right: A2 is empty and its 4
                      ' now sits in B2.
                      Click(book, "mnuInsertColumn")
                      Assert.Null(.GetValue(1, 0))
                      Assert.Equal(4.0, CDbl(.GetValue(1, 1)))
                      ' The inserted row pushes row 2 down: B2 is empty and the 4 is now in B3.
                      Click(book, "mnuInsertRow")
                      Assert.Null(.GetValue(1, 1))
                      Assert.Equal(4.0, CDbl(.GetValue(2, 1)))
                      Click(book, "mnuInsertPageBreak")
                      ' The page break is set on the active row, index 1.
                      Assert.True(.Rows(1).PageBreak)
                  End With
                  ' The new sheet comes first as the active sheet, and it is empty.
                  Click(book, "mnuInsertSheet")
                  Assert.Equal(4, book.vspBook.Sheets.Count)
                  Assert.Equal(0, book.vspBook.ActiveSheetIndex)
                  Assert.Null(book.vspBook.ActiveSheet.GetValue(0, 0))
                  ' The book's node in the session tree gets one child per sheet, four in all.
                  Assert.Equal(4, STAT.GetBookNodeFrom(book).Nodes.Count)
                  Discard(book)
              End Sub)
    End Sub

    ' ---- Format

    <Fact>
    Public Sub FontDialogSetsSelectionFont()
        P.Run(Sub()
                  Dim book As frmBook = NewBook()
                  ' A1:A2 is selected, and A3 stays outside it.
                  book.vspBook.ActiveSheet.ClearSelection() : book.vspBook.ActiveSheet.AddSelection(0, 0, 2, 1)
                  AnswerNamed("DialogForm", Sub(f)
                                                ' The font is set on the FontDialog itself before
                                                ' OK, so the program reads it as the user's choice.
                                                DirectCast(OwnerOf(f), FontDialog).Font = New Font(FontFamily.GenericSansSerif, 14, FontStyle.Bold)
                                                DirectCast(FindControl(f, "OK"), Button).PerformClick()
                                            End Sub)
                  Click(book, "mnuFormatFont")
                  ' A2 is inside the selection and gets 14 pt bold.
                  Assert.Equal(14.0F, book.vspBook.ActiveSheet.Cells(1, 0).Font.Size)
                  Assert.True(book.vspBook.ActiveSheet.Cells(1, 0).Font.Bold)
                  ' A3 is outside the selection and keeps no font of its own.
                  Assert.Null(book.vspBook.ActiveSheet.Cells(2, 0).Font)
                  Discard(book)
              End Sub)
    End Sub

    <Fact>
    Public Sub FontSizeAndNameFromFormattingBar()
        P.Run(Sub()
                  Dim book As frmBook = NewBook()
                  Dim Sv As SheetView = book.vspBook.ActiveSheet
                  ' A1 is active within the selection A1:A2.
                  Sv.ClearSelection() : Sv.SetActiveCell(0, 0) : Sv.AddSelection(0, 0, 2, 1)
                  ' The font-size combo is found as the one whose list holds "72".
                  Dim size As ToolStripComboBox = FindCombo(VST.fMainForm, "72")
                  size.SelectedIndex = size.Items.IndexOf("14")
                  ' The choice is completed by closing the list, as a user's click does.
                  CloseUp(size)
                  Assert.Equal(14.0F, Sv.Cells(1, 0).Font.Size)
                  ' A3 lies outside the selection and keeps no font of its own.
                  Assert.Null(Sv.Cells(2, 0).Font)
                  Dim name As ToolStripComboBox = FindCombo(VST.fMainForm, "DejaVu Sans")
                  name.SelectedIndex = name.Items.IndexOf("DejaVu Sans")
                  CloseUp(name)
                  ' Changing the name keeps the size set just before.
                  Assert.Equal("DejaVu Sans", Sv.Cells(1, 0).Font.Name)
                  Assert.Equal(14.0F, Sv.Cells(1, 0).Font.Size)
                  Discard(book)
              End Sub)
    End Sub

    ''' <summary>The combo box of the main window's toolbars whose list holds item.</summary>
    Private Shared Function FindCombo(ByVal c As Control, ByVal item As String) As ToolStripComboBox
        ' Only a ToolStrip's items are searched for combo boxes. Other controls are only walked
        ' through their children, depth first, and the first match is returned.
        If TypeOf c Is ToolStrip Then
            For Each i As ToolStripItem In DirectCast(c, ToolStrip).Items
                If TypeOf i Is ToolStripComboBox AndAlso DirectCast(i, ToolStripComboBox).Items.Contains(item) Then Return DirectCast(i, ToolStripComboBox)
            Next
        End If
        For Each child As Control In c.Controls
            Dim found As ToolStripComboBox = FindCombo(child, item)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    ''' <summary>The list of a toolbar combo box closes after the user's choice.</summary>
    Private Shared Sub CloseUp(ByVal combo As ToolStripComboBox)
        ' OnDropDownClosed is protected, so it is invoked by reflection to raise the
        ' DropDownClosed event.
        GetType(ToolStripComboBox).GetMethod("OnDropDownClosed", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(combo, New Object() {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub BoldItalicUnderlineAndAlignmentButtons()
        P.Run(Sub()
                  Dim book As frmBook = NewBook()
                  Dim Sv As SheetView = book.vspBook.ActiveSheet
                  ' A click on the header of column B: the column selected, its first cell active.
                  Sv.ClearSelection() : Sv.SetActiveCell(0, 1) : Sv.AddSelection(-1, 1, -1, 1)
                  For Each key As String In {"cbtFormatBold", "cbtFormatItalic", "cbtFormatUnderline", "cbtFormatRight"}
                      ' Setting Checked on each state button runs the command as a click would.
                      DirectCast(book.tlbChildManager.Tools(key), StateButtonTool).Checked = True
                  Next
                  Dim font As Font = Sv.Columns(1).Font
                  ' Applied to a whole column, the styles go into the column's own font and
                  ' combine.
                  Assert.Equal(FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline, font.Style)
                  Assert.Equal(CellHorizontalAlignment.Right, Sv.Columns(1).HorizontalAlignment)
                  ' Unchecking Italic removes only that style and keeps Bold and Underline.
                  DirectCast(book.tlbChildManager.Tools("cbtFormatItalic"), StateButtonTool).Checked = False
                  Assert.Equal(FontStyle.Bold Or FontStyle.Underline, Sv.Columns(1).Font.Style)
                  ' Column A had nothing applied, so it has no font of its own.
                  Assert.Null(Sv.Columns(0).Font)
                  Discard(book)
              End Sub)
    End Sub

    <Fact>
    Public Sub FontAndFillColours()
        P.Run(Sub()
                  Dim book As frmBook = NewBook()
                  Dim Sv As SheetView = book.vspBook.ActiveSheet
                  ' A1:B1 is one row of two columns; A2 lies outside it.
                  Sv.ClearSelection() : Sv.AddSelection(0, 0, 1, 2)
                  DirectCast(book.tlbChildManager.Tools("mnuFormatFontColor"), PopupColorPickerTool).SelectedColor = Color.Red
                  DirectCast(book.tlbChildManager.Tools("mnuFormatFillColor"), PopupColorPickerTool).SelectedColor = Color.Yellow
                  Assert.Equal(Color.Red, Sv.Cells(0, 1).ForeColor)
                  Assert.Equal(Color.Yellow, Sv.Cells(0, 0).BackColor)
                  ' A2 is outside the selection and does not get the fill.
                  Assert.NotEqual(Color.Yellow, Sv.Cells(1, 0).BackColor)
                  Discard(book)
              End Sub)
    End Sub

    <Fact>
    Public Sub LockCellsColumnsRows()
        P.Run(Sub()
                  Dim book As frmBook = NewBook()
                  Dim Sv As SheetView = book.vspBook.ActiveSheet
                  Sv.ClearSelection() : Sv.AddSelection(0, 0, 1, 1)
                  ' Checking the lock button locks each selected cell, here just A1.
                  DirectCast(book.tlbChildManager.Tools("mnuFormatLock"), StateButtonTool).Checked = True
                  Assert.True(Sv.Cells(0, 0).Locked)
                  Sv.ClearSelection() : Sv.AddSelection(-1, 1, -1, 1)
                  DirectCast(book.tlbChildManager.Tools("mnuFormatColumnLock"), StateButtonTool).Checked = True
                  Assert.True(Sv.Columns(1).Locked)
                  ' (2, -1, 1, -1) selects the whole of row index 2 only, so row index 1 must stay
                  ' unlocked.
                  Sv.ClearSelection() : Sv.AddSelection(2, -1, 1, -1)
                  DirectCast(book.tlbChildManager.Tools("mnuFormatRowLock"), StateButtonTool).Checked = True
                  Assert.True(Sv.Rows(2).Locked)
                  Assert.False(Sv.Rows(1).Locked)
                  Discard(book)
              End Sub)
    End Sub

    <Fact>
    Public Sub RenameSheetRefusesDuplicate()
        P.Run(Sub()
                  Dim book As frmBook = NewBook()
                  ' The name of the second sheet is used to force a duplicate.
                  Dim second As String = book.vspBook.Sheets(1).SheetName
                  ProgramFixture.Answer(Of frmSheetName)(Sub(f)
                                                             f.txtSheetName.Text = second
                                                             ' The message box is armed inside the dialog's
                                                             ' handler, before OK. The duplicate name raises it
                                                             ' while the dialog stays open, which is why a second
                                                             ' OK with a new name follows.
                                                             AnswerMessage(DialogResult.OK)
                                                             f.cmdOK.PerformClick()
                                                             f.txtSheetName.Text = "Heights"
                                                             f.cmdOK.PerformClick()
                                                         End Sub)
                  Click(book, "mnuFormatSheetRename")
                  ' The first sheet gets the new name, and its session tree node shows it too.
                  Assert.Equal("Heights", book.vspBook.Sheets(0).SheetName)
                  Assert.Equal("Heights", STAT.GetSheetViewNodeFrom(book, book.vspBook.Sheets(0)).Text)
                  Discard(book)
              End Sub)
    End Sub

    <Fact>
    Public Sub SheetInformationGoesToChosenReport()
        P.Run(Sub()
                  Dim report As frmReport = VST.fMainForm.NewReport(True)
                  Dim book As frmBook = NewBook()
                  ProgramFixture.Answer(Of frmReportSelect)(Sub(f)
                                                                For Each item As Object In f.cboWindow.Items
                                                                    ' Each window in the list is wrapped in an XData
                                                                    ' whose Data is the window, so the report made above
                                                                    ' is picked by identity.
                                                                    If DirectCast(item, XData).Data Is report Then f.cboWindow.SelectedItem = item
                                                                Next
                                                                f.cmdOK.PerformClick()
                                                            End Sub)
                  Click(book, "mnuFormatSheetInformation")
                  Assert.Contains("INFORMATION", report.rtfReport.Text)
                  Assert.Contains(book.vspBook.ActiveSheet.SheetName, report.rtfReport.Text)
                  ' The report lists each column as its index, a tab, then its label.
                  Assert.Matches("0\tx", report.rtfReport.Text)
                  Assert.Matches("1\ty", report.rtfReport.Text)
                  report.ChangeMade = False
                  report.Close()
                  Discard(book)
              End Sub)
    End Sub

    ' ---- View

    <Fact>
    Public Sub ZoomDialogAndZoomInOut()
        P.Run(Sub()
                  Dim book As frmBook = NewBook()
                  ProgramFixture.Answer(Of frmZoom)(Sub(f)
                                                        f.optZoom150.Checked = True
                                                        f.cmdOK.PerformClick()
                                                    End Sub)
                  Click(book, "mnuViewZoom")
                  ' The 150% option gives a zoom factor of 1.5.
                  Assert.Equal(1.5F, book.vspBook.ActiveSheet.ZoomFactor)
                  Click(book, "mnuViewZoomOut")
                  Assert.Equal(1.25F, book.vspBook.ActiveSheet.ZoomFactor)
                  Click(book, "mnuViewZoomIn")
                  Click(book, "mnuViewZoomIn")
                  ' Two zoom-ins from 1.25 reach 2.0, and a third leaves it at 2.0, so the factor
                  ' stops there.
                  Assert.Equal(2.0F, book.vspBook.ActiveSheet.ZoomFactor)
                  Click(book, "mnuViewZoomIn")
                  Assert.Equal(2.0F, book.vspBook.ActiveSheet.ZoomFactor)
                  ' The zoom combo on the book's toolbar shows the factor as a percentage.
                  Assert.Equal("200%", DirectCast(book.tlbChildManager.Tools("mnuViewZoomFactor"), ComboBoxTool).Text)
                  Discard(book)
              End Sub)
    End Sub

    ' ---- Tools

    <Fact>
    Public Sub ReadAloudPauseAndProgressBar()
        P.Run(Sub()
                  Dim book As frmBook = NewBook()
                  ' This is the progress panel of the main window's status bar.
                  Dim bar As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = VST.fMainForm.stbMain.Panels("cbtStatusProgressBar")
                  ' A1:B3 is the block to be read aloud.
                  book.vspBook.ActiveSheet.ClearSelection() : book.vspBook.ActiveSheet.AddSelection(0, 0, 3, 2)
                  Click(book, "mnuToolsVoiceRead")
                  Assert.True(bar.Visible)
                  ' While paused, the bar stays visible for as long as the pump runs.
                  DirectCast(book.tlbChildManager.Tools("mnuToolsVoicePause"), StateButtonTool).Checked = True
                  Pump(1500)
                  Assert.True(bar.Visible)
                  DirectCast(book.tlbChildManager.Tools("mnuToolsVoicePause"), StateButtonTool).Checked = False
                  ' Resumed, the reading ends within the pump's time, and the status bar goes back
                  ' to its message panel.
                  Pump(3000)
                  Assert.False(bar.Visible)
                  Assert.True(VST.fMainForm.stbMain.Panels("cbtStatusMsg").Visible)
                  Click(book, "mnuToolsVoiceRead")
                  ' Unchecking the progress-bar option hides the bar even during a reading.
                  DirectCast(book.tlbChildManager.Tools("mnuToolsVoiceProgressBar"), StateButtonTool).Checked = False
                  Assert.False(bar.Visible)
                  DirectCast(book.tlbChildManager.Tools("mnuToolsVoiceProgressBar"), StateButtonTool).Checked = True
                  ' Pumped so that the second reading ends before the book is discarded.
                  Pump(3000)
                  Discard(book)
              End Sub)
    End Sub

    ''' <summary>
    ''' Keeps the message loop running for ms milliseconds. A bare Sleep would stop handlers and
    ''' timers from running in that time.
    ''' </summary>
    Private Shared Sub Pump(ByVal ms As Integer)
        Dim until As Date = Now.AddMilliseconds(ms)
        Do While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    <Fact>
    Public Sub ColumnAndRowQuickStatistics()
        P.Run(Sub()
                  Dim book As frmBook = NewBook()
                  Dim Sv As SheetView = book.vspBook.ActiveSheet
                  ' Columns A and B are selected, for two results per statistic.
                  Sv.ClearSelection() : Sv.AddSelection(-1, 0, -1, 2)
                  ' The messages pane is cleared so that Contains sees only this test's output.
                  VST.fMainForm.rtfMessages.Clear()
                  Click(book, "mnuStatColumnMean")
                  Click(book, "mnuStatColumnStdDev")
                  ' (2, -1, 1, -1) is the third row, 9 and 5, whose sum is 14.
                  Sv.ClearSelection() : Sv.AddSelection(2, -1, 1, -1)
                  Click(book, "mnuStatRowSum")
                  Dim text As String = VST.fMainForm.rtfMessages.Text
                  Assert.Contains("x: Mean = 5", text)
                  Assert.Contains("y: Mean = 3", text)
                  ' The sample variance of 2, 4, 9 is (9 + 1 + 16) / 2 = 13, so the standard
                  ' deviation is the square root of 13.
                  Assert.Contains("x: StdDev = " & Math.Sqrt(13).ToString, text)
                  Assert.Contains(": Sum = 14", text)
                  Discard(book)
              End Sub)
    End Sub

    ' ---- The same commands from the session explorer (frmMain passes the Sheet or Variable on)

    ''' <summary>Selects node in the session tree, then item index of the list beside it, as a user's clicks do.</summary>
    Private Shared Sub SelectInSession(ByVal node As Infragistics.Win.UltraWinTree.UltraTreeNode, ByVal index As Integer)
        ' Earlier selections are cleared so that only this node is selected.
        VST.fMainForm.treSession.SelectedNodes.Clear()
        node.Selected = True
        ' The list beside the tree shows the selected node's children: a book node lists its
        ' sheets and a sheet node its variables.
        Dim item As ListViewItem = VST.fMainForm.lvwSession.Items(index)
        item.Selected = True
        ' The item is also made the focused item, as a user's click would leave it.
        VST.fMainForm.lvwSession.FocusedItem = item
    End Sub

    ''' <summary>A click on a session explorer command (frmMain's tool handler).</summary>
    Private Shared Sub ClickSession(ByVal key As String)
        ' frmMain's handler is non-public, so it is invoked by reflection with the main tool
        ' manager as sender.
        GetType(frmMain).GetMethod("tlbManager_ToolClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(VST.fMainForm, New Object() {VST.fMainForm.tlbManager, New ToolClickEventArgs(VST.fMainForm.tlbManager.Tools(key), Nothing)})
    End Sub

    <Fact>
    Public Sub SessionSheetCopyPasteAsNewSheetAndDelete()
        P.Run(Sub()
                  Dim book As frmBook = NewBook()
                  ' Item 0 under the book node is its first sheet.
                  SelectInSession(STAT.GetBookNodeFrom(book), 0)
                  Assert.IsType(Of Sheet)(VST.fMainForm.lvwSession.SelectedItems(0).Tag)
                  ClickSession("mnuEditCopySession")
                  ProgramFixture.Answer(Of frmSheetPaste)(Sub(f)
                                                             f.txtSheetName.Text = "Copy"
                                                             f.cmdOK.PerformClick()
                                                         End Sub)
                  ' Pasted through the book's own command: the copy is added as a fourth sheet,
                  ' named in the dialog, holding the first sheet's values.
                  Click(book, "mnuEditPasteSheet")
                  Assert.Equal(4, book.vspBook.Sheets.Count)
                  Assert.Equal("Copy", book.vspBook.Sheets(3).SheetName)
                  Assert.Equal(9.0, CDbl(book.vspBook.Sheets(3).GetValue(2, 0)))
                  Assert.Equal(5.0, CDbl(book.vspBook.Sheets(3).GetValue(2, 1)))
                  ' The first sheet is kept by reference to check that it is the one deleted.
                  Dim first As SheetView = book.vspBook.Sheets(0)
                  SelectInSession(STAT.GetBookNodeFrom(book), 0)
                  ' Yes answers the question asked before a sheet is deleted.
                  AnswerMessage(DialogResult.Yes)
                  ClickSession("mnuEditDeleteSheetSession")
                  Assert.Equal(3, book.vspBook.Sheets.Count)
                  Assert.DoesNotContain(first, book.vspBook.Sheets.Cast(Of SheetView))
                  ' The book node loses the deleted sheet's child, leaving three.
                  Assert.Equal(3, STAT.GetBookNodeFrom(book).Nodes.Count)
                  Discard(book)
              End Sub)
    End Sub

    ''' <summary>Edit > Delete Sheet on the last sheet (holding data, Yes to the question) of the last
    ''' book, its tree node collapsed: the book keeps its other sheets' nodes and Charts is drawn
    ''' below the books.</summary>
    <Fact>
    Public Sub DeleteSheetKeepsChartsNodeBelowTheBooks()
        P.Run(Sub()
                  Dim first As frmBook = NewBook(), book As frmBook = NewBook()
                  ' The data tree is expanded, so the node positions compared below are laid out.
                  VST.fMainForm.treData.Expanded = True
                  book.vspBook.ActiveSheetIndex = 2
                  book.vspBook.ActiveSheet.SetValue(0, 0, 7)
                  ' The spread is given focus before the command, as a user working in the sheet
                  ' would have it.
                  book.vspBook.Focus()
                  AnswerMessage(DialogResult.Yes)
                  Click(book, "mnuEditDeleteSheet")
                  Dim bookNode As Infragistics.Win.UltraWinTree.UltraTreeNode = STAT.GetBookNodeFrom(book)
                  ' The remaining nodes keep the names of the first two sheets, in order.
                  Assert.Equal({"Sheet1", "Sheet2"}, bookNode.Nodes.Cast(Of Infragistics.Win.UltraWinTree.UltraTreeNode).Select(Function(n) n.Text))
                  ' The charts tree must start below the book's node.
                  Assert.True(VST.fMainForm.treGraph.Bounds.Top > bookNode.Bounds.Top)
                  Discard(first)
                  Discard(book)
              End Sub)
    End Sub

    <Fact>
    Public Sub SessionVariableDeleteRemovesItsColumn()
        P.Run(Sub()
                  Dim book As frmBook = NewBook()
                  ' Item 0 under the first sheet's node is its first variable, x in column A.
                  SelectInSession(STAT.GetSheetViewNodeFrom(book, book.vspBook.Sheets(0)), 0)
                  Assert.IsType(Of Variable)(VST.fMainForm.lvwSession.SelectedItems(0).Tag)
                  ClickSession("mnuEditDeleteSession")
                  With book.vspBook.Sheets(0)
                      ' With column A removed, y moves into column A, and A2 reads its 3.
                      Assert.Equal("y", .Columns(0).Label)
                      Assert.Equal(3.0, CDbl(.GetValue(1, 0)))
                  End With
                  Discard(book)
              End Sub)
    End Sub

    <Fact>
    Public Sub SessionSheetExportUsesSheetName()
        Dim file As String = TempFile(".txt")
        P.Run(Sub()
                  Dim book As frmBook = NewBook()
                  ' 42 is the only value on the second sheet, so the exported file must hold just
                  ' it.
                  book.vspBook.Sheets(1).SetValue(0, 0, 42)
                  ' Item 1 under the book node is the second sheet.
                  SelectInSession(STAT.GetBookNodeFrom(book), 1)
                  Dim proposed As String = Nothing
                  AnswerFile(file, Sub(text) proposed = text)
                  AnswerMessage(DialogResult.Yes)
                  ProgramFixture.Answer(Of frmCustomFileOption)(Sub(f) f.cmdOK.PerformClick())
                  ClickSession("mnuFileExportSession")
                  ' The file dialog offered the sheet's name, as read on the timer's first
                  ' attempt.
                  Assert.Equal(book.vspBook.Sheets(1).SheetName, proposed)
                  Assert.Equal("42", IO.File.ReadAllText(file).Trim())
                  Discard(book)
              End Sub)
        IO.File.Delete(file)
    End Sub

    ' ---- The report window's own commands (frmReport)

    Private Shared Sub ClickReport(ByVal report As frmReport, ByVal key As String)
        ' Like Click, but the sender is always the report's own tool manager.
        report.tlbChildManager_ToolClick(report.tlbChildManager, New ToolClickEventArgs(report.tlbChildManager.Tools(key), Nothing))
    End Sub

    Private Shared Function NewReport(ByVal text As String) As frmReport
        Dim report As frmReport = VST.fMainForm.NewReport(True)
        report.rtfReport.Text = text
        Return report
    End Function

    Private Shared Sub Discard(ByVal report As frmReport)
        ' The changed mark is cleared first, so Close asks nothing.
        report.ChangeMade = False
        report.Close()
    End Sub

    <Fact>
    Public Sub ReportSaveAsVsrAndOpenAgain()
        Dim file As String = TempFile(".vsr")
        ' Both variables are shared between the runs and the xdotool input in between.
        Dim again As frmReport = Nothing, line As Point
        P.Run(Sub()
                  Dim report As frmReport = NewReport("Mean" & vbTab & "12.5")
                  report.Summary.Title = "Heights"
                  AnswerFile(file)
                  ClickReport(report, "mnuFileSaveAs")
                  Assert.True(IO.File.Exists(file))
                  Assert.Equal(file, report.FileName)
                  ' Saving clears the report's changed mark.
                  Assert.False(report.ChangeMade)
                  report.Close()
                  again = DirectCast(VST.fMainForm.OpenDocument(file), frmReport)
                  ' The reloaded text is compared with trailing whitespace trimmed.
                  Assert.Equal("Mean" & vbTab & "12.5", again.rtfReport.Text.TrimEnd())
                  Assert.Equal("Heights", again.Summary.Title)
                  ' A screen point on the report's first line, computed while the window is in
                  ' reach.
                  line = again.rtfReport.PointToScreen(New Point(20, 8))
              End Sub)
        ' Its line selected with the keys and made bold, then Ctrl+End: no error, the report marked changed.
        ProgramFixture.Xdotool(String.Format("mousemove {0} {1} click 1 sleep 0.3 key ctrl+Home shift+End", line.X, line.Y))
        ' Bold is set through the state button in its own run, between the two xdotool inputs.
        P.Run(Sub() CType(again.tlbChildManager.Tools("cbtFormatBold"), StateButtonTool).Checked = True)
        ProgramFixture.Xdotool("key ctrl+End")
        P.Run(Sub()
                  ' Each error window is closed with Continue before the check, so none stays open
                  ' for later tests. The list being empty shows that none was raised.
                  Dim shown As List(Of frmException) = Application.OpenForms.OfType(Of frmException)().ToList
                  shown.ForEach(Sub(f) f.cmdContinue.PerformClick())
                  Assert.Empty(shown)
                  ' The caption ends with "*", the changed mark.
                  Assert.EndsWith("*", again.Text)
                  Discard(again)
              End Sub)
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub ReportExportTxt()
        Dim file As String = TempFile(".txt")
        P.Run(Sub()
                  Dim report As frmReport = NewReport("Mean" & vbTab & "12.5")
                  AnswerFile(file)
                  AnswerMessage(DialogResult.Yes)
                  ClickReport(report, "mnuFileExport")
                  ' The report's plain text is written to the file as it is.
                  Assert.Equal("Mean" & vbTab & "12.5", IO.File.ReadAllText(file).TrimEnd())
                  Assert.NotEqual(file, report.FileName)
                  Discard(report)
              End Sub)
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub ReportFindAndReplaceAll()
        P.Run(Sub()
                  Dim report As frmReport = NewReport("n = 12, mean = 12.5")
                  ProgramFixture.Answer(Of frmFind)(Sub(f)
                                                        f.cboFind.Text = "mean"
                                                        f.cmdNext.PerformClick()
                                                        f.cmdClose.PerformClick()
                                                    End Sub)
                  ClickReport(report, "mnuEditFind")
                  ' In "n = 12, mean = 12.5", "mean" starts at index 8, after "n = 12, ".
                  Assert.Equal(8, report.rtfReport.SelectionStart)
                  Assert.Equal("mean", report.rtfReport.SelectedText)
                  ProgramFixture.Answer(Of frmFind)(Sub(f)
                                                        f.cboFind.Text = "12"
                                                        f.cboReplace.Text = "14"
                                                        f.cmdReplaceAll.PerformClick()
                                                        f.cmdClose.PerformClick()
                                                    End Sub)
                  AnswerMessage(DialogResult.OK)
                  ClickReport(report, "mnuEditFindReplace")
                  ' Replace All changes both "12"s: "12" becomes "14" and "12.5" becomes "14.5".
                  Assert.Equal("n = 14, mean = 14.5", report.rtfReport.Text)
                  ' Ctrl+A, Delete: an empty report, no message, the next font read works.
                  Dim msgs As Integer = VST.fMainForm.rtfMessages.TextLength
                  ClickReport(report, "mnuEditSelAll")
                  ClickReport(report, "mnuEditDelete")
                  ' All three checks are joined into one string so that a single failure shows all
                  ' of them. The expected value is empty text, no new messages, and a selection
                  ' font named like the control's font.
                  Assert.Equal("||" & report.rtfReport.Font.Name, report.rtfReport.Text & "|" & VST.fMainForm.rtfMessages.Text.Substring(msgs) & "|" & report.rtfReport.SelectionFont.Name)
                  Discard(report)
              End Sub)
    End Sub

    <Fact>
    Public Sub ReportFontOfSelection()
        P.Run(Sub()
                  Dim report As frmReport = NewReport("Mean 12.5")
                  ' "Mean" is characters 0 to 3.
                  report.rtfReport.Select(0, 4)
                  AnswerNamed("DialogForm", Sub(f)
                                                DirectCast(OwnerOf(f), FontDialog).Font = New Font(FontFamily.GenericSansSerif, 16, FontStyle.Italic)
                                                DirectCast(FindControl(f, "OK"), Button).PerformClick()
                                            End Sub)
                  ClickReport(report, "mnuFormatFont")
                  Assert.Equal(16.0F, report.rtfReport.SelectionFont.Size)
                  Assert.True(report.rtfReport.SelectionFont.Italic)
                  ' (6, 2) selects "2.", inside "12.5" and outside the formatted word.
                  report.rtfReport.Select(6, 2)
                  Assert.NotEqual(16.0F, report.rtfReport.SelectionFont.Size)
                  Discard(report)
              End Sub)
    End Sub

    <Fact>
    Public Sub ReportPrintsAllLinesOverPages()
        If NoPrinter() Then Return
        Dim pdfs As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' The files already present are listed, so the new PDFs can be told apart with Except.
        Dim before As String() = If(IO.Directory.Exists(pdfs), IO.Directory.GetFiles(pdfs), New String() {})
        ' toFile starts as True, so the later False can only come from the dialog.
        Dim toFile As Boolean = True, messages As String = Nothing
        P.Run(Sub()
                  ' An empty report prints a blank page, with no message.
                  Dim msgs As Integer = VST.fMainForm.rtfMessages.TextLength
                  Dim empty As frmReport = NewReport("")
                  AnswerNamed("DialogForm", Sub(f) f.DialogResult = DialogResult.OK)
                  ClickReport(empty, "mnuFilePrint")
                  Discard(empty)
                  ' A title, a statistics table and 120 lines; the title set to 18 pt and the table to Courier New in the format boxes.
                  Dim report As frmReport = NewReport("Eigenvalues" & vbLf & "    1 | 1.600000 | 0.8000 |" & vbLf & "    2 | 0.400000 | 0.2000 |" & vbLf & String.Join(vbLf, Enumerable.Range(1, 120).Select(Function(i) "Row" & vbTab & i & String.Concat(Enumerable.Repeat(" 12.5", 28)) & " end")))
                  report.rtfReport.Select(0, 11)
                  CType(report.tlbChildManager.Tools("mnuFormatFontSize"), TextBoxTool).Text = "18"
                  report.rtfReport.Select(12, 55)
                  CType(report.tlbChildManager.Tools("mnuFormatFontName"), TextBoxTool).Text = "Courier New"
                  ' Two analyses added at the end through SelectedRtf, as the statistics dialogs do: each a "¤" line, a date line and a table in Courier New.
                  For Each run As Integer In {1, 2}
                      ' Each analysis is built in its own RichTextBox so that its font runs travel
                      ' with its RTF.
                      Dim analysis As New RichTextBox()
                      analysis.SelectedText = "¤" & vbNewLine & "Date" & run & " 2024-05-0" & run & vbNewLine
                      analysis.SelectionFont = New Font("Courier New", 10)
                      analysis.SelectedText = "Table" & run & " | 1.600000 |" & vbNewLine
                      ' The caret is put at the end before each insert, so the outputs follow one
                      ' another.
                      report.rtfReport.SelectionStart = report.rtfReport.TextLength
                      report.rtfReport.SelectedRtf = analysis.Rtf
                  Next
                  ' A line typed at the end, with Return: the text ends in a line break, the caret after it.
                  report.rtfReport.Select(report.rtfReport.TextLength, 0)
                  ' The typed line ends with a line feed and leaves the caret after it.
                  report.rtfReport.SelectedText = "The end" & vbLf
                  AnswerNamed("DialogForm", Sub(f)
                                                ' Mono's print to file ends the program: the dialog does not offer it.
                                                toFile = FindControl(f, "Print to file").Enabled
                                                f.DialogResult = DialogResult.OK
                                            End Sub)
                  ClickReport(report, "mnuFilePrint")
                  ' These are the messages written during the print; the check below requires
                  ' none.
                  messages = VST.fMainForm.rtfMessages.Text.Substring(msgs)
                  Discard(report)
              End Sub)
        Assert.False(toFile)
        Assert.Equal("", messages)
        ' cups-pdf writes each job as a PDF into ~/PDF; other jobs may land there too.
        Dim printed As String = "", found As String = Nothing
        Dim until As Date = Now.AddSeconds(15)
        ' Every 500 ms for up to 15 seconds, each new PDF is turned into text, with "-" sending it
        ' to standard output. The loop stops at the first one holding "Row", and found remembers
        ' it; the empty report's PDF has no "Row".
        Do While Not printed.Contains("Row") AndAlso Now < until
            Threading.Thread.Sleep(500)
            For Each pdf As String In If(IO.Directory.Exists(pdfs), IO.Directory.GetFiles(pdfs).Except(before), New String() {})
                Dim pdftotext As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                printed = pdftotext.StandardOutput.ReadToEnd()
                found = pdf
                If printed.Contains("Row") Then Exit For
            Next
        Loop
        ' 120 lines make 3 landscape pages, each line whole (on a page turned, a line is cut before its end).
        Assert.Equal(3, printed.TrimEnd(vbFormFeed(0)).Split(vbFormFeed(0)).Length)
        ' The regex matches only a row printed whole on one line, 28 × 12.5 then end. The numbers
        ' found must be exactly 1 to 120, in order.
        Assert.Equal(Enumerable.Range(1, 120).Select(Function(i) i.ToString), Text.RegularExpressions.Regex.Matches(printed, "Row\s+(\d+)(\s+12\.5){28}\s+end").Cast(Of Text.RegularExpressions.Match).Select(Function(m) m.Groups(1).Value))
        ' The last table line and "The end" must close the printed text.
        Assert.Matches("Table2 \| 1\.600000 \|\s+The end\s*$", printed)
        ' The empty report, printed first, gave a PDF of one blank page.
        Assert.Contains(vbFormFeed, IO.Directory.GetFiles(pdfs).Except(before).Select(Function(pdf) Process.Start(New ProcessStartInfo("pdftotext", """" & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}).StandardOutput.ReadToEnd))
        ' Each line in its own font: the table in the monospaced font ('|' as wide as '1'), the title higher than a row (all printed in the report's font before).
        Dim bbox As String = Process.Start(New ProcessStartInfo("pdftotext", "-bbox """ & found & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}).StandardOutput.ReadToEnd
        ' Returns the four box values of the first word that matches word. word is a regex
        ' fragment, which is why "|" is passed as "\|".
        Dim box As Func(Of String, Double()) = Function(word) Text.RegularExpressions.Regex.Match(bbox, "xMin=""([\d.]+)"" yMin=""([\d.]+)"" xMax=""([\d.]+)"" yMax=""([\d.]+)"">" & word & "<").Groups.Cast(Of Text.RegularExpressions.Group).Skip(1).Select(Function(g) Val(g.Value)).ToArray
        ' The width of "1" equals the width of "|" when both are rounded to one decimal place.
        Assert.Equal(box("1")(2) - box("1")(0), box("\|")(2) - box("\|")(0), 1)
        ' The title's box must be more than 1.5 times as tall as a row's. On failure, the start of
        ' the box output is shown.
        Assert.True(box("Eigenvalues")(3) - box("Eigenvalues")(1) > 1.5 * (box("Row")(3) - box("Row")(1)), bbox.Substring(0, 600))
        ' No two printed words overlap (the "¤" line of the second analysis printed over the date line under it).
        Dim overlaps As New List(Of String)
        ' The box output is split at "<page " so that words are compared only with words on the
        ' same page.
        For Each page As String In bbox.Split({"<page "}, StringSplitOptions.None)
            ' Each word is paired with its four box values.
            Dim w = Text.RegularExpressions.Regex.Matches(page, "xMin=""([\d.]+)"" yMin=""([\d.]+)"" xMax=""([\d.]+)"" yMax=""([\d.]+)"">([^<]*)<").Cast(Of Text.RegularExpressions.Match).Select(Function(m) New With {.Word = m.Groups(5).Value, .B = m.Groups.Cast(Of Text.RegularExpressions.Group).Skip(1).Take(4).Select(Function(g) Val(g.Value)).ToArray}).ToArray
            ' A pair counts as overlapping if the boxes overlap across at all and down by more
            ' than half the shorter height. Boxes 10–20 and 16–26 overlap by 4, under 5, so they
            ' pass; 10–20 and 12–22 overlap by 8 and are listed.
            overlaps.AddRange(From i In Enumerable.Range(0, w.Length) From j In Enumerable.Range(i + 1, w.Length - i - 1) Let a = w(i).B, b = w(j).B Where Math.Min(a(2), b(2)) > Math.Max(a(0), b(0)) AndAlso Math.Min(a(3), b(3)) - Math.Max(a(1), b(1)) > Math.Min(a(3) - a(1), b(3) - b(1)) / 2 Select w(i).Word & " over " & w(j).Word)
        Next
        Assert.Empty(overlaps)
    End Sub

    <Fact>
    Public Sub ReportPreviewShowsReport()
        If NoPrinter() Then Return
        P.Run(Sub()
                  ' The report has 120 short lines, "Row", a tab and its number, one per line.
                  Dim report As frmReport = NewReport(String.Join(vbLf, Enumerable.Range(1, 120).Select(Function(i) "Row" & vbTab & i)))
                  ' The user's selection, over two line breaks, is put back after the pages are laid out.
                  report.rtfReport.Select(4, 12)
                  Dim selected As String = report.rtfReport.SelectedText
                  Dim docName As String = Nothing
                  Dim pages As Integer, page As Size
                  ProgramFixture.Answer(Of PrintPreviewDialog)(Sub(f)
                                                                   docName = f.Document.DocumentName
                                                                   ' The pages the preview shows, laid out again by the report's own handlers.
                                                                   Dim c As New Drawing.Printing.PreviewPrintController
                                                                   f.Document.PrintController = c
                                                                   f.Document.Print()
                                                                   pages = c.GetPreviewPageInfo().Length
                                                                   page = c.GetPreviewPageInfo()(0).PhysicalSize
                                                                   f.Close()
                                                               End Sub)
                  ClickReport(report, "mnuFilePreview")
                  ' The preview's document is named after the caption without "*".
                  Assert.Equal(report.Text.Replace("*", ""), docName)
                  ' After the pages are laid out, the selection is the same text as before.
                  Assert.Equal(selected, report.rtfReport.SelectedText)
                  ' A landscape A4 page holds 6.27 in between its margins, 47 lines of the report's
                  ' 8.25 pt font, so 120 lines make 3 pages; the preview shows them landscape.
                  Assert.Equal(3, pages)
                  Assert.True(page.Width > page.Height, page.ToString)
                  Discard(report)
              End Sub)
    End Sub

    <Fact>
    Public Sub ReportZoomDialogAndZoomInOut()
        P.Run(Sub()
                  Dim report As frmReport = NewReport("Mean 12.5")
                  ProgramFixture.Answer(Of frmZoom)(Sub(f)
                                                        f.optZoom75.Checked = True
                                                        f.cmdOK.PerformClick()
                                                    End Sub)
                  ClickReport(report, "mnuViewZoom")
                  ' The 75% option gives a zoom factor of 0.75.
                  Assert.Equal(0.75F, report.rtfReport.ZoomFactor)
                  ClickReport(report, "mnuViewZoomIn")
                  Assert.Equal(1.0F, report.rtfReport.ZoomFactor)
                  ClickReport(report, "mnuViewZoomOut")
                  ClickReport(report, "mnuViewZoomOut")
                  ' One zoom-in gives 1.0, and two zoom-outs from there give 0.5.
                  Assert.Equal(0.5F, report.rtfReport.ZoomFactor)
                  Discard(report)
              End Sub)
    End Sub

    <Fact>
    Public Sub ReportNextAndPreviousOutput()
        P.Run(Sub()
                  ' Three outputs, each opening with its marker ¤ (at 0, 8 and 16): next output selects
                  ' the following marker, previous output the one before.
                  Dim report As frmReport = NewReport("¤Mean 1" & vbLf & "¤Mean 2" & vbLf & "¤Mean 3")
                  ' With the caret at the start, the first next-output selects the marker at 0
                  ' itself.
                  report.rtfReport.Select(0, 0)
                  Dim at As New List(Of String)
                  For Each key As String In {"mnuEditOutDown", "mnuEditOutDown", "mnuEditOutDown", "mnuEditOutUp"}
                      ClickReport(report, key)
                      at.Add(report.rtfReport.SelectionStart & report.rtfReport.SelectedText)
                  Next
                  ' The third next-output ends at 16; going back gives 8.
                  Assert.Equal({"0¤", "8¤", "16¤", "8¤"}, at)
                  Discard(report)
              End Sub)
    End Sub

    <Fact>
    Public Sub ReportPropertiesKeepNoWrap()
        P.Run(Sub()
                  ' A new report keeps a long line whole, as the dialog says (no wrap); wrap to window,
                  ' then no wrap: the dialog opened again shows no wrap.
                  Dim report As frmReport = NewReport("Mean" & String.Concat(Enumerable.Repeat(" 12.5", 100)))
                  Application.DoEvents()
                  Assert.Equal(0, report.rtfReport.GetLineFromCharIndex(report.rtfReport.TextLength))
                  Dim shown As New List(Of Boolean)
                  ' Wrap to window, back to no wrap, then once more to see what the dialog shows.
                  For Each toWindow As Boolean In {True, False, False}
                      ProgramFixture.Answer(Of frmReportProperty)(Sub(f)
                                                                      shown.Add(f.rdbWrapToWindow.Checked)
                                                                      If toWindow Then f.rdbWrapToWindow.Checked = True Else f.rdbWrapNo.Checked = True
                                                                      f.cmdOK.PerformClick()
                                                                  End Sub)
                      ClickReport(report, "mnuFormatDocument")
                  Next
                  ' The dialog shows no wrap first, wrap after it was chosen, and no wrap after
                  ' that was chosen.
                  Assert.Equal({False, True, False}, shown)
                  Assert.False(report.rtfReport.WordWrap)
                  Discard(report)
              End Sub)
    End Sub

    <Fact>
    Public Sub ReportSecondOutputBoldOnlyWhereMeant()
        P.Run(Sub()
                  ' Summary statistics twice into one report: in the second output the heading and the
                  ' label "Data book" are bold, the book's name after it and the statistics are not.
                  Dim book As frmBook = NewBook()
                  Dim report As frmReport = Nothing
                  For run As Integer = 1 To 2
                      ProgramFixture.Answer(Of frmSummaryDesc)(Sub(f)
                                                                  ' The variable list is made the active control
                                                                  ' before its first variable is selected and
                                                                  ' inserted.
                                                                  f.ActiveControl = f.lstVariable
                                                                  f.lstVariable.SetSelected(0, True)
                                                                  f.cmdInsertData.PerformClick()
                                                                  ' The first run takes the last entry of the window
                                                                  ' list. The second run finds the report from the
                                                                  ' first run through XData.Data.
                                                                  f.cboWindow.SelectedIndex = If(report Is Nothing, f.cboWindow.Items.Count - 1, f.cboWindow.Items.Cast(Of XData).ToList.FindIndex(Function(x) x.Data Is report))
                                                                  f.cmdOK.PerformClick()
                                                              End Sub)
                      Click(book, "mnuStatSummaryDesc")
                      ' The report is taken as the active child after each run; the book is then
                      ' activated again for the next command.
                      report = DirectCast(VST.fMainForm.ActiveMdiChild, frmReport)
                      book.Activate()
                  Next
                  Dim bold As Func(Of String, Boolean) = Function(part)
                                                            ' LastIndexOf finds each part in the second output.
                                                            report.rtfReport.Select(report.rtfReport.Text.LastIndexOf(part), part.Length)
                                                            Return report.rtfReport.SelectionFont.Bold
                                                        End Function
                  ' Four checks: the heading and the label are bold, while the book's file name
                  ' and the statistic are not.
                  Assert.Equal({True, True, False, False}, {bold("<<<<<<<<<<<<<<<<"), bold(VST.mainres.GetString("dialog.databook")), bold(book.FileName), bold("Mean")})
                  Discard(report)
                  Discard(book)
              End Sub)
    End Sub

    <Fact>
    Public Sub ReportPropertiesShowFile()
        Dim file As String = TempFile(".vsr")
        P.Run(Sub()
                  Dim report As frmReport = NewReport("Mean 12.5")
                  AnswerFile(file)
                  ClickReport(report, "mnuFileSaveAs")
                  Dim shown As String = Nothing, ok As Boolean
                  ProgramFixture.Answer(Of frmFileProperty)(Sub(f)
                                                                ' File name and folder are joined so that one Equal
                                                                ' checks both.
                                                                shown = f.txtFile.Text & "|" & f.txtLocation.Text
                                                                f.cmdOK.PerformClick()
                                                                ' Read after the click, so ok shows whether OK
                                                                ' closed the dialog with that result.
                                                                ok = f.DialogResult = DialogResult.OK
                                                            End Sub)
                  ClickReport(report, "mnuFileProperties")
                  ' The dialog shows the saved file's name and its folder separately.
                  Assert.Equal(IO.Path.GetFileName(file) & "|" & IO.Path.GetDirectoryName(file), shown)
                  ' OK is taken (a report's dialog has no summary to write).
                  Assert.True(ok)
                  Discard(report)
              End Sub)
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub ReportSendToRecipient()
        Dim outbox As String = IO.Path.Combine(IO.Path.GetTempPath, "outbox" & Guid.NewGuid.ToString("N"))
        ' Same outbox arrangement as the book's send test: the program writes its message into a
        ' fresh folder.
        Environment.SetEnvironmentVariable("GALDANEX_OUTBOX", outbox)
        Try
            P.Run(Sub()
                      Dim report As frmReport = NewReport("Mean 12.5")
                      ClickReport(report, "mnuFileSendRecipient")
                      Dim eml As String = IO.File.ReadAllText(IO.Directory.GetFiles(outbox, "*.eml")(0))
                      Assert.Contains("Subject: " & report.Text.Replace("*", ""), eml)
                      ' The report's text is encoded as one UTF-8 Base64 run and must appear in
                      ' the message.
                      Assert.Contains(Convert.ToBase64String(Text.Encoding.UTF8.GetBytes("Mean 12.5")), eml)
                      Discard(report)
                  End Sub)
        Finally
            Environment.SetEnvironmentVariable("GALDANEX_OUTBOX", Nothing)
            ' Removed in Finally even if an assertion fails.
            If IO.Directory.Exists(outbox) Then IO.Directory.Delete(outbox, True)
        End Try
    End Sub

End Class
