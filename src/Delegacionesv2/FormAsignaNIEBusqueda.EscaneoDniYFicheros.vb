' Two buttons fill the record carried by an Escanear dialog from this form's fields and open it
' modally, but only once txtRegistro holds 11 characters. FormbusquedaNIE fills that box with the
' NIE it found. Three grid handlers share one path: each builds a service client with the current
' user's certificate and downloads the file whose id is in the ARCHIVO cell of the current row.
' Each then overwrites the fixed file c:\delegaciones\tmp1.pdf and opens it with its associated
' program. Any failure in those grid handlers is swallowed, so nothing opens and no message
' appears.
Imports System.IO

Namespace Delegacionesv2
Partial Public Class FormAsignaNIEBusqueda
    Inherits Delegacionesv2.Formbase

    ''' <summary>
    ''' Every field of esc.fichareg is set before ShowDialog, so the dialog sees a complete record
    ''' when it loads. Any exception raised while filling it is shown by the Catch, and the dialog
    ''' never opens.
    ''' </summary>
    Private Sub BtnDNI1_Click(sender As Object, e As EventArgs) Handles BtnDNI1.Click
        Dim esc As New Escanear
        Try
            ' The length test is the only check on the NIE. A 10- or 12-character entry shows the
            ' message and creates no record.
            If txtRegistro.Text.Length = 11 Then
                esc.lbldniper.Text = lbldniper.Text
                esc.lbldeleg.Text = lbldeleg.Text
                esc.fichareg.Anio = DateTime.Now.Year
                ' The record's name field is "surname1 surname2,name". For example, surnames "A"
                ' and "B" with name "C" give "A B,C".
                esc.fichareg.ApeNom = Txtape1.Text + " " + txtape2.Text + "," + txtnombre1.Text
                esc.fichareg.DepEnt = 17
                ' Destino defaults to "T. Oficio" and is replaced by "3" only when Letrado starts
                ' with a positive number.
                esc.fichareg.Destino = "T. Oficio"
                esc.fichareg.DNI = txtcif.Text
                esc.fichareg.Fecha = Date.Now.Date
                esc.fichareg.FechaCaptura = DateTime.Now
                ' Val reads leading digits, so "12x" passes this test but CInt then throws. The
                ' Catch shows that, and no dialog opens.
                If Val(Letrado.Text) > 0 Then
                    esc.fichareg.Ncoleg = CInt(Letrado.Text)
                    esc.fichareg.Destino = CStr(3)
                End If
                esc.fichareg.NEXPNIE = txtRegistro.Text
                ' CInt throws if lbldeleg does not hold a number. The Catch then reports it and
                ' the dialog is not shown.
                esc.fichareg.OficinaEnt = CInt(lbldeleg.Text)
                esc.fichareg.Origen = 2
                esc.fichareg.ProgEntrada = "REG Deleg.N"
                esc.fichareg.Resumen = "DNI DEFENDIDO - " + txtRegistro.Text
                esc.fichareg.Seguridad = 3
                esc.fichareg.TipoDocumento = 16
                esc.fichareg.TipoFichero = 1
                esc.fichareg.TipoOrigen = 1
                esc.fichareg.TipoRemitente = 2
                esc.fichareg.USER_REG = lbldniper.Text
                esc.fichareg.EstadoElv = "TD008"

                ' ShowDialog blocks until the dialog closes. The Finally disposes esc on every
                ' path, including the length-check failure.
                esc.ShowDialog()
            Else
                MsgBox("Se debe perdi NIE Primero")
            End If
        Catch ex As Exception
            MsgBox("Error" & "-" & ex.ToString)
        Finally
            esc.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Same body as BtnDNI1_Click, so a change to the record fields must be made in both handlers.
    ''' </summary>
    Private Sub BtnDni2_Click(sender As Object, e As EventArgs) Handles BtnDni2.Click
        Dim esc As New Escanear
        Try
            If txtRegistro.Text.Length = 11 Then
                esc.lbldniper.Text = lbldniper.Text
                esc.lbldeleg.Text = lbldeleg.Text
                esc.fichareg.Anio = DateTime.Now.Year
                esc.fichareg.ApeNom = Txtape1.Text + " " + txtape2.Text + "," + txtnombre1.Text
                esc.fichareg.DepEnt = 17
                esc.fichareg.Destino = "T. Oficio"
                esc.fichareg.DNI = txtcif.Text
                esc.fichareg.Fecha = Date.Now.Date
                esc.fichareg.FechaCaptura = DateTime.Now
                If Val(Letrado.Text) > 0 Then
                    esc.fichareg.Ncoleg = CInt(Letrado.Text)
                    esc.fichareg.Destino = CStr(3)
                End If
                esc.fichareg.NEXPNIE = txtRegistro.Text
                esc.fichareg.OficinaEnt = CInt(lbldeleg.Text)
                esc.fichareg.Origen = 2
                esc.fichareg.ProgEntrada = "REG Deleg.N"
                esc.fichareg.Resumen = "DNI DEFENDIDO - " + txtRegistro.Text
                esc.fichareg.Seguridad = 3
                esc.fichareg.TipoDocumento = 16
                esc.fichareg.TipoFichero = 1
                esc.fichareg.TipoOrigen = 1
                esc.fichareg.TipoRemitente = 2
                esc.fichareg.USER_REG = lbldniper.Text
                esc.fichareg.EstadoElv = "TD008"
                esc.ShowDialog()
            Else
                MsgBox("Se debe perdi NIE Primero")
            End If
        Catch ex As Exception
            MsgBox("Error" & "-" & ex.ToString)
        Finally
            esc.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' A click on cell content raises both this event and CellClick, so this download also runs
    ''' from DataGridView1_CellClick.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

        Dim dg As DataGridView = CType(sender, DataGridView)


        Try

            Dim DNIREPRESENTANTE As String = DelegacionesUSer.DNIUsusaio
            Dim con As New connabog
            Dim ws As New ServDelegaciones.Delegaciones

            ' The service client authenticates with the certificate that con.certificado returns
            ' for the logged-in user's DNI.
            Dim certi As System.Security.Cryptography.X509Certificates.X509Certificate2 = con.certificado(DelegacionesUSer.DNIUsusaio)
            ws.ClientCertificates.Add(certi)

            Dim outputb As Stream = Nothing
            Dim The_input As Byte()
            ' The file id comes from CurrentRow, not from e.RowIndex. If there is no current row,
            ' or the ARCHIVO column is missing, this throws and the outer Catch silently ends the
            ' handler.
            Dim idfich As String = DataGridView1.CurrentRow.Cells("ARCHIVO").Value

            The_input = ws.bajarfichero(idfich)

            ' A failed delete is ignored, because FileMode.Create truncates anyway. If a viewer
            ' still holds the file open, the create below throws and nothing is shown.
            Try
                File.Delete("c:\delegaciones\tmp1.pdf")
            Catch ex As Exception
            End Try

            Dim pathpdf As String = "c:\delegaciones\tmp1.pdf"
            outputb = New FileStream(pathpdf, FileMode.Create)
            outputb.Write(The_input, 0, The_input.Length)
            outputb.Close()
            outputb = Nothing

            ' FileName is a document path, so opening it relies on the shell's file association
            ' for .pdf, which is Process.Start's default in .NET Framework.
            Dim proceso As New Process()
            proceso.StartInfo.FileName = pathpdf
            proceso.StartInfo.Arguments = ""
            proceso.Start()


        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs the same download and open sequence, writing with File.WriteAllBytes. The MemoryStream
    ''' only wraps the bytes and is closed without being read.
    ''' </summary>
    Private Sub DataGridView1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseDoubleClick

        Dim dg As DataGridView = CType(sender, DataGridView)
        Try

            Dim DNIREPRESENTANTE As String = DelegacionesUSer.DNIUsusaio
            Dim con As New connabog
            Dim ws As New ServDelegaciones.Delegaciones

            Dim certi As System.Security.Cryptography.X509Certificates.X509Certificate2 = con.certificado(DelegacionesUSer.DNIUsusaio)
            ws.ClientCertificates.Add(certi)

            Dim input As MemoryStream
            Dim The_input As [Byte]()
            Dim idfich As String = DataGridView1.CurrentRow.Cells("ARCHIVO").Value

            The_input = ws.bajarfichero(idfich)
            input = New MemoryStream(The_input)

            Try
                File.Delete("c:\delegaciones\tmp1.pdf")
            Catch ex As Exception
            End Try

            Dim pathpdf As String = "c:\delegaciones\tmp1.pdf"
            File.WriteAllBytes(pathpdf, The_input)
            input.Close()
            input = Nothing

            Dim proceso As New Process()
            proceso.StartInfo.FileName = pathpdf
            proceso.StartInfo.Arguments = ""
            proceso.Start()

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' This handler repeats the download path. Every click on a cell re-downloads the current row's
    ''' file and overwrites the same temporary file.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Dim dg As DataGridView = CType(sender, DataGridView)
        Try

            Dim DNIREPRESENTANTE As String = DelegacionesUSer.DNIUsusaio
            Dim con As New connabog
            Dim ws As New ServDelegaciones.Delegaciones

            Dim certi As System.Security.Cryptography.X509Certificates.X509Certificate2 = con.certificado(DelegacionesUSer.DNIUsusaio)
            ws.ClientCertificates.Add(certi)

            Dim input As MemoryStream
            Dim The_input As [Byte]()
            Dim idfich As String = DataGridView1.CurrentRow.Cells("ARCHIVO").Value

            The_input = ws.bajarfichero(idfich)
            input = New MemoryStream(The_input)

            Try
                File.Delete("c:\delegaciones\tmp1.pdf")
            Catch ex As Exception
            End Try

            Dim pathpdf As String = "c:\delegaciones\tmp1.pdf"
            File.WriteAllBytes(pathpdf, The_input)
            input.Close()
            input = Nothing

            Dim proceso As New Process()
            '// asociamos el fichero a un programa
            proceso.StartInfo.FileName = pathpdf
            proceso.StartInfo.Arguments = ""
            proceso.Start()

        Catch ex As Exception

        End Try
    End Sub



End Class
End Namespace
