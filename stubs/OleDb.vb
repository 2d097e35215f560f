' Stand-in for System.Data.OleDb and the Jet provider, which don't run under Mono on Linux.
' It hands the work on to SQLite through unixODBC (driver {SQLite3}): Data Source names the SQLite file
' that stands in for the .mdb file; Provider, User ID, Password and Mode are taken and not used.
' Compiled into the program only where the build is not on Windows. Only the members the program calls.
Imports System.Data.Common
Imports System.Data.Odbc

Namespace Global.System.Data.OleDb

    Public Class OleDbSchemaGuid
        Public Shared ReadOnly Tables As Guid = Guid.NewGuid()
        Public Shared ReadOnly Columns As Guid = Guid.NewGuid()
    End Class

    Public Class OleDbConnection
        Friend ReadOnly Odbc As OdbcConnection

        Public Sub New(ByVal connectionString As String)
            Dim parts As New DbConnectionStringBuilder With {.ConnectionString = connectionString}
            Odbc = New OdbcConnection("DRIVER={SQLite3};Database=" & parts("Data Source").ToString() & ";NoCreat=1;")
        End Sub

        Public ReadOnly Property State() As ConnectionState
            Get
                Return Odbc.State
            End Get
        End Property

        Public Sub Open()
            Odbc.Open()
        End Sub

        Public Sub Close()
            Odbc.Close()
        End Sub

        ' Tables: TABLE_NAME and TABLE_TYPE of each user table. Columns of the table that restriction 2 names: COLUMN_NAME and DATA_TYPE.
        Public Function GetOleDbSchemaTable(ByVal schema As Guid, ByVal restrictions As Object()) As DataTable
            Dim columns As Boolean = schema = OleDbSchemaGuid.Columns
            Dim command As New OdbcCommand(If(columns, "SELECT name, type FROM pragma_table_info(?)",
                                              "SELECT name, type FROM sqlite_master WHERE type = 'table' AND name NOT LIKE 'sqlite%' ORDER BY name"), Odbc)
            If columns Then command.Parameters.AddWithValue("table", restrictions(2))
            Dim result As New DataTable
            result.Columns.Add(If(columns, "COLUMN_NAME", "TABLE_NAME"), GetType(String))
            result.Columns.Add(If(columns, "DATA_TYPE", "TABLE_TYPE"), If(columns, GetType(Integer), GetType(String)))
            Using reader = command.ExecuteReader()
                While reader.Read()
                    result.Rows.Add(reader.GetString(0), If(columns, TypeCode(reader.GetString(1)), reader.GetString(1).ToUpperInvariant()))
                End While
            End Using
            Return result
        End Function

        ' The OLE DB type code of a declared SQLite column type.
        Private Shared Function TypeCode(ByVal declared As String) As Integer
            Dim t As String = declared.ToUpperInvariant()
            Select Case True
                Case t Like "*INT*" : Return 3
                Case t Like "*SINGLE*", t Like "*REAL*", t Like "*DOUBLE*", t Like "*FLOAT*" : Return 5
                Case t Like "*CURRENCY*" : Return 6
                Case t Like "*DATE*", t Like "*TIME*" : Return 7
                Case t Like "*BIT*", t Like "*BOOL*", t Like "*YESNO*" : Return 11
                Case t Like "*BINARY*", t Like "*BLOB*", t Like "*OLE*" : Return 128
                Case t Like "*TEXT*", t Like "*CHAR*", t Like "*MEMO*" : Return 130
                Case t Like "*DECIMAL*", t Like "*NUMERIC*" : Return 131
                Case Else : Return 0
            End Select
        End Function
    End Class

    Public Class OleDbCommand
        Public Property Connection As OleDbConnection
        Public Property CommandType As CommandType
        Public Property CommandText As String

        Private Function OdbcCommand() As OdbcCommand
            Return New OdbcCommand(CommandText, Connection.Odbc) With {.CommandType = CommandType}
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(OdbcCommand().ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return OdbcCommand().ExecuteNonQuery()
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly Odbc As OdbcDataReader

        Friend Sub New(ByVal reader As OdbcDataReader)
            Odbc = reader
        End Sub

        Public ReadOnly Property FieldCount() As Integer
            Get
                Return Odbc.FieldCount
            End Get
        End Property

        Public Function Read() As Boolean
            Return Odbc.Read()
        End Function

        Public Function IsDBNull(ByVal i As Integer) As Boolean
            Return Odbc.IsDBNull(i)
        End Function

        Public Function GetValue(ByVal i As Integer) As Object
            Return Odbc.GetValue(i)
        End Function

        Public Sub Close()
            Odbc.Close()
        End Sub
    End Class
End Namespace
