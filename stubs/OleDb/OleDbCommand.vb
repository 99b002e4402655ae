' Stand-in for System.Data.OleDb.OleDbCommand (Jet 4.0 provider) over SQLite. Parameters bind by
' position as in OLE DB: each "?" or "@name" placeholder takes the next parameter of the
' collection. Jet's "SELECT TOP n" becomes SQLite's "LIMIT n"; [brackets] and LIKE run as written.
Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Inherits Global.System.Data.Common.DbCommand

        Private ReadOnly mParameters As New OleDbParameterCollection()
        Private mConnection As OleDbConnection
        Private mTransaction As Global.System.Data.Common.DbTransaction

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            mConnection = connection
        End Sub

        Public Overrides Property CommandText As String = ""
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both

        Public Shadows Property Connection As OleDbConnection
            Get
                Return mConnection
            End Get
            Set(value As OleDbConnection)
                mConnection = value
            End Set
        End Property

        Protected Overrides Property DbConnection As Global.System.Data.Common.DbConnection
            Get
                Return mConnection
            End Get
            Set(value As Global.System.Data.Common.DbConnection)
                mConnection = DirectCast(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return mParameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As Global.System.Data.Common.DbParameterCollection
            Get
                Return mParameters
            End Get
        End Property

        Protected Overrides Property DbTransaction As Global.System.Data.Common.DbTransaction
            Get
                Return mTransaction
            End Get
            Set(value As Global.System.Data.Common.DbTransaction)
                mTransaction = value
            End Set
        End Property

        Public Overrides Function ExecuteNonQuery() As Integer
            Using cmd = SqliteCommand()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using cmd = SqliteCommand()
                Return cmd.ExecuteScalar()
            End Using
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As Global.System.Data.Common.DbDataReader
            Return SqliteCommand().ExecuteReader(behavior)
        End Function

        ''' <summary>
        ''' Prepare does nothing in this stub, unlike OleDbCommand, which prepares the command on
        ''' its open connection.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        ''' <summary>
        ''' Cancel does nothing in this stub, unlike OleDbCommand, which asks the provider to stop
        ''' the running command.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        Protected Overrides Function CreateDbParameter() As Global.System.Data.Common.DbParameter
            Return New OleDbParameter()
        End Function

        Private Function SqliteCommand() As Global.Mono.Data.Sqlite.SqliteCommand
            If mConnection Is Nothing OrElse mConnection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("ExecuteNonQuery requires an open and available Connection.")
            End If
            Dim cmd As New Global.Mono.Data.Sqlite.SqliteCommand(JetASqlite(CommandText), mConnection.Sqlite)
            cmd.CommandTimeout = CommandTimeout
            If mTransaction IsNot Nothing Then cmd.Transaction = DirectCast(mTransaction, Global.Mono.Data.Sqlite.SqliteTransaction)
            For Each p As OleDbParameter In mParameters
                ' Only each parameter's value is bound; its type, size and direction are dropped.
                ' Output and return-value parameters are therefore never filled here, unlike
                ' OleDbCommand.
                cmd.Parameters.Add(New Global.Mono.Data.Sqlite.SqliteParameter() With {.Value = If(p.Value, DBNull.Value)})
            Next
            Return cmd
        End Function

        ''' <summary>Placeholders outside quotes become "?"; a leading SELECT TOP n becomes LIMIT n.</summary>
        Friend Shared Function JetASqlite(ByVal sql As String) As String
            Dim sb As New Global.System.Text.StringBuilder()
            Dim i As Integer = 0
            While i < sql.Length
                Dim c As Char = sql(i)
                If c = "'"c OrElse c = "["c Then
                    Dim fin As Integer = sql.IndexOf(If(c = "["c, "]"c, "'"c), i + 1)
                    If fin < 0 Then fin = sql.Length - 1
                    sb.Append(sql, i, fin - i + 1)
                    i = fin + 1
                ElseIf c = "@"c Then
                    sb.Append("?"c)
                    i += 1
                    While i < sql.Length AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "_"c)
                        i += 1
                    End While
                Else
                    sb.Append(c)
                    i += 1
                End If
            End While
            Dim m = Global.System.Text.RegularExpressions.Regex.Match(sb.ToString(), "^\s*SELECT\s+(DISTINCT\s+)?TOP\s+(\d+)\s", Global.System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            If Not m.Success Then Return sb.ToString()
            Return "SELECT " & m.Groups(1).Value & sb.ToString().Substring(m.Length).TrimEnd().TrimEnd(";"c) & " LIMIT " & m.Groups(2).Value
        End Function
    End Class

End Namespace
