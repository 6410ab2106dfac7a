' Stands in for ADODB (Microsoft ActiveX Data Objects): Connection, Recordset, Fields, Field and
' SchemaEnum, as far as the database import (frmDataBase) lists the tables of a data source and
' reads the rows of a query (Connection.Execute).
' Works over System.Data.Odbc, so the data source is an ODBC one (unixODBC with odbc-postgresql
' or odbc-mariadb here). Open takes an ODBC connection string ("DSN=...;UID=...;PWD=..." or
' "Driver={...};Server=...;Database=...") or an ADO one for the ODBC provider MSDASQL
' ("Provider=MSDASQL;Data Source=dsn;User ID=...;Password=..." or with Extended Properties).
' OpenSchema(adSchemaTables) gives TABLE_CATALOG, TABLE_SCHEMA, TABLE_NAME, TABLE_TYPE rows:
' from the driver's table list (OdbcConnection.GetSchema) where the framework has it, else from
' INFORMATION_SCHEMA.TABLES of the current database (Mono), with the types named as ODBC names
' them: TABLE, VIEW, SYSTEM TABLE, SYSTEM VIEW.
Imports System.Data.Common
Imports System.Data.Odbc

Namespace ADODB

    Public Enum SchemaEnum
        adSchemaTables = 20
    End Enum

    Public Class Connection
        Private m_Connection As OdbcConnection

        Public Sub Open(ByVal ConnectionString As String)
            ' Without a Provider the string is an ODBC one already; with one, it is read by ADO's
            ' quoting rules and its keys are put into ODBC's.
            Dim odbc As New DbConnectionStringBuilder(True) With {.ConnectionString = ConnectionString}
            If odbc.ContainsKey("Provider") Then
                Dim ado As New DbConnectionStringBuilder With {.ConnectionString = ConnectionString}
                odbc.Clear()
                For Each key As String In ado.Keys
                    Dim value As String = CStr(ado(key))
                    Select Case key.ToLowerInvariant()
                        Case "provider"
                            If Not value.StartsWith("MSDASQL", StringComparison.OrdinalIgnoreCase) Then
                                Throw New NotSupportedException("Provider " & value & " is not available: only ODBC data sources (MSDASQL) are.")
                            End If
                        Case "persist security info", "prompt", "mode"
                        Case "data source" : odbc("DSN") = value
                        Case "user id" : odbc("UID") = value
                        Case "password" : odbc("PWD") = value
                        Case "extended properties"
                            Dim ext As New DbConnectionStringBuilder(True) With {.ConnectionString = value}
                            For Each k As String In ext.Keys
                                odbc(k) = ext(k)
                            Next
                        Case Else : odbc(key) = value
                    End Select
                Next
            End If
            Close()
            m_Connection = New OdbcConnection(odbc.ConnectionString)
            m_Connection.Open()
        End Sub

        Public Function OpenSchema(ByVal Schema As SchemaEnum) As Recordset
            If m_Connection Is Nothing Then Throw New InvalidOperationException("The connection is closed.")
            If Schema <> SchemaEnum.adSchemaTables Then Throw New NotSupportedException("Schema " & Schema.ToString())
            Dim names As String() = {"TABLE_CATALOG", "TABLE_SCHEMA", "TABLE_NAME", "TABLE_TYPE"}
            Dim rows As New List(Of Object())
            Dim tables As DataTable = Nothing
            Try
                tables = m_Connection.GetSchema("Tables")
            Catch ex As Exception
                ' Mono's OdbcConnection has no schema tables: the standard views serve instead.
            End Try
            If tables IsNot Nothing Then
                For Each r As DataRow In tables.Rows
                    rows.Add(New Object() {r("TABLE_CAT"), r("TABLE_SCHEM"), r("TABLE_NAME"), r("TABLE_TYPE")})
                Next
            Else
                Using cmd As New OdbcCommand("SELECT table_catalog, table_schema, table_name, table_type FROM information_schema.tables WHERE table_catalog = ? OR table_schema = ? ORDER BY table_schema, table_name", m_Connection)
                    cmd.Parameters.AddWithValue("catalog", m_Connection.Database)
                    cmd.Parameters.AddWithValue("schema", m_Connection.Database)
                    Using reader As OdbcDataReader = cmd.ExecuteReader()
                        While reader.Read()
                            Dim owner As String = reader.GetValue(1).ToString().ToLowerInvariant()
                            Dim isSystem As Boolean = (owner = "information_schema" OrElse owner = "pg_catalog" OrElse owner = "mysql" OrElse owner = "performance_schema" OrElse owner = "sys")
                            Dim type As String = reader.GetValue(3).ToString().ToUpperInvariant()
                            Select Case type
                                Case "BASE TABLE" : type = If(isSystem, "SYSTEM TABLE", "TABLE")
                                Case "VIEW" : type = If(isSystem, "SYSTEM VIEW", "VIEW")
                            End Select
                            rows.Add(New Object() {reader.GetValue(0), reader.GetValue(1), reader.GetValue(2), type})
                        End While
                    End Using
                End Using
            End If
            Return New Recordset(names, rows)
        End Function

        ''' <summary>Runs a command and reads its rows in full.</summary>
        Public Function Execute(ByVal CommandText As String) As Recordset
            If m_Connection Is Nothing Then Throw New InvalidOperationException("The connection is closed.")
            Using cmd As New OdbcCommand(CommandText, m_Connection)
                Using reader As OdbcDataReader = cmd.ExecuteReader()
                    Dim names(reader.FieldCount - 1) As String
                    For i As Integer = 0 To names.Length - 1
                        names(i) = reader.GetName(i)
                    Next
                    Dim rows As New List(Of Object())
                    While reader.Read()
                        Dim row(names.Length - 1) As Object
                        reader.GetValues(row)
                        rows.Add(row)
                    End While
                    Return New Recordset(names, rows)
                End Using
            End Using
        End Function

        Public Sub Close()
            If m_Connection IsNot Nothing Then m_Connection.Dispose()
            m_Connection = Nothing
        End Sub
    End Class

    ''' <summary>Rows read in full, walked with EOF and MoveNext.</summary>
    Public Class Recordset
        Private ReadOnly m_Rows As List(Of Object())
        Private m_Position As Integer
        Private ReadOnly m_Fields As Fields

        Friend Sub New(ByVal Names As String(), ByVal Rows As List(Of Object()))
            m_Rows = Rows
            m_Fields = New Fields(Me, Names)
        End Sub

        Public ReadOnly Property EOF() As Boolean
            Get
                Return m_Rows Is Nothing OrElse m_Position >= m_Rows.Count
            End Get
        End Property

        Public ReadOnly Property Fields() As Fields
            Get
                Return m_Fields
            End Get
        End Property

        Public Sub MoveNext()
            If EOF Then Throw New InvalidOperationException("Either BOF or EOF is True.")
            m_Position += 1
        End Sub

        Public Sub Close()
            m_Position = m_Rows.Count
        End Sub

        Friend Function Value(ByVal Index As Integer) As Object
            If EOF Then Throw New InvalidOperationException("Either BOF or EOF is True.")
            Return m_Rows(m_Position)(Index)
        End Function
    End Class

    Public Class Fields
        Implements IEnumerable
        Private ReadOnly m_Fields As List(Of Field)

        Friend Sub New(ByVal Owner As Recordset, ByVal Names As String())
            m_Fields = Names.Select(Function(n, i) New Field(Owner, n, i)).ToList()
        End Sub

        ''' <summary>A field by name (case-insensitive) or by 0-based position.</summary>
        Default Public ReadOnly Property Item(ByVal Index As Object) As Field
            Get
                If TypeOf Index Is String Then
                    Dim f As Field = m_Fields.FirstOrDefault(Function(x) String.Equals(x.Name, CStr(Index), StringComparison.OrdinalIgnoreCase))
                    If f Is Nothing Then Throw New IndexOutOfRangeException("Item cannot be found in the collection: " & CStr(Index))
                    Return f
                End If
                Return m_Fields(CInt(Index))
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return m_Fields.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_Fields.GetEnumerator()
        End Function
    End Class

    Public Class Field
        Private ReadOnly m_Owner As Recordset
        Private ReadOnly m_Index As Integer

        Friend Sub New(ByVal Owner As Recordset, ByVal Name As String, ByVal Index As Integer)
            m_Owner = Owner
            Me.Name = Name
            m_Index = Index
        End Sub

        Public ReadOnly Property Name() As String

        ''' <summary>The value in the current row.</summary>
        Public ReadOnly Property Value() As Object
            Get
                Return m_Owner.Value(m_Index)
            End Get
        End Property
    End Class

End Namespace
