' Shows the delegation's pending requests from a web service, displays each request's PDF, and
' lets the user approve it, deny it, or correct some of its fields. Every handler builds its own
' lormevo.Asigna and adds the client certificate that connabog.certificado returns for the
' logged-in user's DNI before calling the service. The grid's selection drives everything:
' SelectionChanged copies the current row into the editors and into the petiones snapshot. Aplicar
' then compares the editors against that snapshot and sends only the values that changed.
' Approving or denying deletes the row from the bound table and reruns SelectionChanged so the
' next row fills the editors.
Imports System.IO
Imports CTSkinet
Namespace Delegacionesv2
Public Class FormPeticionesInternet
    ''' <summary>
    ''' Holds the stream of the last PDF loaded by Load, CellContentClick, Aprobar or SimpleButton1;
    ''' SelectionChanged uses a local stream instead, so this field keeps the earlier one.
    ''' </summary>
    Public ficheromemoria As Stream
    ''' <summary>
    ''' Snapshot of the current row's values as loaded, rewritten on each selection change; Aplicar
    ''' compares the editors with it to decide which fields to send, and SelectionChanged reads
    ''' MENOR from it to decide whether to fill the tutor data.
    ''' </summary>
    Public petiones As New FPETICIONNIESINTERNET
    Private Sub FormPeticionesInternet_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim conexion As New connabog
        Dim servicio As New lormevo.Asigna
        Dim certifi As Security.Cryptography.X509Certificates.X509Certificate2
        ' The certificate chosen by the user's DNI is both attached to the service call and used
        ' below to derive the DNI shown on screen.
        certifi = conexion.certificado(DelegacionesUSer.DNIUsusaio)
        dnipersonal.Text = DelegacionesUSer.DNIUsusaio
        lbldeleg.Text = DelegacionesUSer.NumDelegacion
        DateTimehasta.Value = DateTime.Now.Date
        ' The default range runs from ten days before today up to today; it only matters to
        ' SimpleButton1, because the initial query below passes empty dates.
        DateTimedesde.Value = DateAdd(DateInterval.Day, -10, DateTime.Now.Date)
        servicio.ClientCertificates.Add(certifi)
        ' Overwrites the DNI set above with the last nine characters of the certificate's trimmed
        ' simple name; a name ending in "12345678Z" yields "12345678Z".
        dnipersonal.Text = Microsoft.VisualBasic.Right(Trim(certifi.GetNameInfo(Security.Cryptography.X509Certificates.X509NameType.SimpleName, False)), 9)
        ' The first query uses "N" and empty dates, while SimpleButton1 queries with "S" and the
        ' chosen range; the grid is bound to the first table of the returned set.
        Dim dt As DataSet = servicio.datospeticiones("N", "", "")
        DataGridView2.DataSource = dt.Tables(0)
        Try
            ' Rows(0) throws when the result is empty; the Catch then leaves the viewer showing
            ' whatever it had.
            Dim objeto2 As Byte() = servicio.ficheropdf(dt.Tables(0).Rows(0).Item("PDF"))
            ficheromemoria = New IO.MemoryStream(objeto2)
            Visor1.PdfViewer1.LoadDocument(ficheromemoria)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' SelectionChanged already loads the PDF when the row changes, so this handler adds a reload
    ''' when the user clicks content in a row that is already current.
    ''' </summary>
    Private Sub DataGridView2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick
        ' A negative index means the click was on a header, which has no PDF name.
        If e.RowIndex < 0 Then Exit Sub
        Dim conexion As New connabog
        ' The PDF cell holds the name or key that ficheropdf turns into the document's bytes.
        Dim pdf As String = DataGridView2.Rows(e.RowIndex).Cells("PDF").Value
        Dim servicio As New lormevo.Asigna
        Dim certifi As Security.Cryptography.X509Certificates.X509Certificate2
        certifi = conexion.certificado(DelegacionesUSer.DNIUsusaio)
        Try
            servicio.ClientCertificates.Add(certifi)

            Dim objeto2 As Byte() = servicio.ficheropdf(pdf)
            ficheromemoria = New IO.MemoryStream(objeto2)
            Visor1.PdfViewer1.LoadDocument(ficheromemoria)
        Catch ex As Exception
        End Try


    End Sub

    ''' <summary>
    ''' Reloads the PDF and fills every editor from the current row, a null cell as empty. Each field
    ''' has its own Try, so a missing column leaves that editor as it was and the rest still load.
    ''' </summary>
    Private Sub DataGridView2_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView2.SelectionChanged
        ' CurrentRow is Nothing when the grid is empty, for example after the last request has
        ' been approved or denied.
        If DataGridView2.CurrentRow Is Nothing Then Exit Sub
        Dim conexion As New connabog
        Dim pdf As String = DataGridView2.CurrentRow.Cells("PDF").Value
        Dim servicio As New lormevo.Asigna
        Dim certifi As Security.Cryptography.X509Certificates.X509Certificate2
        certifi = conexion.certificado(DelegacionesUSer.DNIUsusaio)
        Try
            servicio.ClientCertificates.Add(certifi)

            Dim objeto2 As Byte() = servicio.ficheropdf(pdf)
            ' The fixed file is loaded first and then replaced by the downloaded stream, so if
            ' loading the stream throws, the viewer shows that file rather than the previous
            ' request's PDF.
            Visor1.PdfViewer1.LoadDocument("c:\Delegaciones\Datos\blank.pdf")
            ' The stream stays local and is not stored in ficheromemoria.
            Dim objetomemoria As System.IO.Stream = New IO.MemoryStream(objeto2, 0, objeto2.Length)
            Visor1.PdfViewer1.LoadDocument(objetomemoria)

            txtfecha.Text = DataGridView2.CurrentRow.Cells("Fecha").Value & ""
            ' Only controls placed directly on the form are in Me.Controls; text boxes inside
            ' containers are not cleared here and keep their text until their own field below
            ' overwrites them.
            For Each ctrl As Object In Me.Controls
                If TypeOf (ctrl) Is TextBox Then
                    ctrl.text = ""
                End If
            Next

            For Each ctrl As Object In Me.Controls
                If TypeOf (ctrl) Is CheckBox Then
                    ctrl.Checked = False
                End If
            Next
            Try

                txtRegistro.Text = DataGridView2.CurrentRow.Cells("Registro").Value & ""
                txtRegistro.Refresh()
                petiones.REGISTRO = DataGridView2.CurrentRow.Cells("Registro").Value & ""
            Catch ex As Exception

            End Try

            Try
                CBpartido.SelectedValue = DataGridView2.CurrentRow.Cells("PARTIDO").Value

            Catch ex As Exception
            End Try
            Try
                aprob.Text = DataGridView2.CurrentRow.Cells("APROBADODENEGADO").Value & ""
                aprob.Refresh()
                petiones.APROBADODENEGADO = DataGridView2.CurrentRow.Cells("APROBADODENEGADO").Value & ""
            Catch ex As Exception
            End Try
            Try
                fechaa.Text = DataGridView2.CurrentRow.Cells("FECHAAPRUEBADENIEGA").Value & ""
                fechaa.Refresh()
                petiones.FECHAAPRUEBADENIEGA = DataGridView2.CurrentRow.Cells("FECHAAPRUEBADENIEGA").Value
            Catch ex As Exception
            End Try

            Try
                EstCivil.Text = DataGridView2.CurrentRow.Cells("ESTADOCIVIL").Value & ""
                EstCivil.Refresh()
            Catch ex As Exception
            End Try
            Try
                ' A value of "99" ticks the box just like "S", but the snapshot stores True only
                ' for "S".
                If DataGridView2.CurrentRow.Cells("VIOLENCIA").Value = "S" Or DataGridView2.CurrentRow.Cells("VIOLENCIA").Value = "99" Then
                    violencia.Checked = True

                Else
                    violencia.Checked = False
                End If
                petiones.VIOLENCIA = DataGridView2.CurrentRow.Cells("VIOLENCIA").Value = "S"
            Catch ex As Exception
            End Try
            Try

                ' The snapshot and the check box both compare the cell text with "S", so an empty
                ' cell gives False and an unticked box.
                petiones.AUTORIZACION = DataGridView2.CurrentRow.Cells("AUTORIZACION").Value & "" = "S"
                If DataGridView2.CurrentRow.Cells("AUTORIZACION").Value & "" = "S" Then Checkaut.Checked = True Else Checkaut.Checked = False
            Catch ex As Exception

            End Try
            Try

                REgEco.Items.Add(DataGridView2.CurrentRow.Cells("REGIMENECONOMICO").Value)
                REgEco.Text = DataGridView2.CurrentRow.Cells("REGIMENECONOMICO").Value & ""
                REgEco.Refresh()
                petiones.REGIMENECONOMICO = DataGridView2.CurrentRow.Cells("REGIMENECONOMICO").Value & ""
            Catch er As Exception

            End Try

            Try
                txtnombre1.Text = DataGridView2.CurrentRow.Cells("DEFENDIDONOMBRE1").Value & ""
                txtnombre1.Refresh()
                petiones.DEFENDIDONOMBRE1 = DataGridView2.CurrentRow.Cells("DEFENDIDONOMBRE1").Value & ""
            Catch ex As Exception
            End Try
            Try
                Txtape1.Text = DataGridView2.CurrentRow.Cells("DEFENDIDOAPE1").Value & ""
                Txtape1.Refresh()
                petiones.DEFENDIDOAPE1 = DataGridView2.CurrentRow.Cells("DEFENDIDOAPE1").Value & ""
            Catch ex As Exception
            End Try
            Try
                txtape2.Text = DataGridView2.CurrentRow.Cells("DEFENDIDOAPE2").Value & ""
                txtape2.Refresh()
                petiones.DEFENDIDOAPE2 = DataGridView2.CurrentRow.Cells("DEFENDIDOAPE2").Value & ""
            Catch ex As Exception
            End Try
            Try
                Tribunal.Text = DataGridView2.CurrentRow.Cells("tribunal").Value & ""

                Tribunal.Refresh()
                petiones.TRIBUNAL = DataGridView2.CurrentRow.Cells("tribunal").Value & ""
                ' The description next to the court code comes from conexion.buscatribuna, looked
                ' up with the code just shown.
                Texttribu.Text = conexion.buscatribuna(Tribunal.Text)
                Texttribu.Refresh()
            Catch ex As Exception
            End Try
            Try


                ' MENOR is cleared first so that, if reading the cell throws, the value left over
                ' from the previous row cannot open the tutor block below.
                petiones.MENOR = ""
                petiones.MENOR = DataGridView2.CurrentRow.Cells("MENOR").Value
                If DataGridView2.CurrentRow.Cells("MENOR").Value = "S" Then Checkmenor.Checked = True Else Checkmenor.Checked = False

            Catch ex As Exception

            End Try
            ' The lawyer's name read here is sent with both approval and denial, and it is shown
            ' in every confirmation question.
            Try
                Letrado.Text = DataGridView2.CurrentRow.Cells("LETRADO1").Value & ""
                Letrado.Refresh()
                petiones.LETRADO1 = DataGridView2.CurrentRow.Cells("LETRADO1").Value

            Catch ex As Exception
            End Try
            Try
                txtcif.Text = DataGridView2.CurrentRow.Cells("DEFENDIDONIF").Value & ""
                txtcif.Refresh()
            Catch ex As Exception
            End Try
            Try
                ComboTipovia.SelectedValue = DataGridView2.CurrentRow.Cells("TIPOVIA").Value
                ComboTipovia.Refresh()
                petiones.TIPOVIA = DataGridView2.CurrentRow.Cells("TIPOVIA").Value & ""
            Catch ex As Exception
            End Try
            Try
                txtdomicilio.Text = DataGridView2.CurrentRow.Cells("NOMBREVIA").Value & ""
                txtdomicilio.Refresh()
                petiones.NOMBREVIA = DataGridView2.CurrentRow.Cells("NOMBREVIA").Value & ""
            Catch ex As Exception
            End Try
            Try
                TXTnumcalle.Text = DataGridView2.CurrentRow.Cells("NUMEROCALLE").Value & ""
                TXTnumcalle.Refresh()
                petiones.NUMEROCALLE = DataGridView2.CurrentRow.Cells("NUMEROCALLE").Value
            Catch ex As Exception
            End Try
            Try
                TXTLetra.Text = DataGridView2.CurrentRow.Cells("LETRA").Value & ""
                TXTLetra.Refresh()
                petiones.LETRA = DataGridView2.CurrentRow.Cells("LETRA").Value & ""
            Catch ex As Exception
            End Try
            Try
                TXTEscalera.Text = DataGridView2.CurrentRow.Cells("ESCALERA").Value & ""
                TXTEscalera.Refresh()
                petiones.ESCALERA = DataGridView2.CurrentRow.Cells("ESCALERA").Value
            Catch ex As Exception
            End Try

            Try
                TXTPiso.Text = DataGridView2.CurrentRow.Cells("PISO").Value & ""
                TXTPiso.Refresh()
                petiones.PISO = DataGridView2.CurrentRow.Cells("PISO").Value
            Catch ex As Exception
            End Try
            Try
                TXTPuerta.Text = DataGridView2.CurrentRow.Cells("PUERTA").Value & ""
                TXTPuerta.Refresh()
                petiones.PISO = DataGridView2.CurrentRow.Cells("PUERTA").Value
            Catch ex As Exception
            End Try
            Try
                TXTOtros.Text = DataGridView2.CurrentRow.Cells("OTROS").Value & ""
                TXTOtros.Refresh()
                petiones.OTROS = DataGridView2.CurrentRow.Cells("OTROS").Value & ""
            Catch ex As Exception
            End Try
            Try
                txtcp.Text = DataGridView2.CurrentRow.Cells("DEFENDIDOCP").Value & ""
                txtcp.Refresh()
                petiones.DEFENDIDOCP = DataGridView2.CurrentRow.Cells("DEFENDIDOCP").Value & ""
            Catch ex As Exception
            End Try
            Try
                txtpobla.Text = DataGridView2.CurrentRow.Cells("DEFENDIDOP").Value & ""
                txtpobla.Refresh()
                petiones.DEFENDIDOP = DataGridView2.CurrentRow.Cells("DEFENDIDOP").Value & ""
            Catch ex As Exception
            End Try
            Try
                combotipodoc.Items.Add(DataGridView2.CurrentRow.Cells("DEFENDIDOTIPODOC").Value)
                combotipodoc.Text = DataGridView2.CurrentRow.Cells("DEFENDIDOTIPODOC").Value & ""
            Catch ex As Exception
            End Try
            ' Leer menor Rellena Tutor
            If petiones.MENOR = "S" Then
                ' For a minor, the tutor line is built as APE1, then " " and APE2, then ", " and
                ' NOMBRE; cells X, Y and Z give "X Y, Z", and each part has its own Try, so a
                ' failed part leaves the text built so far.
                Try
                    Try
                        ' For a minor, the snapshot's authorization comes from tutorAUTO, while
                        ' the check box still follows the AUTORIZACION column.
                        petiones.AUTORIZACION = DataGridView2.CurrentRow.Cells("tutorAUTO").Value = "S"
                        If DataGridView2.CurrentRow.Cells("AUTORIZACION").Value = "S" Then Checkaut.Checked = True
                    Catch ex As Exception
                    End Try
                    Try
                        txtTutor.Text = DataGridView2.CurrentRow.Cells("APE1").Value & ""
                        txtTutor.Refresh()
                        Try
                            txtTutor.Text = txtTutor.Text & " " & DataGridView2.CurrentRow.Cells("APE2").Value
                            txtTutor.Refresh()
                        Catch ex As Exception
                        End Try
                        Try
                            txtTutor.Text = txtTutor.Text & ", " & DataGridView2.CurrentRow.Cells("NOMBRE").Value
                            txtTutor.Refresh()
                        Catch ex As Exception
                        End Try
                        Try
                            combotipodoc.SelectedValue = DataGridView2.CurrentRow.Cells("TDNI").Value
                        Catch ex As Exception
                        End Try
                        Try
                            ' For a minor, the document number shown is the tutor's DNI, which
                            ' replaces the defendant's number set earlier.
                            txtcif.Text = DataGridView2.CurrentRow.Cells("DNI").Value & ""
                            txtcif.Refresh()

                        Catch ex As Exception
                        End Try
                    Catch ex As Exception

                    End Try
                Catch ex As Exception

                End Try
            Else
                ' This only ever ticks the box; the unticked state comes from the AUTORIZACION
                ' step earlier.
                If DataGridView2.CurrentRow.Cells("AUTORIZACION").Value & "" = "S" Then Checkaut.Checked = True
            End If
            Try
                naciniso.SelectedValue = DataGridView2.CurrentRow.Cells("NACIONALIDAD").Value
                naciniso.Text = DataGridView2.CurrentRow.Cells("NACIONALIDAD").Value & ""
                petiones.NACIONALIDAD = DataGridView2.CurrentRow.Cells("NACIONALIDAD").Value & ""
            Catch ex As Exception
            End Try
            Try
                ' This runs after the tutor block, so for a minor the document type left selected
                ' is DEFENDIDOTIPODOC, not TDNI.
                combotipodoc.SelectedValue = DataGridView2.CurrentRow.Cells("DEFENDIDOTIPODOC").Value
            Catch ex As Exception
            End Try
            Try
                LblCodigoINE.Text = DataGridView2.CurrentRow.Cells("PROVINCIAINE").Value & ""
                LblCodigoINE.Refresh()
            Catch ex As Exception
            End Try
            Try
                LblMunicipio.Text = DataGridView2.CurrentRow.Cells("MUNICIPIOINE").Value & ""
                LblMunicipio.Refresh()
            Catch ex As Exception
            End Try
            ' Any value other than "H", an empty one too, selects Mujer. This step has no Try of its
            ' own, so a missing SEXO column skips NIG and autos below.
            If DataGridView2.CurrentRow.Cells("SEXO").Value & "" = "H" Then
                sexo.SelectedIndex = 0
            Else
                sexo.SelectedIndex = 1
            End If
            ' The snapshot keeps the raw SEXO text, which Aplicar compares case-insensitively with
            ' the combo's text.
            petiones.SEXO = DataGridView2.CurrentRow.Cells("SEXO").Value & ""
            Try
                txtnig.Text = DataGridView2.CurrentRow.Cells("NIG").Value & ""
                txtnig.Refresh()
                petiones.NIG = DataGridView2.CurrentRow.Cells("NIG").Value & ""
            Catch ex As Exception
            End Try
            Try
                txtautos.Text = DataGridView2.CurrentRow.Cells("NUMEROAUTOS").Value & ""
                txtautos.Refresh()
                petiones.NUMEROAUTOS = DataGridView2.CurrentRow.Cells("NUMEROAUTOS").Value & ""
            Catch ex As Exception
            End Try

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Warns about an empty date or lawyer, asks for a subject choice and a confirmation, checks
    ''' Spanish identity data, then approves the request on the service, prints the PDF it returns
    ''' and drops the row from the grid.
    ''' </summary>
    Private Sub Aprobar_Click(sender As Object, e As EventArgs) Handles Aprobar.Click
        Dim texto As String = ""
        Dim conexion As New connabog
        Dim relent As String
        If DataGridView2.CurrentRow Is Nothing Then Exit Sub
        ' These two checks only show a message; approval still goes ahead afterwards.
        If String.IsNullOrEmpty(txtfecha.Text) Then MsgBox("La fecha de la petición está vacia")
        If String.IsNullOrEmpty(Letrado.Text) Then MsgBox("No existe el letrado ")
        Dim fasinicial As Integer = DataGridView2.CurrentRow.Cells("FASINTENDEFCLAVEUNICA").Value
        ' CLAVEUNICA identifies the request to the service; the cell value is converted to
        ' Integer, so a non-numeric value throws here before any dialog opens.
        Dim fasActual As Integer = DataGridView2.CurrentRow.Cells("CLAVEUNICA").Value
        Try
            ' A missing column gives an empty state, which leads to the plain confirmation below.
            relent = DataGridView2.CurrentRow.Cells("APROBADODENEGADO").Value
        Catch ex As Exception
            relent = ""
        End Try

        Using fpregun As New FormPreguntaAcepta
            If fpregun.ShowDialog() = DialogResult.OK Then
                ' Radio index 0, 1 or 2 gives "P-5", "P+5" or "G"; no selection, or any other
                ' index, leaves the code empty and it is sent as such.
                If fpregun.RadioMareria.SelectedIndex = 0 Then texto = "P-5"
                If fpregun.RadioMareria.SelectedIndex = 1 Then texto = "P+5"
                If fpregun.RadioMareria.SelectedIndex = 2 Then texto = "G"
                ' "D" asks to confirm approving a previously denied request. "A" asks to confirm
                ' sending the data again. Anything else gets the plain confirmation.
                If relent = "D" Then
                    If Not conexion.Pregunta("Esta petición de NIE estaba DENEGADA, ¿está seguro de APROBARLA?" & DatosaMostrarEnPreguntas(), False) Then
                        Exit Sub
                    End If
                Else
                    If relent = "A" Then
                        If Not conexion.Pregunta("Esta petición de NIE ya estaba APROBADA, ¿está seguro de traspasar los datos de nuevo a Turno -> Asignaciones?" & DatosaMostrarEnPreguntas(), True) Then Exit Sub
                    Else
                        If Not conexion.Pregunta("¿Está seguro de APROBAR esta petición de NIE?" & DatosaMostrarEnPreguntas(), False) Then Exit Sub
                    End If
                End If
                Dim sicontinua As String = "S"
                ' A Spanish nationality with a second surname shorter than two characters stops
                ' the approval; for example, "A" or blank fails.
                If naciniso.Text = "ESP" And txtape2.Text.Trim.Length < 2 Then
                    MsgBox("Falta Apellido2, o no es ESPAÑOL ")
                    sicontinua = "N"
                Else
                    ' For a Spanish "D" document of nine characters, the first character must be a
                    ' digit: "12345678Z" passes and "X1234567L" stops the approval.
                    If txtcif.Text.Length = 9 And combotipodoc.Text = "D" And naciniso.Text = "ESP" Then

                        If IsNumeric(Microsoft.VisualBasic.Left(txtcif.Text, 1)) = True Then
                            sicontinua = "S"
                        Else
                            MsgBox("No es un DNI")
                            sicontinua = "N"
                        End If
                    End If
                    ' A Spanish defendant with a second surname but a document not exactly nine
                    ' characters long also stops the approval.
                    If txtape2.Text.Trim.Length > 0 And naciniso.Text = "ESP" And Not txtcif.Text.Length = 9 Then
                        MsgBox("FALTA DNI")
                        sicontinua = "N"
                    End If
                End If

                If sicontinua = "S" Then
                    Dim servicio As New lormevo.Asigna
                    Dim certifi As Security.Cryptography.X509Certificates.X509Certificate2
                    certifi = conexion.certificado(DelegacionesUSer.DNIUsusaio)
                    Try

                        servicio.ClientCertificates.Add(certifi)
                        ' The service returns a PDF, which is loaded and printed with no print
                        ' status dialog.
                        Dim objeto2 As Byte() = servicio.ALTAdpeticiones(fasActual, texto, Letrado.Text, dnipersonal.Text)
                        ficheromemoria = New IO.MemoryStream(objeto2)
                        Visor1.PdfViewer1.LoadDocument(ficheromemoria)
                        Visor1.PdfViewer1.ShowPrintStatusDialog = False
                        Visor1.PdfViewer1.Print()
                        ' Deleting through the DataRowView marks the row deleted in the bound
                        ' table, which removes it from the grid; SelectionChanged is then called
                        ' directly so the editors show the new current row.
                        CType(DataGridView2.CurrentRow.DataBoundItem, DataRowView).Delete()
                        DataGridView2_SelectionChanged(DataGridView2, EventArgs.Empty)
                    Catch ex As Exception
                        ' A service, printing or delete failure is shown in full, and the row
                        ' stays in the grid.
                        MsgBox(ex.ToString)
                    End Try
                End If
            Else
                Exit Sub
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Builds the summary appended to every confirmation question: a blank line, then the date from
    ''' fechaa (the approve or deny date, not the request date), the case number, the lawyer and the
    ''' defendant as surnames followed by the name.
    ''' </summary>
    Private Function DatosaMostrarEnPreguntas() As String
        Return vbCr & vbCr & "Fecha : " & fechaa.Text & vbCr & "Prodedimiento : " & txtautos.Text & vbCr & "Letrado : " & Letrado.Text & " " & vbCr & "Defendido : " & Txtape1.Text & " " & txtape2.Text & ", " & txtnombre1.Text
    End Function

    Private Sub Denegar_Click(sender As Object, e As EventArgs) Handles Denegar.Click
        Dim texto As String = ""
        Dim conexion As New connabog
        If DataGridView2.CurrentRow Is Nothing Then Exit Sub
        If String.IsNullOrEmpty(txtfecha.Text) Then MsgBox("La fecha de la petición está vacia")
        If String.IsNullOrEmpty(Letrado.Text) Then MsgBox("No existe el letrado ")
        ' Both keys are converted to Integer, so a non-numeric cell throws before any question is
        ' asked.
        Dim fasinidef As Integer = DataGridView2.CurrentRow.Cells("FASINTENDEFCLAVEUNICA").Value
        Dim fasActual As Integer = DataGridView2.CurrentRow.Cells("CLAVEUNICA").Value
        Dim relent As String
        Dim rellent2 As String
        Try
            relent = DataGridView2.CurrentRow.Cells("APROBADODENEGADO").Value
        Catch ex As Exception
            relent = ""
        End Try
        rellent2 = "S"
        ' An already denied request only gets a message; clearing the flag skips the rest.
        If relent = "D" Then
            rellent2 = "N"
            MsgBox("Esta Petición ya esta Denegada")
        End If
        If relent = "A" Then
            ' An approved request needs an extra confirmation before it can be denied; any other
            ' state goes straight to asking for the cause.
            If Not conexion.Pregunta("Esta petición estaba APROBADA, está seguro de DENEGARLA?" & DatosaMostrarEnPreguntas(), False) Then Exit Sub
            rellent2 = "S"
        End If

        If rellent2 = "S" Then
            Dim texto1 As String = DatosaMostrarEnPreguntas()
            ' Aprobar is disabled while the denial is under way, and enabled again when it ends,
            ' also when the user cancels it.
            Aprobar.Enabled = False
            Try
            Dim causadenega As String = ""
            Using fpregun As New FormPreguntaDeniega
                fpregun.Textcausadenegacion.Text = causadenega
                ' The cause starts empty, and Cancel leaves the method at once; the Finally below
                ' still runs.
                If fpregun.ShowDialog() = DialogResult.OK Then causadenega = fpregun.Textcausadenegacion.Text Else Exit Sub
            End Using
            ' Nothing is sent unless conexion.AboEmpty returns False for the entered cause.
            If Not conexion.AboEmpty(causadenega) Then
                texto1 = DatosaMostrarEnPreguntas() & vbCr & vbCr & "Causa denegaci¾n : " & causadenega
                If Not conexion.Pregunta("Está seguro de DENEGAR esta petición de NIE?" & texto1, False) Then Exit Sub

                Dim servicio As New lormevo.Asigna
                Dim certifi As Security.Cryptography.X509Certificates.X509Certificate2
                certifi = conexion.certificado(DelegacionesUSer.DNIUsusaio)
                Try

                    servicio.ClientCertificates.Add(certifi)
                    ' The cause, the lawyer and the user's DNI go to the service; on success the
                    ' row is removed from the grid the same way as in Aprobar.
                    Dim objeto2 As Byte() = servicio.BAJAdpeticiones(fasActual, causadenega, Letrado.Text, dnipersonal.Text)
                    CType(DataGridView2.CurrentRow.DataBoundItem, DataRowView).Delete()
                    DataGridView2_SelectionChanged(DataGridView2, EventArgs.Empty)
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
            End If
            Finally
                Aprobar.Enabled = True
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Reloads the grid for the chosen date range and shows the first result's PDF, with the same
    ''' certificate and DNI steps as the form's Load.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim conexion As New connabog
        Dim servicio As New lormevo.Asigna
        Dim certifi As Security.Cryptography.X509Certificates.X509Certificate2
        certifi = conexion.certificado(DelegacionesUSer.DNIUsusaio)
        dnipersonal.Text = dnipersonal.Text = ""
        servicio.ClientCertificates.Add(certifi)
        dnipersonal.Text = Microsoft.VisualBasic.Right(Trim(certifi.GetNameInfo(Security.Cryptography.X509Certificates.X509NameType.SimpleName, False)), 9)

        ' The dates are turned into text with the current culture's format before being sent.
        Dim desde As String = DateTimedesde.Value
        Dim hasta As String = DateTimehasta.Value
        Dim dt As DataSet = servicio.datospeticiones("S", desde, hasta)
        DataGridView2.DataSource = dt.Tables(0)
        Try
            ' An empty result makes Rows(0) throw; the Catch leaves the grid bound to the empty
            ' table and the viewer unchanged.
            Dim objeto2 As Byte() = servicio.ficheropdf(dt.Tables(0).Rows(0).Item("PDF"))
            ficheromemoria = New IO.MemoryStream(objeto2)
            Visor1.PdfViewer1.LoadDocument(ficheromemoria)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Sends to the service, one call per field, each of tribunal, postal code, case number, NIG
    ''' and sex that is valid and differs from the snapshot taken when the row was selected, and
    ''' shows a message for each result.
    ''' </summary>
    Private Sub Aplicar_Click(sender As Object, e As EventArgs) Handles Aplicar.Click
        Dim servicio As New lormevo.Asigna
        Dim conexion As New connabog
        Dim relent As String

        If DataGridView2.CurrentRow Is Nothing Then Exit Sub

        Dim fasActual As Integer = DataGridView2.CurrentRow.Cells("CLAVEUNICA").Value

        Dim certifi As Security.Cryptography.X509Certificates.X509Certificate2
        certifi = conexion.certificado(DelegacionesUSer.DNIUsusaio)
        servicio.ClientCertificates.Add(certifi)
        ' Case and spaces are ignored, so "ab1 " against "AB1" counts as unchanged and is not
        ' sent.
        If Tribunal.Text.Trim.ToUpper = petiones.TRIBUNAL.Trim.ToUpper Then
        Else
            ' The service answers "KO" for a value it rejects; any other answer counts as a
            ' change, and the court description is looked up again.
            relent = servicio.actualizadatos(fasActual, Tribunal.Text, "TRIBUNAL")
            If relent = "KO" Then
                MsgBox("Dato ERRONEO - No Cambiado")
            Else
                Texttribu.Text = conexion.buscatribuna(Tribunal.Text)
                Texttribu.Refresh()
                MsgBox("Dato Cambiado")
            End If
        End If
        Try

            ' Only a postal code whose numeric value is above zero is sent; "28001" qualifies,
            ' while "" and "0" are skipped.
            If Val(txtcp.Text) > 0 Then
                If txtcp.Text = petiones.DEFENDIDOCP Then
                Else
                    ' For the postal code, any answer other than "KO" is taken as the town name
                    ' and shown in txtpobla.
                    relent = servicio.actualizadatos(fasActual, txtcp.Text, "DEFENDIDOCP")
                    If relent = "KO" Then
                        MsgBox("Dato ERRONEO - No Cambiado")
                    Else
                        txtpobla.Text = relent
                        txtpobla.Refresh()
                        MsgBox("Dato Cambiado")
                    End If

                End If
            End If
        Catch ex As Exception

        End Try
        ' Only a complete number of the mask "00000.00/0000" is sent, for example "12345.67/0001".
        If txtautos.MaskCompleted Then
            If txtautos.Text = petiones.NUMEROAUTOS Then
            Else
                ' Unlike the first two fields, these calls count only an exact "OK" as success.
                relent = servicio.actualizadatos(fasActual, txtautos.Text, "numeroproc")
                If relent = "OK" Then
                    MsgBox("Dato Cambiado")
                Else
                    MsgBox("ERROR")
                End If
            End If
        End If
        ' Only a NIG of 18 or 19 characters is sent; any other length is ignored with no message.
        If txtnig.Text.Length = 18 Or txtnig.Text.Length = 19 Then
            If txtnig.Text = petiones.NIG Then
            Else
                relent = servicio.actualizadatos(fasActual, txtnig.Text, "NIG")
                If relent = "OK" Then
                    MsgBox("Dato Cambiado")
                Else
                    MsgBox("ERROR")
                End If
            End If
        End If
        ' Only "H" or "M", in either case, is sent, and only when it differs from the snapshot
        ' without regard to case.
        If sexo.Text.ToUpper = "H" Or sexo.Text.ToUpper = "M" Then
            If Not sexo.Text.ToUpper = petiones.SEXO.ToUpper Then
                relent = servicio.actualizadatos(fasActual, sexo.Text, "SEXO")
                If relent = "OK" Then
                    MsgBox("Dato Cambiado")
                Else
                    MsgBox("ERROR")
                End If
            End If
        End If


    End Sub

    Private Sub BtnCerrarForm_Click(sender As Object, e As EventArgs) Handles BtnCerrarForm.Click
        Me.Close()
    End Sub
End Class
End Namespace
