' Serializes work on one record across connections by taking a SQL Server application lock named
' after a table and a key. LockRecord builds the sp_getapplock batch once, then runs it on a
' private connection, retrying several times when it fails. The lock belongs to that connection's
' session, so it lasts until UnLockRecord closes the connection. Set TableName and
' ConnectionString before calling LockRecord, and unlock through the same instance, since only it
' holds the connection.
Namespace Delegacionesv2
Public Class AboLockClass

    ' -----------------------------------------
    ' CLASE DE BLOQUEO
    ' Tiene 3 propiedades que se deben poner antes de que para funcionar bien:
    Public ConnectionString As String = "Provider=SQLOLEDB;Data Source=dbserver.example;Persist Security Info=True;Initial Catalog=CABOGADOS;Connect Timeout=30"
    Public TableName As String = ""
    ''' <summary>
    ''' Number of extra attempts after the first one. LockRecord raises any value under 5 to 5 and
    ''' keeps that value in the field.
    ''' </summary>
    Public TryLockNumber As Integer = 10

    ' NO CAMBIAR ESTAS
    Public CommandTimeOut As Integer = 0
    Private mCmdLockConnection As OleDb.OleDbConnection = Nothing
    Private mCmdLock As OleDb.OleDbCommand = Nothing
    Public mClaveUnicaValue As String = ""
    ' -----------------------------------------

    Public Function LockRecord(ByVal aClaveUnicaValue As String) As Boolean
        mClaveUnicaValue = aClaveUnicaValue
        ' The first attempt also prepares the command. The retries reuse it back to back without
        ' any pause, and each one waits at most 1 ms for the lock.
        If LockRecord_Int(True) Then
            Return True
        Else
            If TryLockNumber < 5 Then TryLockNumber = 5
            For I As Integer = 1 To TryLockNumber
                If LockRecord_Int(False) Then Return True
            Next I
            Return False
        End If
    End Function
    Public Sub UnLockRecord()
        If mCmdLockConnection IsNot Nothing Then
            ' State 0 is Closed. Closing the connection ends its session, and that releases the
            ' session-owned application lock.
            If Not mCmdLockConnection.State = 0 Then mCmdLockConnection.Close()
        End If
    End Sub
    Private Function LockRecord_Int(ByVal aPrimera As Boolean) As Boolean
        Dim resultado As Object
        ' Se prepara la primera vez el comando
        If aPrimera Then
            If AboRight(mClaveUnicaValue, 1) <> "|" Then
                mClaveUnicaValue = mClaveUnicaValue & "|"
            End If

            ' El bloqueo se se establece sobre una variable llamada TABLENAME=CLAVE
            Dim bloqueo As String = TableName & "=" & mClaveUnicaValue

            Dim SQLstr As String = "DECLARE @result int;" & vbCr _
                & "exec @result = sp_getapplock " _
                & "  @Resource = '" & bloqueo.Replace("'", "''") & "' ," _
                & "@LockMode = 'Exclusive' ," _
                & "@LockOwner = 'Session' ," _
                & "@LockTimeOut = '1';" & vbCr _
                & "Select @result"

            If mCmdLockConnection Is Nothing Then
                ' OLE DB Services=-4 turns off pooling, so Close really ends the server session
                ' and frees the lock instead of leaving it on a pooled connection.
                mCmdLockConnection = New OleDb.OleDbConnection(ConnectionString & ";OLE DB Services=-4;")
            End If
            If mCmdLock Is Nothing Then
                mCmdLock = New OleDb.OleDbCommand
                mCmdLock.CommandTimeout = CommandTimeOut
            End If
            mCmdLock.CommandText = SQLstr
        End If

        ' Se cierra y se vuelve a abrir la conexión
        If Not mCmdLockConnection.State = 0 Then mCmdLockConnection.Close()
        mCmdLockConnection.Open()

        mCmdLock.Connection = mCmdLockConnection
        resultado = mCmdLock.ExecuteScalar
        If ValueIsNull(resultado) Then Return False
        ' sp_getapplock returns 0 or 1 when the lock is granted and a negative code on timeout,
        ' deadlock or error, so any non-negative result counts as locked.
        Return Val(resultado.ToString) >= 0
    End Function

    Private Function AboRight(ByVal aString As String, ByVal aNumber As Integer) As Object
        Dim LongitudNecesaria As Integer
        LongitudNecesaria = aString.Length - aNumber + 1
        If LongitudNecesaria <= 0 Then Return ""
        ' For example, AboRight("AB", 1) takes 1 character starting at position 2 and returns "B".
        Return Mid(aString, aString.Length - aNumber + 1, aNumber)
    End Function
    Public Function ValueIsNull(ByVal aValue As Object) As Boolean
        Return aValue.Equals(DBNull.Value)
    End Function

End Class
End Namespace
