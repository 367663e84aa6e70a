' Stand-in for the Jet OLE DB provider: the System.Data.OleDb classes the program uses with
' "Provider=Microsoft.Jet.OLEDB.4.0", and JRO.JetEngine's CompactDatabase. Jet does not exist off
' Windows, so each project file is an SQLite database reached through Mono.Data.Sqlite. Only the
' members the program calls are here. The database password in the connection string is ignored.
Imports System.Text.RegularExpressions
Imports System.Runtime.InteropServices
Imports Mono.Data.Sqlite

Namespace JetOleDb

    Public Class OleDbConnection
        Private _connectionString As String = ""
        Private _dataSource As String = ""
        Friend ReadOnly Inner As New SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ''' <summary>
        ''' Jet form: "Provider=...;Data Source=file;Jet OLEDB:Database Password=...". Only the Data
        ''' Source is used; a path written with "\" is turned into a real path for SQLite.
        ''' </summary>
        Public Property ConnectionString() As String
            Get
                Return _connectionString
            End Get
            Set(ByVal value As String)
                _connectionString = value
                _dataSource = ""
                For Each part As String In Split(value, ";")
                    Dim i As Integer = InStr(part, "=")
                    If i > 0 AndAlso UCase(Trim(Left(part, i - 1))) = "DATA SOURCE" Then
                        _dataSource = Trim(Mid(part, i + 1)).Replace("\"c, IO.Path.DirectorySeparatorChar)
                    End If
                Next
                ' Jet opens only an existing file; it never creates one.
                Inner.ConnectionString = "Data Source=" & _dataSource & ";FailIfMissing=True"
            End Set
        End Property

        Public ReadOnly Property DataSource() As String
            Get
                Return _dataSource
            End Get
        End Property

        Public ReadOnly Property State() As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Public Sub Open()
            Inner.Open()
            ' Jet always enforces the relationships stored in the file.
            Using cmd As New SqliteCommand("PRAGMA foreign_keys=ON", Inner)
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        ''' <summary>
        ''' Tables schema rowset: TABLE_CATALOG, TABLE_SCHEMA, TABLE_NAME, TABLE_TYPE ("TABLE" or
        ''' "VIEW"), restricted by TABLE_TYPE when the fourth restriction is given.
        ''' </summary>
        Public Function GetOleDbSchemaTable(ByVal schema As Guid, ByVal restrictions As Object()) As DataTable
            Dim result As New DataTable("Tables")
            For Each name As String In New String() {"TABLE_CATALOG", "TABLE_SCHEMA", "TABLE_NAME", "TABLE_TYPE"}
                result.Columns.Add(name, GetType(String))
            Next
            Using cmd As New SqliteCommand("SELECT name, UPPER(type) FROM sqlite_master WHERE type IN ('table','view') AND name NOT LIKE 'sqlite%' ORDER BY name", Inner)
                Using reader As SqliteDataReader = cmd.ExecuteReader()
                    While reader.Read()
                        If restrictions Is Nothing OrElse restrictions.Length < 4 OrElse restrictions(3) Is Nothing OrElse UCase(restrictions(3)) = reader.GetString(1) Then
                            result.Rows.Add(Nothing, Nothing, reader.GetString(0), reader.GetString(1))
                        End If
                    End While
                End Using
            End Using
            Return result
        End Function
    End Class

    Public NotInheritable Class OleDbSchemaGuid
        Public Shared ReadOnly Tables As New Guid("7a1d6c4e-3b0f-4f55-9a51-2f0e8c6b9d10")
    End Class

    ''' <summary>Values for the ? marks, bound by position as OLE DB does; names are not used.</summary>
    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        Public Sub Clear()
            Values.Clear()
        End Sub

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property Connection As OleDbConnection
        Public Property CommandType As CommandType = CommandType.Text
        Public Property CommandText As String = ""
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        ' Jet compares a GUID column with a text literal such as '{xxxxxxxx-...-xxxxxxxxxxxx}' by
        ' reading the text as a GUID (spaces around the braces do not matter). SQLite keeps GUIDs as
        ' 16-byte blobs, so such a literal becomes the blob of that GUID.
        Private Shared ReadOnly GuidLiteral As New Regex("'\s*\{([0-9a-fA-F]{8}-[0-9a-fA-F]{4}-[0-9a-fA-F]{4}-[0-9a-fA-F]{4}-[0-9a-fA-F]{12})\}\s*'")

        Public Sub New()
        End Sub

        Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        Public Function ExecuteScalar() As Object
            Return Run(Function(c) c.ExecuteScalar())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return Run(Function(c) c.ExecuteNonQuery())
        End Function

        ''' <summary>
        ''' Runs work on an SQLite command made from this one, opening the connection for the time
        ''' of the call when it is closed, as the OLE DB adapters do.
        ''' </summary>
        Friend Function Run(Of R)(ByVal work As Func(Of SqliteCommand, R)) As R
            Dim opened As Boolean = Connection.State <> ConnectionState.Open
            If opened Then Connection.Open()
            Try
                Dim sql As String = GuidLiteral.Replace(CommandText, Function(m) "X'" & BitConverter.ToString(New Guid(m.Groups(1).Value).ToByteArray()).Replace("-", "") & "'")
                Using cmd As New SqliteCommand(sql, Connection.Inner)
                    For Each value As Object In Parameters.Values
                        cmd.Parameters.Add(New SqliteParameter With {.Value = If(value, DBNull.Value)})
                    Next
                    Return work(cmd)
                End Using
            Finally
                If opened Then Connection.Close()
            End Try
        End Function
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly _select As OleDbCommand

        Public Sub New(ByVal selectCommand As OleDbCommand)
            _select = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            _select = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet) As Integer
            Return _select.Run(Function(c) New SqliteDataAdapter(c).Fill(dataSet))
        End Function

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return _select.Run(Function(c) New SqliteDataAdapter(c).Fill(dataTable))
        End Function
    End Class

    Namespace JRO

        ''' <summary>JRO's engine object, created by ProgId (CreateObject("JRO.JetEngine")).</summary>
        <ProgId("JRO.JetEngine")> _
        Public Class JetEngine

            ''' <summary>
            ''' Writes a compacted copy of the source database to the target's file; like Jet, it
            ''' refuses a target that already exists.
            ''' </summary>
            Public Sub CompactDatabase(ByVal SourceConnection As String, ByVal Destconnection As String)
                Dim target As String = New OleDbConnection(Destconnection).DataSource
                If IO.File.Exists(target) Then Throw New IO.IOException("Database already exists: " & target)
                Dim cmd As New OleDbCommand("VACUUM INTO ?", New OleDbConnection(SourceConnection))
                cmd.Parameters.AddWithValue("target", target)
                cmd.ExecuteNonQuery()
            End Sub
        End Class

    End Namespace

End Namespace
