' Lets the user pick an ODBC data source, browse its tables and columns, build or edit a SELECT
' query, and load the query's rows into a new data book. Connecting fills the table list. Choosing
' a table lists its columns and writes a whole-table query, and changing the column selection
' rewrites that query. The SQL box is the one source of the command text, copied into
' m_CommandText on each change. Every database step opens its own ADO connection and closes it in
' a Finally block.
Imports System.Resources
Imports ADODB
Imports GaldaNex.STAT.DialogResult
Imports GaldaNex.STAT

Public Class frmDataBase

    Dim localres As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDataBase))

    Dim m_HelpTopic As String = "index.html"

    ''' <summary>
    ''' Handlers for OK, table selection and Connect are wired here because those methods carry no
    ''' Handles clause.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AddHandler cmdOK.Click, AddressOf cmdOK_Click
        AddHandler lstTables.SelectedIndexChanged, AddressOf lstTables_SelectedIndexChanged
        AddHandler cmdConnect.Click, AddressOf cmdConnect_Click
    End Sub

    ''' <summary>
    ''' Set only by Connect; while it is empty, the include-system-tables box and OK both do
    ''' nothing.
    ''' </summary>
    Private m_ConnectionString As String
    ''' <summary>
    ''' Trimmed copy of the SQL box, kept current by txtSQL_TextChanged; it is what OK and the
    ''' column lookup execute.
    ''' </summary>
    Private m_CommandText As String
    ''' <summary>
    ''' True while lstTables_SelectedIndexChanged fills and selects columns, so each SetSelected
    ''' call does not regenerate the SQL.
    ''' </summary>
    Private m_Exit As Boolean

    Private Sub frmDataBase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Reads the table schema through the current connection string and lists base tables, plus
    ''' system tables when the box is checked. Selecting index 0 at the end raises
    ''' lstTables_SelectedIndexChanged, which loads the first table's columns.
    ''' </summary>
    Private Function UpdateTableList() As Boolean
        Dim l_DBConnection As New Connection
        Try
            Dim l_Recordset As Recordset
            Cursor.Current = Cursors.WaitCursor
            lstTables.Items.Clear()
            l_DBConnection.Open(m_ConnectionString)
            l_Recordset = l_DBConnection.OpenSchema(SchemaEnum.adSchemaTables)
            With l_Recordset
                While Not .EOF
                    If (.Fields("TABLE_TYPE").Value.ToString = "TABLE") OrElse (chkIncludeSystemTable.Checked And .Fields("TABLE_TYPE").Value.ToString = "SYSTEM TABLE") Then
                        lstTables.Items.Add(.Fields("TABLE_NAME").Value.ToString)
                    End If
                    .MoveNext()
                End While
                .Close()
            End With
            lstTables.SelectedIndex = 0
        Catch E As Exception
            VST.SetMessage(E)
        Finally
            ' Runs even when the open or the schema read fails, so the connection is closed and
            ' the cursor restored on every path.
            l_DBConnection.Close()
            Cursor.Current = Cursors.Default
        End Try
    End Function

    Private Sub lstColumn_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstColumn.SelectedIndexChanged
        If m_Exit Then Exit Sub

        Dim l_ColumnCount As Integer = lstColumn.SelectedItems.Count
        Dim l_Index As Integer
        ' With every column selected, the text is the whole table's query rather than a generated
        ' column list.
        If l_ColumnCount = lstColumn.Items.Count Then
            txtSQL.Text = "SELECT * FROM " & """" & lstTables.SelectedItem.ToString & """"
        Else
            If l_ColumnCount = 0 Then
                txtSQL.Text = ""
            Else
                ' Selecting A and C of table T gives SELECT  "A" , "C"  FROM "T", with names
                ' double-quoted as identifiers. An empty selection clears the box, which leaves OK
                ' doing nothing.
                txtSQL.Text = "SELECT " & " " & """" & lstColumn.SelectedItems(0).ToString & """" & " "
                For l_Index = 1 To (lstColumn.SelectedItems.Count - 1)
                    txtSQL.Text = txtSQL.Text & ", " & """" & lstColumn.SelectedItems(l_Index).ToString & """" & " "
                Next
                txtSQL.Text = txtSQL.Text & " FROM " & """" & lstTables.SelectedItem.ToString & """"
            End If
        End If
    End Sub

    ''' <summary>
    ''' The data source box holds an ODBC connection string; a bare name is taken as a DSN.
    ''' </summary>
    Private Sub cmdConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        m_ConnectionString = txtDataSource.Text.Trim
        If m_ConnectionString <> "" AndAlso m_ConnectionString.IndexOf("="c) < 0 Then m_ConnectionString = "DSN=" & m_ConnectionString
        UpdateTableList()
    End Sub

    ''' <summary>
    ''' Lists the selected table's columns, all selected, and writes the query for the whole table.
    ''' m_Exit keeps lstColumn_SelectedIndexChanged from rewriting the SQL meanwhile.
    ''' </summary>
    Private Sub lstTables_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If lstTables.SelectedIndex < 0 Then Exit Sub
        Dim l_DBConnection As New Connection
        Try
            m_Exit = True
            lstColumn.Items.Clear()
            ' Written before Execute on purpose: setting the text raises txtSQL_TextChanged, which
            ' updates m_CommandText, so the next statement runs this table's query to learn its
            ' columns.
            txtSQL.Text = "SELECT * FROM " & """" & lstTables.SelectedItem.ToString & """"
            l_DBConnection.Open(m_ConnectionString)
            With l_DBConnection.Execute(m_CommandText)
                For l_Index As Integer = 0 To .Fields.Count - 1
                    ' Items.Add returns the new index, which is selected at once, so every column
                    ' ends up selected.
                    lstColumn.SetSelected(lstColumn.Items.Add(.Fields(l_Index).Name), True)
                Next
                .Close()
            End With
        Catch ex As Exception
            VST.SetMessage(ex)
        Finally
            l_DBConnection.Close()
            ' Reset in Finally so a failed lookup does not leave later column changes ignored.
            m_Exit = False
        End Try
    End Sub

    ''' <summary>
    ''' Runs the query and copies its rows into the first sheet of a new data book, the field
    ''' names as column labels.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Nothing runs until Connect has set a source and the SQL box is non-empty.
        If m_ConnectionString = "" OrElse m_CommandText = "" Then Exit Sub
        Dim l_DBConnection As New Connection
        Try
            Cursor.Current = Cursors.WaitCursor
            l_DBConnection.Open(m_ConnectionString)
            Dim l_Recordset As Recordset = l_DBConnection.Execute(m_CommandText)
            Dim l_Book As frmBook = VST.fMainForm.NewDataBook(True, 1)
            Dim l_Row As Integer
            With l_Book.vspBook.ActiveSheet
                ' The sheet grows to fit the fields but is never shrunk.
                If .ColumnCount < l_Recordset.Fields.Count Then .ColumnCount = l_Recordset.Fields.Count
                For l_Index As Integer = 0 To l_Recordset.Fields.Count - 1
                    .Columns(l_Index).Label = l_Recordset.Fields(l_Index).Name
                Next
                While Not l_Recordset.EOF
                    ' The row count grows one record at a time; three records raise it to at least
                    ' 3.
                    If l_Row >= .RowCount Then .RowCount = l_Row + 1
                    For l_Index As Integer = 0 To l_Recordset.Fields.Count - 1
                        ' Null fields leave the cell unset.
                        If Not IsDBNull(l_Recordset.Fields(l_Index).Value) Then .Cells(l_Row, l_Index).Value = l_Recordset.Fields(l_Index).Value
                    Next
                    l_Row += 1
                    l_Recordset.MoveNext()
                End While
            End With
            l_Recordset.Close()
            ' The source and table travel with the book, and the table is recorded only when one
            ' is selected, even if the SQL was typed by hand.
            l_Book.msDSN = m_ConnectionString
            If lstTables.SelectedIndex >= 0 Then l_Book.msTable = lstTables.SelectedItem.ToString
            l_Book.SetChange(True)
            DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            ' On an exception the message is shown and the form stays open, so the user can change
            ' the query and try again.
            VST.SetMessage(ex)
        Finally
            l_DBConnection.Close()
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub txtSQL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSQL.TextChanged
        m_CommandText = txtSQL.Text.Trim
    End Sub

    Private Sub chkIncludeSystemTable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIncludeSystemTable.CheckedChanged
        ' Nothing to refresh until Connect has set a source.
        If m_ConnectionString = "" Then Exit Sub
        UpdateTableList()
    End Sub


    Private Sub frm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Marking the event handled stops the default help handling before the form's own topic is
        ' shown.
        hlpevent.Handled = True
        STAT.ShowHelpTopic(Me, m_HelpTopic)
    End Sub
End Class
