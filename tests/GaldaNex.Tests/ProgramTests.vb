Imports GaldaNex.Win

''' <summary>The start and the main window's jobs, through the program's own code.</summary>
<Collection("Program")>
Public Class ProgramTests
    Private ReadOnly P As ProgramFixture

    Public Sub New(ByVal fixture As ProgramFixture)
        P = fixture
    End Sub

    <Fact>
    Public Sub StartShowsMainWindowBehindTrial()
        P.Run(Sub()
                  Assert.True(VST.fMainForm.Visible)
                  Assert.True(VST.CurrentLicense.IsTrial)
                  Assert.False(VST.CurrentLicense.Expired)
              End Sub)
    End Sub

    <Fact>
    Public Sub NewDataBookHasThreeSheets()
        P.Run(Sub()
                  Dim book As frmBook = VST.fMainForm.NewDataBook(True, 3)
                  Assert.Equal(3, book.vspBook.Sheets.Count)
                  Assert.Same(book, VST.fMainForm.ActiveMdiChild)
                  book.vspBook.ActiveSheet.SetValue(0, 0, 4.5)
                  Assert.Equal(4.5, CDbl(book.vspBook.ActiveSheet.GetValue(0, 0)))
              End Sub)
    End Sub
End Class
