' Stand-in for System.Data.OleDb.OleDbConnection with the Jet 4.0 provider (the VB part's local
' Access database): the work is done by SQLite through Mono.Data.Sqlite. "Data Source" names the
' file (backslashes become slashes, a relative path is relative to the working folder); a file
' that does not exist is created from the schema script Delegaciones.sql (embedded resource), its
' text columns comparing case-insensitively as Jet's do.
' Other providers (SQLOLEDB) are not served.
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Inherits Global.System.Data.Common.DbConnection

        Private mConnectionString As String = ""
        Private ReadOnly mSqlite As New Global.Mono.Data.Sqlite.SqliteConnection()

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return mConnectionString
            End Get
            Set(value As String)
                mConnectionString = If(value, "")
            End Set
        End Property

        Friend ReadOnly Property Sqlite As Global.Mono.Data.Sqlite.SqliteConnection
            Get
                Return mSqlite
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Dim b As New Global.System.Data.Common.DbConnectionStringBuilder()
                b.ConnectionString = mConnectionString
                If Not b.ContainsKey("Provider") OrElse Not CStr(b("Provider")).StartsWith("Microsoft.Jet.OLEDB", StringComparison.OrdinalIgnoreCase) Then
                    Throw New NotSupportedException("OLE DB provider not served: " & mConnectionString)
                End If
                Return Global.System.IO.Path.GetFullPath(CStr(b("Data Source")).Replace("\"c, "/"c))
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' This stub returns fixed text even while the connection is closed, unlike
                ' OleDbConnection, which reports the provider's version and requires an open
                ' connection.
                Return "04.00.0000"
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return mSqlite.State
            End Get
        End Property

        Public Overrides Sub Open()
            Dim file As String = DataSource
            Dim nueva As Boolean = Not Global.System.IO.File.Exists(file)
            If nueva Then Global.System.IO.Directory.CreateDirectory(Global.System.IO.Path.GetDirectoryName(file))
            mSqlite.ConnectionString = "Data Source=" & file & ";Version=3"
            mSqlite.Open()
            If nueva Then
                Using s As New Global.System.IO.StreamReader(GetType(OleDbConnection).Assembly.GetManifestResourceStream("Delegaciones.sql")), cmd As New Global.Mono.Data.Sqlite.SqliteCommand(Global.System.Text.RegularExpressions.Regex.Replace(s.ReadToEnd(), "varchar\(\d+\)|\btext(?=,)", "$0 COLLATE NOCASE"), mSqlite)
                    cmd.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Overrides Sub Close()
            mSqlite.Close()
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As Global.System.Data.Common.DbTransaction
            Return mSqlite.BeginTransaction(isolationLevel)
        End Function

        Protected Overrides Function CreateDbCommand() As Global.System.Data.Common.DbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then mSqlite.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
