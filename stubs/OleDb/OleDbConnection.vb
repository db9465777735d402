' Stand-in for System.Data.OleDb.OleDbConnection: there is no Jet OLE DB provider here, so the
' file the connection string names (|DataDirectory|\AccessDatabase1.mdb) is a SQLite database,
' opened through Mono.Data.Sqlite. A missing file is made from the schema of the same name that
' ships beside the program (AccessDatabase1.sql).
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Inherits DbConnection

        Private _connectionString As String
        Friend Sqlite As SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            _connectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString() As String
            Get
                Return _connectionString
            End Get
            Set(ByVal value As String)
                _connectionString = value
            End Set
        End Property

        ''' <summary>The database file: |DataDirectory| is the AppDomain's data directory when one
        ''' is set, else the program's folder.</summary>
        Public Overrides ReadOnly Property DataSource() As String
            Get
                Dim builder As New DbConnectionStringBuilder()
                builder.ConnectionString = _connectionString
                Dim dataDirectory As String = TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String)
                If String.IsNullOrEmpty(dataDirectory) Then dataDirectory = AppDomain.CurrentDomain.BaseDirectory
                Dim source As String = CStr(builder("Data Source")).Replace("|DataDirectory|", dataDirectory & "\")
                Return Path.GetFullPath(source.Replace("\"c, Path.DirectorySeparatorChar))
            End Get
        End Property

        Public Overrides ReadOnly Property State() As ConnectionState
            Get
                Return If(Sqlite Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        Public Overrides Sub Open()
            If Sqlite IsNot Nothing Then
                Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            End If
            Dim file As String = DataSource
            Dim schema As String = Nothing
            If Not IO.File.Exists(file) Then
                schema = IO.File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Path.GetFileNameWithoutExtension(file) & ".sql"))
            End If
            ' Jet lets one connection write while another reads, as Save As does; SQLite does so
            ' in WAL mode.
            Dim connection As New SqliteConnection("Data Source=" & file & ";Journal Mode=WAL")
            connection.Open()
            If schema IsNot Nothing Then
                Using create As New SqliteCommand(schema, connection)
                    create.ExecuteNonQuery()
                End Using
            End If
            Sqlite = connection
        End Sub

        Public Overrides Sub Close()
            If Sqlite IsNot Nothing Then
                Sqlite.Dispose()
                Sqlite = Nothing
            End If
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides ReadOnly Property Database() As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion() As String
            Get
                Return "SQLite " & SqliteConnection.SQLiteVersion
            End Get
        End Property

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            Throw New NotSupportedException()
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand(Nothing, Me)
        End Function

    End Class

End Namespace
