' Gathers shared helpers for the delegation program. It reads the connection string from settings,
' runs OLE DB queries into DataSets or as non-query commands, and looks up tribunal and delegation
' names. It also builds random and temporary PDF file names, finds a user certificate by a
' trailing nine-character identifier, computes and checks the control letter of a nif, and asks
' yes/no questions through a modal form. The query helpers open their own connections per call, so
' they share no state.
Imports System.Data.OleDb
Imports System.Text.RegularExpressions

Namespace Delegacionesv2
Public Class connabog
    Property BaseDatos As String
    Public nombredeleg As String
    Public codigodeleg As Integer
    ''' <summary>
    ''' Returns the connection string from the application settings, which every query helper uses.
    ''' </summary>
    Public Function StrConexiondeleg() As String
        Try
            Return My.Settings.DelegacionesConnectionString
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Fills a new DataSet from strSQL; the adapter opens and closes the connection itself when it
    ''' starts closed. CommandTimeout is in seconds, so 3600 allows one hour.
    ''' </summary>
    Public Function createdatasetdeleg(ByVal strSQL As String) As DataSet
        Try
            Dim connection As New OleDbConnection(StrConexiondeleg())
            Dim command As New OleDb.OleDbCommand(strSQL, connection)

            command.CommandTimeout = 3600

            Dim dataadapter As New OleDb.OleDbDataAdapter(command)

            Dim dataactivo As New DataSet

            dataadapter.Fill(dataactivo)


            Return dataactivo
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Opens its own connection, runs the statement once and closes the connection on both paths.
    ''' </summary>
    Sub ExecSqldeleg(ByVal aSql As String)

        Dim connection As New OleDbConnection(StrConexiondeleg())
        Dim command As New OleDb.OleDbCommand(aSql, connection)

        command.CommandTimeout = 3600

        connection.Open()

        ' A failing statement is rethrown to the caller; the connection is
        ' closed either way.
        Try
            command.ExecuteNonQuery()
        Catch ex As Exception

            connection.Close()
            Throw
        End Try

        connection.Close()

    End Sub
    ''' <summary>
    ''' Registers licensing details with the Vintasoft TWAIN global settings.
    ''' </summary>
    Sub registraVintaSoftTwain()
        Dim twainSettings As New Vintasoft.Twain.TwainGlobalSettings
        twainSettings.Register("Example Licensee", "licensee@mail.example", "YOUR_VINTASOFT_TWAIN_LICENSE_KEY")

    End Sub
    ''' <summary>
    ''' Joins three GetRandomFileName results with their dots removed. Each result is eleven
    ''' characters without the dot, giving a 33-character name.
    ''' </summary>
    Function nombreFicheroAleatorio() As String

        Dim randNumber As Integer = 1
        Dim intentos As Integer = 3
        Dim to_return As String = ""
        Do While (randNumber <= intentos)
            to_return += System.IO.Path.GetRandomFileName().Replace(".", "").ToString()
            randNumber = randNumber + 1
        Loop
        Return to_return
    End Function
    ''' <summary>
    ''' Only the last nine characters of the trimmed dni are matched inside each subject. If several
    ''' certificates match, the last one in store order is returned; if none match, Nothing is
    ''' returned.
    ''' </summary>
    Function certificado(ByVal dni As String) As System.Security.Cryptography.X509Certificates.X509Certificate2

        dni = Microsoft.VisualBasic.Right(Trim(dni), 9)
        Dim dniClienteAEncontrar As String
        Dim certificadovalido As System.Security.Cryptography.X509Certificates.X509Certificate2

        Dim store As New System.Security.Cryptography.X509Certificates.X509Store(System.Security.Cryptography.X509Certificates.StoreName.My, System.Security.Cryptography.X509Certificates.StoreLocation.CurrentUser)

        store.Open(System.Security.Cryptography.X509Certificates.OpenFlags.ReadOnly)

        ' Selección del certificado del cliente

        dniClienteAEncontrar = dni

        For Each certificado2 As System.Security.Cryptography.X509Certificates.X509Certificate2 In store.Certificates

            Dim emisor As String = certificado2.Issuer

            If InStr(certificado2.Subject.ToString, dniClienteAEncontrar) > 0 Then
                certificadovalido = certificado2

            End If

        Next

        store.Close()

        Return certificadovalido


    End Function
    ''' <summary>
    ''' GetTempFileName creates an empty file, which is deleted at once, so only its name is reused.
    ''' For example, tmpAB12.tmp becomes c:\Delegaciones\tmp\TMPAB12.PDF. No file is created at the
    ''' returned path.
    ''' </summary>
    Function temporal2() As String
        Dim rutatemporal, o2, o3, rutadef As String
        rutatemporal = System.IO.Path.GetTempFileName()
        o2 = Replace(rutatemporal, System.IO.Path.GetTempPath(), "")
        o3 = Replace(UCase(o2), ".TMP", ".PDF")
        rutadef = "c:\Delegaciones\tmp\" & o3
        System.IO.File.Delete(rutatemporal)
        Return rutadef

    End Function
    ''' <summary>
    ''' Rejects empty input, input longer than nine characters, and input whose last character is a
    ''' digit. It then compares that last character with the letter GetDcNif computes from the whole
    ''' input.
    ''' </summary>
    Function ValidateNif(ByVal nif As String) As Boolean

        Dim nifCodificado As String = nif.Trim().ToUpper()
        Dim letra As Char
        ' Por no ser un nie no puede tener más de 9 caracteres
        If nifCodificado.Length = 0 OrElse nifCodificado.Length > 9 Then
            Return False
        End If

        ' Obtener letra
        letra = nifCodificado(nifCodificado.Length - 1)

        ' La letra por definción no puede ser un número
        If Char.IsDigit(letra) Then
            Return False
        End If

        ' Quitar la letra
        nifCodificado = nifCodificado.Substring(0, nifCodificado.Length - 1)

        ' Poner ceros a la izquierda hasta completar 8 dígitos
        If nifCodificado.Length < 8 Then
            Dim numCeros As New String("0", 8 - nifCodificado.Length)
            nifCodificado = nifCodificado.Insert(nifCodificado.Length, numCeros)
        End If

        ' Obtener el dígito de control
        Dim dc As Char = GetDcNif(nif)

        ' Comparar el dígito de control que nos han pasado con el que 
        ' acabamos de calcular
        Return dc = letra

    End Function

    ''' <summary>
    ''' Accepts one to eight digits, or a letter K-M or X-Z followed by up to seven digits, with an
    ''' optional letter at the end. Input that does not match returns Nothing, which becomes the
    ''' zero character. Any exception yields "K".
    ''' </summary>
    Function GetDcNif(ByVal nif As String) As Char

        Const letras As String = "TRWAGMYFPDXBNJZSQVHLCKE"
        Dim letra As String = Nothing

        nif = nif.Trim().ToUpper()

        Try

            ' Validar que el usuario ha tecleado un NIF con el formato correcto
            Dim re As Regex = New Regex("(^\d{1,8}$)|(^\d{1,8}[A-Z]$)|(^[K-MX-Z]\d{1,7}$)|(^[K-MX-Z]\d{1,7}[A-Z]$)", RegexOptions.IgnoreCase)
            If Not re.IsMatch(nif) Then
                Return Nothing
            End If

            ' Convertir el intervalo de números que comparten los NIFs y los NIEs

            re = New Regex("(\d{1,8})")
            ' Pads the digits to at least seven places. An X, Y or Z prefix then adds 0, 1 or 2 in
            ' front. K, L and M add nothing.
            Dim Numero As String = re.Match(nif).Value.PadLeft(7, "0")
            Dim letraNie As Char = nif(0)
            If letraNie = "X"c Then
                Numero = "0" & Numero
            ElseIf letraNie = "Y"c Then
                Numero = "1" & Numero
            ElseIf letraNie = "Z"c Then
                Numero = "2" & Numero
            End If

            ' De esta forma todos los NIF y NIE se pueden codificar
            ' como números enteros
            Dim numNif As Integer = CInt(Numero)
            ' Example: 12345678 Mod 23 = 14, which selects Z. For X1234567, the number becomes
            ' 01234567, and 1234567 Mod 23 = 19, which selects L.
            Dim indice As Integer = numNif Mod 23

            letra = letras.Substring(indice, 1)

        Catch
            letra = "K"c
        End Try

        Return letra

    End Function
    ''' <summary>
    ''' Returns True only when the form closes with Yes; any other result returns False.
    ''' </summary>
    Public Function Pregunta(ByVal aPregunta As String, Optional ByVal aDefaultYes As Boolean = True) As Boolean

        Using vForm As New FormPregunta
            Try

                vForm.Prepara(aPregunta, aDefaultYes)

                Return vForm.ShowDialog() = System.Windows.Forms.DialogResult.Yes

            Finally
                vForm.Dispose()
            End Try
        End Using


    End Function
    Function AboEmpty(ByVal aCadena As String) As Boolean
        Return Trim(aCadena) = ""
    End Function
    ''' <summary>
    ''' Quotes are doubled before the code is concatenated into the SQL. Returns the NOMBRE column
    ''' of the first row, or "0" when no row matches.
    ''' </summary>
    Function buscatribuna(ByVal tribunal As String) As String


        Dim queryactivos As String
        queryactivos = "SELECT CODIGO,NOMBRE  FROM FTRIBUNA where CODIGO='" & Replace(tribunal, "'", "''") & "'"
        Dim dsactivosaux As DataSet = createdatasetdeleg(queryactivos)
        Dim tribunalnombre As String
        If dsactivosaux.Tables(0).Rows.Count > 0 Then
            tribunalnombre = dsactivosaux.Tables(0).Rows(0).Item(1)
        Else
            tribunalnombre = "0"
        End If
        Return tribunalnombre


    End Function
    ''' <summary>
    ''' The checks are independent Ifs over exact strings, so "5" and "05" both give Sanlucar. Any
    ''' unlisted code leaves the result as Nothing.
    ''' </summary>
    Function nombredelegacion(ByVal usuari As String) As String
        If usuari = "5" Or usuari = "05" Then
            nombredelegacion = "Sanlucar"
        End If
        If usuari = "14" Then
            nombredelegacion = "La Linea"
        End If
        If usuari = "2" Then
            nombredelegacion = "CHICLANA"
        End If
        If usuari = "3" Then
            nombredelegacion = "Pto. Sta. Maria"
        End If
        If usuari = "9" Then
            nombredelegacion = "Algeciras"
        End If
        If usuari = "6" Then
            nombredelegacion = "San Fernando"
        End If
        If usuari = "10" Then
            nombredelegacion = "Pto Real"
        End If
        If usuari = "1" Then
            nombredelegacion = "Arcos"
        End If
        If usuari = "11" Then
            nombredelegacion = "Ubrique"
        End If
        If usuari = "4" Then
            nombredelegacion = "Rota"
        End If
        If usuari = "12" Then
            nombredelegacion = "BARBATE"
        End If
        If usuari = "0" Then
            nombredelegacion = "CADIZ"
        End If
    End Function


End Class
End Namespace
