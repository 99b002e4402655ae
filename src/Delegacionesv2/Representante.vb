' Loads and submits a representative's data for a registration number through a
' certificate-authenticated delegations web service, then hands the result to FormAsignaNIE as the
' DataTable dt. On load, the service is asked for an existing representative. If one comes back,
' its fields fill the form, it becomes the single accepted row of dt, and Button1 is disabled.
' Otherwise Button1_Click builds a '#'-separated request and sends it when the entry is authorised
' and the number passes ValidateNif. It then appends the entered row to dt, passes dt on and
' closes the form.
Namespace Delegacionesv2
Public Class PedirDatos
    ''' <summary>
    ''' Filled by the load handler and by Button1_Click, then given to FormAsignaNIE; its column
    ''' names match the fields read from the service result.
    ''' </summary>
    Public dt As New DataTable()
    Public tipo As String

    Private Sub Representante_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim myobj = New connabog
        Dim Servicios1 As ServDelegaciones.Delegaciones = New ServDelegaciones.Delegaciones
        Dim Servicios As ServDelegaciones.Delegaciones = New ServDelegaciones.Delegaciones

        Dim certificado As Security.Cryptography.X509Certificates.X509Certificate2

        ' The client certificate is chosen by the text in lbldniper and must be attached before
        ' any service call, here before recuperaptutor.
        certificado = myobj.certificado(lbldniper.Text)

        Servicios.ClientCertificates.Add(certificado)
        ' Columns are added only when missing, so running the load again on the same dt does not
        ' fail on a duplicate column name.
        For Each columna As String In {"TDNI", "DNI", "APE1", "APE2", "NUMERO", "NOMBRE", "PARENTESCO", "AUTORIZADO"}
            If Not dt.Columns.Contains(columna) Then dt.Columns.Add(columna)
        Next

        Dim dt2 As DataSet = Servicios.recuperaptutor(txtNumeroRegistro.Text)
        FormAsignaNIE.Parent = Me.Parent

        Dim sqlcombo0 As String = "Select codigo,texto from tdni"

        Dim dscombo0 As DataSet = New DataSet
        dscombo0 = myobj.createdatasetdeleg(sqlcombo0)


        ' Column 1 (texto) is shown and column 0 (codigo) is the stored value, so SelectedValue
        ' yields the code.
        tipodoccombo.DataSource = dscombo0.Tables(0)
        tipodoccombo.DisplayMember = dscombo0.Tables(0).Columns(1).ToString
        tipodoccombo.ValueMember = dscombo0.Tables(0).Columns(0).ToString
        tipodoccombo.SelectedText = tipo


        Dim sqlcombo1 As String = "select codigo,texto from FPARENTESCO order by claveunica desc"

        Dim dscombo1 As DataSet = myobj.createdatasetdeleg(sqlcombo1)

        Comarentt.DataSource = dscombo1.Tables(0)
        Comarentt.DisplayMember = dscombo1.Tables(0).Columns(1).ToString
        Comarentt.ValueMember = dscombo1.Tables(0).Columns(0).ToString

        ' A returned row puts the form in view mode: Button1 is disabled so no second
        ' representative can be added; with no row, Button3 is disabled instead.
        If dt2.Tables(0).Rows.Count > 0 Then
            'añadimos los datos al datatable                             
            Button1.Enabled = False
            Label6.Text = dt2.Tables(0).Rows(0).Item("TDNI")
            DNI.Text = dt2.Tables(0).Rows(0).Item("DNI")
            ape1.Text = dt2.Tables(0).Rows(0).Item("APE1")
            Try
                ape2.Text = dt2.Tables(0).Rows(0).Item("APE2")
            Catch ex As Exception
                'Apellido no obligatorio   
            End Try
            Numeroant.Text = dt2.Tables(0).Rows(0).Item("NUMERO")
            nom.Text = dt2.Tables(0).Rows(0).Item("NOMBRE")
            Comarentt.SelectedValue = dt2.Tables(0).Rows(0).Item("PARENTESCO")
            ' Only an exact "S" ticks the box; any other value leaves it unticked.
            If dt2.Tables(0).Rows(0).Item("AUTORIZADO") = "S" Then
                CheckBox1.Checked = True
            Else
                CheckBox1.Checked = False
            End If
            Dim tmprow As DataRow
            tmprow = dt.NewRow
            ' The document type for this row comes from the tipo field, while Button1_Click takes
            ' it from Label6.
            tmprow.Item("TDNI") = tipo
            tmprow.Item("DNI") = DNI.Text
            tmprow.Item("APE1") = ape1.Text
            Try
                tmprow.Item("APE2") = ape2.Text
            Catch ex As Exception
                'Apellido no obligatorio
            End Try
            tmprow.Item("NUMERO") = Numeroant.Text
            tmprow.Item("NOMBRE") = nom.Text
            tmprow.Item("PARENTESCO") = Comarentt.SelectedValue
            If CheckBox1.Checked = True Then
                tmprow.Item("AUTORIZADO") = "S"
            Else
                tmprow.Item("AUTORIZADO") = "N"
            End If
            dt.Rows.Add(tmprow)

            'Lo confirmamos
            dt.AcceptChanges()
        Else
            Button3.Enabled = False
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Only authorised entries go to the service. The row below is still added to dt and handed
        ' back either way, unless an authorised entry's number is invalid.
        If CheckBox1.Checked = True Then
            Dim params(9) As String
            ' '#' is the field separator in the request string, so inside each value it is turned
            ' into a space.
            params(0) = Replace(ape1.Text, "#", " ")
            params(1) = Replace(ape2.Text, "#", " ")
            params(2) = Replace(nom.Text, "#", " ")
            params(3) = tipodoccombo.SelectedValue.ToString
            params(4) = Replace(DNI.Text, "#", " ")
            params(5) = " "
            If Me.CheckBox1.Checked = True Then
                params(6) = "S"
            Else
                params(6) = "N"
            End If
            Try
                params(7) = "T"
            Catch ex As Exception
                params(7) = "0"
            End Try
            Try
                ' With nothing selected, SelectedValue is Nothing and ToString throws, so the
                ' relationship falls back to "0".
                params(8) = Comarentt.SelectedValue.ToString
            Catch ex As Exception
                params(8) = "0"
            End Try

            Dim paramsn As String = String.Join("#", params)
            ' params has ten slots, 0 to 9, and slot 9 is never set, so the joined string ends
            ' with "#" followed by an empty last field. Cutting the last character removes that
            ' "#", leaving nine fields such as "A#B#C#1#X# #S#T#2".
            paramsn = paramsn.Substring(0, paramsn.Length - 1)
            Dim myobj = New connabog
            Dim Servicios1 As ServDelegaciones.Delegaciones = New ServDelegaciones.Delegaciones
            Dim Servicios As ServDelegaciones.Delegaciones = New ServDelegaciones.Delegaciones

            Dim certificado As Security.Cryptography.X509Certificates.X509Certificate2

            certificado = myobj.certificado(lbldniper.Text)

            Servicios.ClientCertificates.Add(certificado)

            Dim pass As String

            Dim niedeleg = lbldniper.Text
            Dim coddeleg = lbldeleg.Text
            ' If the number fails ValidateNif, nothing is sent, a message is shown and the form
            ' stays open for the number to be corrected.
            If myobj.ValidateNif(DNI.Text) Then
                ' altapeticion returns a text reply, which is shown to the user unchanged.
                pass = Servicios.altapeticion(paramsn, txtNumeroRegistro.Text, lbldniper.Text, lbldeleg.Text)
                MsgBox(pass)
            Else
                MsgBox("Error DNI") : Exit Sub
            End If

        End If
        Dim tmprow As DataRow
        tmprow = dt.NewRow
        tmprow.Item("TDNI") = Label6.Text
        tmprow.Item("DNI") = DNI.Text
        tmprow.Item("APE1") = ape1.Text
        Try
            tmprow.Item("APE2") = ape2.Text
        Catch ex As Exception
            'Apellido no obligatorio
        End Try
        tmprow.Item("NUMERO") = Numeroant.Text
        tmprow.Item("NOMBRE") = nom.Text
        tmprow.Item("PARENTESCO") = Comarentt.SelectedValue
        If CheckBox1.Checked = True Then
            tmprow.Item("AUTORIZADO") = "S"
        Else
            tmprow.Item("AUTORIZADO") = "N"
        End If
        dt.Rows.Add(tmprow)

        'Lo confirmamos
        dt.AcceptChanges()
        ' The fields are cleared only after their values have been copied into the new row.
        Label4.Text = ""
        DNI.Text = ""
        ape1.Text = ""
        ape2.Text = ""
        nom.Text = ""

        FormAsignaNIE.Parent = Me.Parent

        ' dt, holding the loaded row or the newly entered one, is handed to FormAsignaNIE before
        ' this form closes.
        FormAsignaNIE.dtrepresentante = dt


        Me.Close()
    End Sub
End Class
End Namespace
