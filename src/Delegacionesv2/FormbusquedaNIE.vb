' Checks the NIE typed in TextBox1 against the certificate-authenticated service. A positive
' returned number opens FormAsignaNIEBusqueda modally, with the user labels, that number and the
' NIE copied in. Zero or below shows a not-found message.
Namespace Delegacionesv2
Public Class FormbusquedaNIE
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim DNIREPRESENTANTE As String = DelegacionesUSer.DNIUsusaio
        Dim con As New connabog
        Dim ws As New ServDelegaciones.Delegaciones

        Dim certi As System.Security.Cryptography.X509Certificates.X509Certificate2 = con.certificado(DelegacionesUSer.DNIUsusaio)
        ws.ClientCertificates.Add(certi)
        Dim TDE00 As String = DelegacionesUSer.NumDelegacion
        ' This call sits inside the Try, so a service or certificate failure
        ' shows "Error NIE".
        Dim numero As Integer

        Try
            numero = ws.exitenie(TextBox1.Text)
            ' A result of 0 or below means not found. For example, 5 opens the form showing 5 in
            ' Numeroant.
            If numero > 0 Then
                Dim formulario As New FormAsignaNIEBusqueda
                formulario.lbldniper.Text = lbldniper.Text
                formulario.lbldeleg.Text = lbldeleg.Text
                formulario.Numeroant.Text = numero
                formulario.txtRegistro.Text = TextBox1.Text
                formulario.ShowDialog()
                ' Dispose runs only after the modal form is closed, which releases it once the
                ' user is done.
                formulario.Dispose()

            Else
                MsgBox("NIE no Existe")
            End If

        Catch ex As Exception
            MsgBox("Error NIE")
        End Try

    End Sub
End Class
End Namespace
