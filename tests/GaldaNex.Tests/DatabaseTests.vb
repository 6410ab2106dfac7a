Imports System.Data.Odbc
Imports GaldaNex.Win

''' <summary>
''' File > Open Database (frmDataBase) against an ODBC data source: the connection string is taken
''' from the environment variable GALDANEX_TEST_ODBC, e.g.
''' Driver={PostgreSQL Unicode};Server=localhost;Port=5432;Database=galda;Uid=galda;Pwd=galda
''' Without it (no database server configured) the tests pass without running.
''' </summary>
<Collection("Program")>
Public Class DatabaseTests
    Private ReadOnly P As ProgramFixture

    Public Sub New(ByVal fixture As ProgramFixture)
        P = fixture
    End Sub

    ''' <summary>Connect, pick the table and two of its three columns, OK: a new data book holds
    ''' the rows, the field names as column labels.</summary>
    <Fact>
    Public Sub ImportTwoColumnsOfATableIntoANewBook()
        Import(Sub(f)
                   f.lstColumn.SetSelected(f.lstColumn.Items.IndexOf("label"), True)
                   f.lstColumn.SetSelected(f.lstColumn.Items.IndexOf("x"), True)
               End Sub,
               Sub(sheet)
                   Assert.Equal("label", sheet.Columns(0).Label)
                   Assert.Equal("x", sheet.Columns(1).Label)
                   Assert.Equal("c", CStr(sheet.GetValue(2, 0)))
                   Assert.Equal(8.0, CDbl(sheet.GetValue(0, 1)) + CDbl(sheet.GetValue(1, 1)) + CDbl(sheet.GetValue(2, 1)))
               End Sub)
    End Sub

    ''' <summary>One column picked, then the others too: every column is imported.</summary>
    <Fact>
    Public Sub ColumnsPickedOneByOneUpToAllImportEveryColumn()
        Import(Sub(f)
                   For Each c In {"x", "id", "label"}
                       f.lstColumn.SetSelected(f.lstColumn.Items.IndexOf(c), True)
                   Next
               End Sub,
               Sub(sheet)
                   Assert.Equal("id", sheet.Columns(0).Label)
                   Assert.Equal("x", sheet.Columns(2).Label)
                   Assert.Equal(6, CInt(sheet.GetValue(0, 0)) + CInt(sheet.GetValue(1, 0)) + CInt(sheet.GetValue(2, 0)))
               End Sub)
    End Sub

    ''' <summary>Makes a table (id, label, x) of three rows, runs the dialog on it: connect, pick the
    ''' table, clear the columns, pick, OK; checks the new book's first sheet; drops the table.</summary>
    Private Sub Import(ByVal pick As Action(Of frmDataBase), ByVal check As Action(Of FarPoint.Win.Spread.SheetView))
        Dim cs As String = Environment.GetEnvironmentVariable("GALDANEX_TEST_ODBC")
        If String.IsNullOrEmpty(cs) Then Return
        Dim table As String = "galdanex_test_" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Using cn As New OdbcConnection(cs)
            cn.Open()
            ' The server's open connections (PostgreSQL), once those just closed have ended.
            Dim opened As Func(Of Long) = Function()
                                              Threading.Thread.Sleep(500)
                                              Return CLng(New OdbcCommand("SELECT count(*) FROM pg_stat_activity WHERE usename = current_user", cn).ExecuteScalar())
                                          End Function
            Dim left As Long
            Using cmd As New OdbcCommand("CREATE TABLE " & table & " (id integer, label varchar(10), x double precision)", cn)
                cmd.ExecuteNonQuery()
            End Using
            Try
                For Each row In {New Object() {1, "a", 1.5}, New Object() {2, "b", 2.5}, New Object() {3, "c", 4.0}}
                    Using cmd As New OdbcCommand("INSERT INTO " & table & " VALUES (?, ?, ?)", cn)
                        cmd.Parameters.AddWithValue("id", row(0))
                        cmd.Parameters.AddWithValue("label", row(1))
                        cmd.Parameters.AddWithValue("x", row(2))
                        cmd.ExecuteNonQuery()
                    End Using
                Next
                P.Run(Sub()
                          ProgramFixture.Answer(Of frmDataBase)(Sub(f)
                                                                    f.txtDataSource.Text = cs
                                                                    f.cmdConnect.PerformClick()
                                                                    ' Listing the tables again (system tables too) leaves no connection open.
                                                                    left = opened()
                                                                    f.chkIncludeSystemTable.Checked = True
                                                                    left = opened() - left
                                                                    f.lstTables.ClearSelected()
                                                                    f.lstTables.SetSelected(f.lstTables.Items.IndexOf(table), True)
                                                                    f.lstColumn.ClearSelected()
                                                                    pick(f)
                                                                    f.cmdOK.PerformClick()
                                                                End Sub)
                          Dim fileMenu = VST.fMainForm.MainMenuStrip.Items.OfType(Of ToolStripMenuItem)().First(Function(i) (i.Text & "").Replace("&", "") = "File")
                          fileMenu.DropDownItems.OfType(Of ToolStripMenuItem)().First(Function(i) (i.Text & "").Replace("&", "").StartsWith("Open Database")).PerformClick()
                          Dim book = DirectCast(VST.fMainForm.ActiveMdiChild, frmBook)
                          check(book.vspBook.ActiveSheet)
                          Assert.Equal(0L, left)
                          book.SetChange(False)
                          book.Close()
                      End Sub)
            Finally
                Using cmd As New OdbcCommand("DROP TABLE " & table, cn)
                    cmd.ExecuteNonQuery()
                End Using
            End Try
        End Using
    End Sub
End Class
