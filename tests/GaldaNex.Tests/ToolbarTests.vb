Imports GaldaNex.Win

''' <summary>The main window's menus merged with the active data book's, used as the user does.</summary>
<Collection("Program")>
Public Class ToolbarTests
    Private ReadOnly P As ProgramFixture

    Public Sub New(ByVal fixture As ProgramFixture)
        P = fixture
    End Sub

    ''' <summary>File > Close is in the main window's and in the book's File menu: the merged menu
    ''' shows it once, and a click on it reaches the book's handler, which closes the book.</summary>
    <Fact>
    Public Sub MergedFileCloseIsOneItemAndClosesTheBook()
        P.Run(Sub()
                  Dim book As frmBook = VST.fMainForm.NewDataBook(True, 1)
                  Application.DoEvents()
                  Dim fileMenu = VST.fMainForm.MainMenuStrip.Items.OfType(Of ToolStripMenuItem)().First(Function(i) (i.Text & "").Replace("&", "") = "File")
                  Dim closes = fileMenu.DropDownItems.OfType(Of ToolStripMenuItem)().Where(Function(i) (i.Text & "").Replace("&", "") = "Close").ToList()
                  Assert.Single(closes)
                  closes(0).PerformClick()
                  Application.DoEvents()
                  Assert.True(book.IsDisposed)
              End Sub)
    End Sub
End Class
