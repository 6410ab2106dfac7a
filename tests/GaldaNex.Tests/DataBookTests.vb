Imports GaldaNex.Win
Imports Infragistics.Win.UltraWinToolbars
Imports FarPoint.Win.Spread

''' <summary>The data book's own commands (issue 10), each through tlbChildManager_ToolClick.</summary>
<Collection("Program")>
Public Class DataBookTests
    Private ReadOnly P As ProgramFixture

    Public Sub New(ByVal fixture As ProgramFixture)
        P = fixture
    End Sub

    Private Shared Sub Click(ByVal book As frmBook, ByVal key As String, Optional ByVal sender As Object = Nothing)
        book.tlbChildManager_ToolClick(If(sender, book.tlbChildManager), New ToolClickEventArgs(book.tlbChildManager.Tools(key), Nothing))
    End Sub

    ''' <summary>Answers the next shown form whose class is named typeName (a file dialog, a message box).</summary>
    Private Shared Sub AnswerNamed(ByVal typeName As String, ByVal act As Action(Of Form))
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms
                                     If f.GetType.Name = typeName AndAlso f.Visible Then
                                         tmr.Stop() : tmr.Dispose() : act(f) : Exit For
                                     End If
                                 Next
                             End Sub
        tmr.Start()
    End Sub

    ''' <summary>Types fileName into the next file dialog and clicks its Open/Save button.</summary>
    Private Shared Sub AnswerFile(ByVal fileName As String)
        AnswerNamed("DialogForm", Sub(f)
                                      Dim dlg As Object = f.GetType.GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
                                      Dim t As Type = GetType(FileDialog)
                                      Dim fl As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                                      DirectCast(t.GetField("fileNameComboBox", fl).GetValue(dlg), ComboBox).Text = fileName
                                      DirectCast(t.GetField("openSaveButton", fl).GetValue(dlg), Button).PerformClick()
                                  End Sub)
    End Sub

    ''' <summary>Clicks the button of the next message box whose result is result.</summary>
    Private Shared Sub AnswerMessage(ByVal result As DialogResult)
        AnswerNamed("MessageBoxForm", Sub(f) f.DialogResult = result)
    End Sub

    Private Shared Function TempFile(ByVal ext As String) As String
        Return IO.Path.Combine(IO.Path.GetTempPath, "book" & Guid.NewGuid.ToString("N").Substring(0, 8) & ext)
    End Function

    Private Shared Function NewBook() As frmBook
        Dim book As frmBook = VST.fMainForm.NewDataBook(True, 3)
        With book.vspBook.ActiveSheet
            .SetValue(0, 0, 2) : .SetValue(1, 0, 4) : .SetValue(2, 0, 9)
            .SetValue(0, 1, 1) : .SetValue(1, 1, 3) : .SetValue(2, 1, 5)
            .Columns(0).Label = "x" : .Columns(1).Label = "y"
        End With
        Return book
    End Function

    Private Shared Sub Discard(ByVal book As frmBook)
        book.SetChange(False)
        book.Close()
    End Sub

    ' ---- File

    <Fact>
    Public Sub SaveAsVstAndOpenAgainKeepsEverything()
        Dim file As String = TempFile(".vst")
        P.Run(Sub()
                  Dim book As frmBook = NewBook()
                  With book.vspBook.ActiveSheet
                      .SetFormula(3, 0, "SUM(A1:A3)")
                      .Cells(0, 2).CellType = New FarPoint.Win.Spread.CellType.TextCellType
                      .SetValue(0, 2, "abc")
                  End With
                  book.Summary.Title = "Heights"
                  AnswerFile(file)
                  Click(book, "mnuFileSaveAs")
                  Assert.True(IO.File.Exists(file))
                  Assert.Equal(file, book.FileName)
                  book.Close()
                  Dim again As frmBook = DirectCast(VST.fMainForm.OpenDocument(file), frmBook)
                  With again.vspBook.ActiveSheet
                      Assert.Equal(4.0, CDbl(.GetValue(1, 0)))
                      Assert.Equal("SUM(A1:A3)", .GetFormula(3, 0))
                      Assert.Equal(15.0, CDbl(.GetValue(3, 0)))
                      Assert.Equal("y", .Columns(1).Label)
                      Assert.IsType(Of FarPoint.Win.Spread.CellType.TextCellType)(.Cells(0, 2).CellType)
                  End With
                  Assert.Equal(3, again.vspBook.Sheets.Count)
                  Assert.Equal("Heights", again.Summary.Title)
                  again.vspBook.ActiveSheet.SetValue(5, 5, 1)
                  Click(again, "mnuFileSave")
                  again.Close()
                  Dim third As frmBook = DirectCast(VST.fMainForm.OpenDocument(file), frmBook)
                  Assert.Equal(1.0, CDbl(third.vspBook.ActiveSheet.GetValue(5, 5)))
                  third.Close()
              End Sub)
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub ExportXlsAndImportIt()
        Dim file As String = TempFile(".xls")
        P.Run(Sub()
                  Dim book As frmBook = NewBook()
                  AnswerFile(file)
                  AnswerMessage(DialogResult.Yes)
                  ProgramFixture.Answer(Of frmCustomFileOption)(Sub(f) f.cmdOK.PerformClick())
                  Click(book, "mnuFileExport")
                  Assert.True(IO.File.Exists(file), VST.fMainForm.rtfMessages.Text & String.Join(",", IO.Directory.GetFiles(IO.Path.GetTempPath, "book*")))
                  Assert.NotEqual(file, book.FileName)
                  AnswerFile(file)
                  ProgramFixture.Answer(Of frmCustomFileOption)(Sub(f) f.cmdOK.PerformClick())
                  Click(book, "mnuFileImport")
                  Assert.Equal(4, book.vspBook.Sheets.Count)
                  With book.vspBook.ActiveSheet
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
                                                                    f.rdbColumnDelimiterSemicolon.Checked = True
                                                                    f.cmdOK.PerformClick()
                                                                End Sub)
                  Click(book, "mnuFileExport")
                  Assert.Equal("2;1" & vbCrLf & "4;3" & vbCrLf & "9;5", IO.File.ReadAllText(file).TrimEnd())
                  AnswerFile(file)
                  ProgramFixture.Answer(Of frmCustomFileOption)(Sub(f)
                                                                    f.rdbColumnDelimiterSemicolon.Checked = True
                                                                    f.cmdOK.PerformClick()
                                                                End Sub)
                  Click(book, "mnuFileImport")
                  With book.vspBook.ActiveSheet
                      Assert.Equal(IO.Path.GetFileNameWithoutExtension(file), .SheetName)
                      Assert.Equal("9", .GetText(2, 0))
                      Assert.Equal("5", .GetText(2, 1))
                  End With
                  Discard(book)
              End Sub)
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub FilePropertiesEditSummary()
        P.Run(Sub()
                  Dim book As frmBook = NewBook()
                  ProgramFixture.Answer(Of frmFileProperty)(Sub(f)
                                                                f.txtTitle.Text = "Survey"
                                                                f.txtAuthor.Text = "Ann"
                                                                f.cmdOK.PerformClick()
                                                            End Sub)
                  Click(book, "mnuFileProperties")
                  Assert.Equal("Survey", book.Summary.Title)
                  Assert.Equal("Ann", book.Summary.Author)
                  Discard(book)
              End Sub)
    End Sub

    <Fact>
    Public Sub SendToRecipientAndAsAttachmentWriteOutbox()
        Dim outbox As String = IO.Path.Combine(IO.Path.GetTempPath, "outbox" & Guid.NewGuid.ToString("N"))
        Environment.SetEnvironmentVariable("GALDANEX_OUTBOX", outbox)
        Try
            P.Run(Sub()
                      Dim book As frmBook = NewBook()
                      Click(book, "mnuFileSendRecipient")
                      Dim files As String() = IO.Directory.GetFiles(outbox, "*.eml")
                      Assert.Equal(1, files.Length)
                      Dim eml As String = IO.File.ReadAllText(files(0))
                      Assert.Contains("Subject: " & book.Text.Replace("*", ""), eml)
                      Assert.Contains(Convert.ToBase64String(Text.Encoding.UTF8.GetBytes("2" & vbTab & "1" & vbCrLf & "4" & vbTab & "3" & vbCrLf & "9" & vbTab & "5" & vbCrLf)), eml)
                      IO.File.Delete(files(0))
                      Click(book, "mnuFileSendAttachment")
                      eml = IO.File.ReadAllText(IO.Directory.GetFiles(outbox, "*.eml")(0))
                      Assert.Contains("filename=""" & book.Text.Replace("*", "") & ".vst""", eml)
                      Discard(book)
                  End Sub)
        Finally
            Environment.SetEnvironmentVariable("GALDANEX_OUTBOX", Nothing)
            If IO.Directory.Exists(outbox) Then IO.Directory.Delete(outbox, True)
        End Try
    End Sub

    <Fact>
    Public Sub CloseAsksToSaveWhenChanged()
        P.Run(Sub()
                  Dim book As frmBook = NewBook()
                  book.SetChange(True)
                  AnswerMessage(DialogResult.Cancel)
                  Click(book, "mnuFileClose")
                  Assert.False(book.IsDisposed)
                  AnswerMessage(DialogResult.No)
                  Click(book, "mnuFileClose")
                  Assert.True(book.IsDisposed)
              End Sub)
    End Sub

End Class
