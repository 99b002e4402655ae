Imports System.Security.Cryptography.X509Certificates

Namespace Delegacionesv2
''' <summary>
''' Start form: the user picks a certificate of CurrentUser/My. Its DNI and the delegation that
''' the service gives for it (dnideleg) go to DelegacionesUSer, and only then do the screens open.
''' </summary>
Public Class FormInicio
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds only each certificate's simple name; BtnAceptar_Click finds the certificate again by
    ''' comparing that name, so the name is the only link between this list and the store.
    ''' </summary>
    Friend WithEvents comboBoxEditCert As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Width = 400}
    Friend WithEvents BtnAceptar As New Button With {.Text = "Elegir Certificado", .Width = 400, .Height = 30}
    Friend WithEvents BtnNuevoNIE As New Button With {.Text = "Nuevo NIE", .Width = 400, .Height = 30}
    Friend WithEvents BtnBusquedaNIE As New Button With {.Text = "Buscar NIE", .Width = 400, .Height = 30}
    Friend WithEvents BtnPeticiones As New Button With {.Text = "Peticiones Internet", .Width = 400, .Height = 30}
    Friend WithEvents BtnGuardias As New Button With {.Text = "Guardias", .Width = 400, .Height = 30}
    Friend WithEvents BtnColegiados As New Button With {.Text = "Colegiados", .Width = 400, .Height = 30}
    Friend WithEvents BtnActualizaTablas As New Button With {.Text = "Actualizar Tablas", .Width = 400, .Height = 30}
    ''' <summary>
    ''' Field initializers run in declaration order, so the buttons above already exist here; the
    ''' constructor disables them and BtnAceptar_Click enables them once a delegation is found.
    ''' </summary>
    Private ReadOnly pantallas As Button() = {BtnNuevoNIE, BtnBusquedaNIE, BtnPeticiones, BtnGuardias, BtnColegiados, BtnActualizaTablas}

    Public Sub New()
        Dim panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .FlowDirection = FlowDirection.TopDown, .Padding = New Padding(12)}
        panel.Controls.Add(comboBoxEditCert)
        panel.Controls.Add(BtnAceptar)
        For Each boton As Button In pantallas
            boton.Enabled = False
            panel.Controls.Add(boton)
        Next
        Controls.Add(panel)
        ClientSize = New Size(430, 330)
        StartPosition = FormStartPosition.CenterScreen
        Text = "Aplicación Delegaciones"
    End Sub

    Private Sub FormInicio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim store As New X509Store(StoreName.My, StoreLocation.CurrentUser)
        store.Open(OpenFlags.ReadOnly)
        ' Names are added in store order, so two certificates with the same simple name appear as
        ' two identical entries.
        For Each cert As X509Certificate2 In store.Certificates
            comboBoxEditCert.Items.Add(cert.GetNameInfo(X509NameType.SimpleName, False))
        Next
        store.Close()
        ' With an empty store nothing is selected, and the combo's Text stays empty for
        ' BtnAceptar_Click.
        If comboBoxEditCert.Items.Count > 0 Then comboBoxEditCert.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The DNI is the last 9 characters of the certificate's name; a name that does not end in one
    ''' (first of those characters not a digit) takes it from the subject's SERIALNUMBER instead.
    ''' </summary>
    Private Sub BtnAceptar_Click(sender As Object, e As EventArgs) Handles BtnAceptar.Click
        Dim certName As String = comboBoxEditCert.Text
        Dim nombreCert As String = certName.Trim()
        ' Right gives the whole string when it is shorter than 9 characters, and "" for "".
        ' Example: "NOMBRE APELLIDOS - 12345678Z" gives "12345678Z", which starts with a digit, so
        ' the SERIALNUMBER lookup below is skipped.
        Dim dni As String = Microsoft.VisualBasic.Right(nombreCert, 9)
        Dim serial As String = ""
        Dim certificado As X509Certificate2 = Nothing

        Dim store As New X509Store(StoreName.My, StoreLocation.CurrentUser)
        store.Open(OpenFlags.ReadOnly)
        For Each cert As X509Certificate2 In store.Certificates
            ' There is no Exit For after a match, so when several certificates share the name, the
            ' last matching one in the store is kept.
            If cert.GetNameInfo(X509NameType.SimpleName, False) = certName Then
                certificado = cert
                If dni.Length = 0 OrElse Not Char.IsDigit(dni(0)) Then
                    For Each part As String In cert.SubjectName.Name.Split(","c)
                        If part.Trim().StartsWith("SERIALNUMBER=") Then
                            ' Example: "SERIALNUMBER=IDCES-12345678Z" gives "12345678Z"; the first
                            ' SERIALNUMBER part ends the search.
                            serial = part.Trim().Replace("SERIALNUMBER=", "").Trim().Replace("IDCES-", "")
                            Exit For
                        End If
                    Next
                End If
            End If
        Next
        store.Close()
        ' A serial of any other length is ignored, and dni keeps the name's last 9 characters even
        ' if they do not start with a digit.
        If serial.Length = 9 Then dni = serial

        Dim servicio As New ServDelegaciones.Delegaciones
        ' The certificate goes with the service request as its client certificate; when no store
        ' entry matched, the call is made without one.
        If certificado IsNot Nothing Then servicio.ClientCertificates.Add(certificado)
        Dim delegacion As String = servicio.dnideleg(dni)
        ' On a null or empty answer, the shared DelegacionesUSer values and the state of the
        ' buttons stay as they were before this click.
        If String.IsNullOrEmpty(delegacion) Then
            MessageBox.Show(" No Existe DNI", "Error", MessageBoxButtons.OK)
            Return
        End If
        ' The screen handlers below read these shared values, so they are set before the buttons
        ' are enabled.
        DelegacionesUSer.DNIUsusaio = dni
        DelegacionesUSer.NumDelegacion = delegacion
        For Each boton As Button In pantallas
            boton.Enabled = True
        Next
    End Sub

    ''' <summary>
    ''' My.Forms keeps one default instance per form, so another click shows the same open form
    ''' rather than a new one.
    ''' </summary>
    Private Sub BtnNuevoNIE_Click(sender As Object, e As EventArgs) Handles BtnNuevoNIE.Click
        My.Forms.FormAsignaNIE.Show()
    End Sub

    Private Sub BtnBusquedaNIE_Click(sender As Object, e As EventArgs) Handles BtnBusquedaNIE.Click
        ' The labels are filled at click time, before Show, so the form shows the user chosen
        ' last.
        My.Forms.FormbusquedaNIE.lbldniper.Text = DelegacionesUSer.DNIUsusaio
        My.Forms.FormbusquedaNIE.lbldeleg.Text = DelegacionesUSer.NumDelegacion
        My.Forms.FormbusquedaNIE.Show()
    End Sub

    Private Sub BtnPeticiones_Click(sender As Object, e As EventArgs) Handles BtnPeticiones.Click
        My.Forms.FormPeticionesInternet.Show()
    End Sub

    Private Sub BtnGuardias_Click(sender As Object, e As EventArgs) Handles BtnGuardias.Click
        My.Forms.FormGuardias.Show()
    End Sub

    Private Sub BtnColegiados_Click(sender As Object, e As EventArgs) Handles BtnColegiados.Click
        My.Forms.FormContColegiados.Show()
    End Sub

    Private Sub BtnActualizaTablas_Click(sender As Object, e As EventArgs) Handles BtnActualizaTablas.Click
        ' Only the DNI is passed to this screen, not the delegation.
        My.Forms.FormActualizaTablas.lbldniper.Text = DelegacionesUSer.DNIUsusaio
        My.Forms.FormActualizaTablas.Show()
    End Sub
End Class
End Namespace
