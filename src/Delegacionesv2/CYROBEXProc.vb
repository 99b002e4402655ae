Imports System.IO
Imports System.ComponentModel
Imports System.Security.Cryptography
Imports System.Text

Namespace Delegacionesv2
''' <summary>
''' Provides two shared helpers that encrypt text with Triple DES into an uppercase hex string and
''' decrypt such hex back into text, plus instance lookups that run SQL through
''' connabog.createdatasetdeleg and read the first row of the first table. Both cipher helpers
''' derive the key the same way, from the MD5 hash of the ASCII bytes of the secret, so a value
''' decrypts only with the same secret and cipher mode used to encrypt it. Most lookups return
''' "NULO" or "NO" when nothing matches, and fechaiso formats the current local time.
''' </summary>
Public Class CYROBEXProc

    ''' <summary>
    ''' Reverses EncryptString by turning the hex text back into bytes and decrypting them. An empty
    ''' input returns "" at once. A failed decryption is not caught here, so the exception reaches
    ''' the caller.
    ''' </summary>
    Public Shared Function DecryptString(ByVal InputString As String, ByVal SecretKey As String, Optional ByVal CyphMode As CipherMode = CipherMode.ECB) As String  'CIPHERMODE.ECB quiere decir sin vector de inicialización
        Dim DES As TripleDESCryptoServiceProvider
        Dim inputinbytes() As Byte
        Dim TDESKey() As Byte
        Dim TDESIV() As Byte

        Dim DecryptedBytes() As Byte
        Dim Ms As IO.MemoryStream
        Dim CStream As CryptoStream

        Dim DecryptedString As StringBuilder
        Dim DecryptedByte() As Byte
        Dim I As Integer

        Dim count As Integer
        Dim number As Integer
        Dim converter As System.ComponentModel.ByteConverter

        If InputString = String.Empty Then Return ""

        DES = New TripleDESCryptoServiceProvider

        ' The input holds two hex digits per byte, so a 32-character input gives 16 bytes, indices
        ' 0 to 15.
        ReDim inputinbytes((InputString.Length / 2) - 1)

        Dim objmd5 As New MD5CryptoServiceProvider()

        ' MD5 yields 16 bytes, a length TripleDES accepts as a key, so any secret of any length
        ' maps to a valid key.
        TDESKey = objmd5.ComputeHash(System.Text.ASCIIEncoding.ASCII.GetBytes(SecretKey)) 'Clave con encriptación MD5
        '(importante: debe coincidir con la que se utilizó en la codificación)
        DES.Key = TDESKey

        '(se selecciona la modalidad de cifrado)
        DES.Mode = CyphMode

        For count = 0 To inputinbytes.Length - 1
            ' Reads the pair of characters at offset count*2 in base 16, so "7F" gives 127. Two
            ' hex digits always fall within 0 to 255.
            number = Convert.ToInt32(InputString.Substring(count * 2, 2), 16) 'crea un numero basado en la cad hex (es la inversa del añadir X2 que se utilizó en la codificación)
            converter = New ByteConverter()
            inputinbytes(count) = 0

            inputinbytes(count) = Convert.ToByte(converter.ConvertTo(number, GetType(Byte)))
        Next


        Ms = New IO.MemoryStream
        CStream = New CryptoStream(Ms, DES.CreateDecryptor, CryptoStreamMode.Write)
        CStream.Write(inputinbytes, 0, inputinbytes.Length)
        ' Processes the final block and removes the padding. A wrong key, mode or corrupted data
        ' usually surfaces here as a CryptographicException.
        CStream.FlushFinalBlock()
        DecryptedString = New StringBuilder
        DecryptedByte = Ms.ToArray
        Ms.Close()
        ' Each decrypted byte becomes one character through Chr, one character per byte.
        For I = 0 To UBound(DecryptedByte)
            Call DecryptedString.Append(Chr(DecryptedByte(I))) 'RECUPERA LOS CARACTERES DEL VECTOR
        Next

        Return DecryptedString.ToString
    End Function

    ''' <summary>
    ''' Encodes the input as UTF-8, encrypts it with the MD5-derived key, and writes two hex digits
    ''' per cipher byte. TripleDES works in 8-byte blocks, so output length is a multiple of 16
    ''' characters; a 3-byte input pads to 8 bytes and yields 16 hex characters.
    ''' </summary>
    Public Shared Function EncryptString(ByVal InputString As String, ByVal SecretKey As String, Optional ByVal CyphMode As CipherMode = CipherMode.ECB) As String
        Dim DES As TripleDESCryptoServiceProvider
        Dim TDESKey() As Byte
        Dim inputinbytes() As Byte
        Dim EncryptedBytes() As Byte
        Dim Ms As MemoryStream
        Dim CStream As CryptoStream
        Dim EncryptedString As StringBuilder
        Dim EncryptedByte() As Byte
        Dim I As Integer

        Try

            DES = New TripleDESCryptoServiceProvider 'DES LIBRERIA PARA CODIFICACION

            inputinbytes = System.Text.Encoding.UTF8.GetBytes(InputString)

            'crear un objeto para el hash de la clave
            Dim objmd5 As New MD5CryptoServiceProvider()

            TDESKey = objmd5.ComputeHash(System.Text.ASCIIEncoding.ASCII.GetBytes(SecretKey)) 'Clave con encriptación MD5
            DES.Key = TDESKey

            DES.Mode = CyphMode

            Ms = New IO.MemoryStream 'memorystream contiene el cripto
            CStream = New CryptoStream(Ms, DES.CreateEncryptor, CryptoStreamMode.Write)
            CStream.Write(inputinbytes, 0, inputinbytes.Length)
            CStream.FlushFinalBlock()

            EncryptedString = New StringBuilder
            EncryptedByte = Ms.ToArray
            Ms.Close()

            For I = 0 To UBound(EncryptedByte)
                ' X2 gives exactly two uppercase digits per byte, including a leading zero, which
                ' the fixed two-character parsing in DecryptString relies on.
                Call EncryptedString.AppendFormat("{0:X2}", EncryptedByte(I))  'CONVIERTE A HEXADÉCIMAL el vector
            Next
            Return EncryptedString.ToString
        Catch exec As System.Security.Cryptography.CryptographicException
            Return ""
        End Try


    End Function

    ''' <summary>
    ''' Finds the user by dni, joins their office and department, and returns "department-office",
    ''' so department 3 and office 12 give "3-12". It reads Rows(0) without checking the count, so
    ''' an unmatched dni raises an exception instead of returning a marker.
    ''' </summary>
    Public Function departamento(ByVal usuario As String) As String
        Dim conddbb As New connabog
        Dim val As String
        val = "SELECT Oficina.codigo as codof, Oficina.descripcion, departamentos.descripcion AS nombredep, departamentos.codigo AS codep"
        val = val & " FROM (usuarios INNER JOIN Oficina ON usuarios.codigoOficina = Oficina.codigo)"
        ' Doubling each single quote keeps the value inside the SQL string literal.
        val = val & " INNER JOIN departamentos ON usuarios.codigoDepartamento = departamentos.codigo where dni='" & Replace(usuario, "'", "''") & "'"
        Dim dslista As DataSet = conddbb.createdatasetdeleg(val)

        Return dslista.Tables(0).Rows(0)("codep") & "-" & dslista.Tables(0).Rows(0)("codof")
    End Function

    ''' <summary>
    ''' Returns the nombre of the record whose codigo matches; an Integer parameter is concatenated
    ''' straight into the query.
    ''' </summary>
    Public Function buscarncolegiadonom(ByVal codigo As Integer) As String
        Dim conex As New connabog
        Dim val As String
        val = "Select nombre from cabogados.dbo.fabogado where codigo=" & codigo
        Dim dslista As DataSet = conex.createdatasetdeleg(val)
        If dslista.Tables(0).Rows.Count > 0 Then
            Return dslista.Tables(0).Rows(0)(0)
        Else
            Return "NULO"
        End If

    End Function

    ''' <summary>
    ''' Same lookup as buscarncolegiadonom but returns the cif column.
    ''' </summary>
    Public Function buscarncolegiadocif(ByVal codigo As Integer) As String
        Dim conex As New connabog
        Dim val As String
        val = "Select cif from cabogados.dbo.fabogado where codigo=" & codigo
        Dim dslista As DataSet = conex.createdatasetdeleg(val)
        If dslista.Tables(0).Rows.Count > 0 Then
            Return dslista.Tables(0).Rows(0)(0)
        Else
            Return "NULO"
        End If

    End Function

    ''' <summary>
    ''' Inverse of buscarncolegiadocif: maps a cif back to the codigo of the first matching record.
    ''' </summary>
    Public Function buscarcifcolegiadoncoleg(ByVal cif As String) As String
        Dim conex As New connabog
        Dim val As String
        val = "Select codigo from cabogados.dbo.fabogado where cif='" & Replace(cif, "'", "''") & "'"
        Dim dslista As DataSet = conex.createdatasetdeleg(val)
        If dslista.Tables(0).Rows.Count > 0 Then
            Return dslista.Tables(0).Rows(0)(0)
        Else
            Return "NULO"
        End If

    End Function


    ''' <summary>
    ''' Returns column 1, the descripcion, from a query that nombdep shares with depgrupo.
    ''' </summary>
    Public Function nombdep(ByVal codigodep As String) As String

        Dim conexref As New connabog
        Dim val As String
        val = "SELECT [codigo],[descripcion],GrupoDatos FROM [REGES].[dbo].[departamentos] where codigo='" & Replace(codigodep, "'", "''") & "'"
        Dim dslista As DataSet = conexref.createdatasetdeleg(val)
        If dslista.Tables(0).Rows.Count > 0 Then
            Return dslista.Tables(0).Rows(0)(1)
        Else
            Return "NULO"
        End If

    End Function

    ''' <summary>
    ''' Runs the same query as nombdep but returns column 2, GrupoDatos.
    ''' </summary>
    Public Function depgrupo(ByVal codigodep As String) As String

        Dim conexref As New connabog
        Dim val As String
        val = "SELECT [codigo],[descripcion],GrupoDatos FROM [REGES].[dbo].[departamentos] where codigo='" & Replace(codigodep, "'", "''") & "'"
        Dim dslista As DataSet = conexref.createdatasetdeleg(val)
        If dslista.Tables(0).Rows.Count > 0 Then
            Return dslista.Tables(0).Rows(0)(2)
        Else
            Return "NULO"
        End If

    End Function

    ''' <summary>
    ''' Maps a login name to the dni stored for it; "NO" marks an unknown user, unlike the "NULO"
    ''' used elsewhere.
    ''' </summary>
    Public Function dniusuario(ByVal usuarios As String) As String

        Dim val As String
        val = "Select nombre,dni,seguridad,usuario from usuarios where usuario='" & Replace(usuarios, "'", "''") & "'"
        Dim ds As New DataSet
        Dim conexusrform As New connabog
        ds = conexusrform.createdatasetdeleg(val)
        Dim retorno As String = "NO"
        If ds.Tables(0).Rows.Count > 0 Then
            retorno = ds.Tables(0).Rows(0)("dni")
        End If
        Return retorno

    End Function

    Public Function fechaiso() As String
        Dim fecha As Date = Date.Now
        Dim retorno As String
        ' Every part comes from the single captured fecha, so the date and time fields stay
        ' consistent. The result is local time with a 24-hour clock and no offset or fractional
        ' seconds.
        retorno = Format(fecha, "yyyy") & "-" & Format(fecha, "MM") & "-" & Format(fecha, "dd") & "T" & Format(fecha, "HH:mm:ss")
        Return retorno
    End Function

End Class
End Namespace
