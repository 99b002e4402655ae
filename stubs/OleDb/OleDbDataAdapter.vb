' Stand-in for System.Data.OleDb.OleDbDataAdapter (Jet 4.0 provider over SQLite): Fill and Update
' are DbDataAdapter's, run through the OleDbCommand stand-in.
Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter
        Inherits Global.System.Data.Common.DbDataAdapter

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            Me.SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnectionString As String)
            Me.New(selectCommandText, New OleDbConnection(selectConnectionString))
        End Sub

        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

        Public Shadows Property InsertCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.InsertCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.InsertCommand = value
            End Set
        End Property

        Public Shadows Property UpdateCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.UpdateCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.UpdateCommand = value
            End Set
        End Property

        Public Shadows Property DeleteCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.DeleteCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.DeleteCommand = value
            End Set
        End Property
    End Class

End Namespace
