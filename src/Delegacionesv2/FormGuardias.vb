' Lists assistance records from the lormevo.Asigna service, shows the selected record's detail
' rows and PDF, and lets the user approve or deny it. Before each service call, the form attaches
' the certificate that connabog.certificado returns for the DNI in dnipersonal. Load fetches the
' list with "N" and no dates, while Histo fetches it with "S" and the chosen date range. After a
' successful approval or denial, the row is deleted from the bound view and the selection handler
' is called directly, so the detail grid and viewer follow the new current row.
Imports System.IO

Namespace Delegacionesv2
Public Class FormGuardias
    ''' <summary>
    ''' Holds the stream of the PDF most recently shown, replaced each time Load, Histo or the
    ''' selection handler loads a document.
    ''' </summary>
    Public ficheromemoria As Stream

    Private Sub btnCerrar_Click(sender As Object, e As EventArgs) Handles btnCerrar.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' The outer Try has an empty Catch, so an empty list (CurrentRow is Nothing) or a failed
    ''' detail call leaves the detail grid and viewer blank instead of raising an error.
    ''' </summary>
    Private Sub FormGuardias_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim abogsas As New connabog
        Dim servicio As New lormevo.Asigna
        Dim certificadodig As Security.Cryptography.X509Certificates.X509Certificate2 = abogsas.certificado(dnipersonal.Text)
        Me.dnipersonal.Text = DelegacionesUSer.DNIUsusaio
        lbldeleg.Text = DelegacionesUSer.NumDelegacion

        DateTimehasta.Value = Date.Now.Date
        ' The default range is the last ten days, so if today is the 15th the range runs from the
        ' 5th to the 15th; only Histo uses it.
        DateTimedesde.Value = DateAdd(DateInterval.Day, -10, Date.Now.Date)
        certificadodig = abogsas.certificado(dnipersonal.Text)
        servicio.ClientCertificates.Add(certificadodig)
        Dim dsaist As DataSet = servicio.datosaist("N", "", "")
        DataGridView2.DataSource = dsaist.Tables(0)
        ' Hidden columns stay in the grid, so the handlers below can still read FASISTENCLAVEUNICA
        ' and PDF by cell name.
        DataGridView2.Columns.Item("FASISTENCLAVEUNICA").Visible = False
        DataGridView2.Columns.Item("PDF").Visible = False
        Dim vId As Integer
        Try
            vId = DataGridView2.CurrentRow.Cells("claveunica").Value
            Dim dsaistresult As DataSet = servicio.datosaistdetalle("N", vId)
            DataGridView1.DataSource = dsaistresult.Tables(0)
            DataGridView1.Columns.Item("claveunica").Visible = False
            Try
                Dim ficherobytes() As Byte
                ' The PDF reference is taken from the table's first row, not from
                ' DataGridView2.CurrentRow.
                ficherobytes = servicio.ficheropdf(dsaist.Tables(0).Rows(0).Item("PDF"))
                ficheromemoria = New MemoryStream(ficherobytes)
                PdfViewer1.LoadDocument(ficheromemoria)
            Catch ex As Exception
            End Try
        Catch ex As Exception
        End Try

    End Sub

    Private Sub Aprobar_Click(sender As Object, e As EventArgs) Handles Aprobar.Click
        Dim abogsas As New connabog
        Dim claveunica, claveunicasub As Integer
        Dim Textaprar As String
        If DataGridView2.CurrentRow Is Nothing Then
            Exit Sub
        End If
        ' Both keys are read, but only the CLAVEUNICA value is sent to apruebaGuardias.
        claveunica = DataGridView2.CurrentRow.Cells("FASISTENCLAVEUNICA").Value
        claveunicasub = DataGridView2.CurrentRow.Cells("CLAVEUNICA").Value
        ' A DBNull status cannot be assigned to a String, so the Catch treats a missing status as
        ' empty, which means neither approved nor denied.
        Try
            Textaprar = DataGridView2.CurrentRow.Cells("APROBADODENEGADO").Value
        Catch ex As Exception
            Textaprar = ""
        End Try
        Dim certificadodig As Security.Cryptography.X509Certificates.X509Certificate2

        ' "D" (denied) and any other non-"A" status pass False to Pregunta, while "A" (already
        ' approved) passes True; a False answer leaves before any service call.
        If Textaprar = "D" Then
            If abogsas.Pregunta("Esta asistencia estaba DENEGADA, ¿está seguro de APROBARLA?" & DatosaMostrarEnPreguntas(), False) = False Then

                Exit Sub
            End If
        Else
            If Textaprar = "A" Then
                If abogsas.Pregunta("Esta asistencia ya estaba APROBADA, ¿está seguro de traspasar de nuevo las Asistencias?" & DatosaMostrarEnPreguntas(), True) = False Then
                    Exit Sub
                End If
            Else
                If abogsas.Pregunta("¿Está seguro de APROBAR Asistencias?" & DatosaMostrarEnPreguntas(), False) = False Then
                    Exit Sub

                End If
            End If
        End If

        Dim servicio As New lormevo.Asigna
        certificadodig = abogsas.certificado(dnipersonal.Text)
        Try
            servicio.ClientCertificates.Add(certificadodig)
            Dim s As String = servicio.apruebaGuardias(claveunicasub)
            ' Only the exact reply "OK" removes the row; any other reply keeps it and shows a
            ' generic error.
            If s = "OK" Then
                CType(Me.DataGridView2.CurrentRow.DataBoundItem, DataRowView).Delete()
                ' The direct call reloads the PDF and detail for whichever row becomes current
                ' after the delete, or does nothing if the list is now empty.
                DataGridView2_SelectionChanged(DataGridView2, EventArgs.Empty)
            Else
                MsgBox("ERROR")
            End If

        Catch ex As Exception
            MsgBox(ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Builds the record summary appended to every confirmation prompt: date and partido, letrado
    ''' and name, then date of introduction, framed by line breaks; callers must have a current row
    ''' because none is checked here.
    ''' </summary>
    Private Function DatosaMostrarEnPreguntas(Optional aSoloFechaPartidoLetrado As Boolean = False) As String
        Dim sp As String
        sp = vbCr & vbCr & _
            "Fecha de asistencia : " & DataGridView2.CurrentRow.Cells("FECHAASISTENCIA").Value & "Partido : " & DataGridView2.CurrentRow.Cells("PARTIDO").Value & " " & DataGridView2.CurrentRow.Cells("NPartido").Value & vbCr & _
            "Letrado : " & DataGridView2.CurrentRow.Cells("LETRADO").Value & " " & DataGridView2.CurrentRow.Cells("NOMBRE").Value & vbCr & _
            "Fecha de introducción : " & DataGridView2.CurrentRow.Cells("FECHAINTRODUCCION").Value.ToString() & vbCr & _
            vbCr
        Return sp
    End Function

    Private Sub Denegar_Click(sender As Object, e As EventArgs) Handles Denegar.Click
        Dim abogsas As New connabog
        Dim claveunica As Integer
        Dim Textaprar, Textdene As String

        ' The empty Catch hides failures such as a missing current row, and Finally re-enables
        ' Aprobar on every exit, including each Exit Sub below.
        Try
            claveunica = DataGridView2.CurrentRow.Cells("CLAVEUNICA").Value
            Try
                Textaprar = DataGridView2.CurrentRow.Cells("APROBADODENEGADO").Value
            Catch ex As Exception
                Textaprar = ""
            End Try
            ' "S" means go on with the denial: an already denied row ("D") only shows a message,
            ' and an approved row ("A") needs confirmation first.
            Textdene = "S"
            If Textaprar = "D" Then
                Textdene = "N"
                MsgBox("Está asistencia ya esta Denegada")
            End If
            If Textaprar = "A" Then
                If abogsas.Pregunta("Está asistencia estaba APROBADA, está seguro de DENEGARLA?" & DatosaMostrarEnPreguntas(), False) = False Then

                    Exit Sub
                Else
                    Textdene = "S"
                End If
            End If
            If Textdene = "S" Then
                Dim mensage As String
                mensage = DatosaMostrarEnPreguntas()
                ' Aprobar stays disabled while the cause dialog and confirmation are open, so the
                ' same row cannot be approved meanwhile.
                Aprobar.Enabled = False
                Dim partidot As String = ""
                ' The cause starts empty; cancelling the dialog leaves without a service call, and
                ' Using disposes the dialog either way.
                Using f As New FormPreguntaDeniega
                    f.Textcausadenegacion.Text = partidot

                    If f.ShowDialog() = DialogResult.OK Then
                        partidot = f.Textcausadenegacion.Text
                    Else
                        Exit Sub
                    End If
                End Using
                ' Nothing is sent, and no message is shown, unless AboEmpty reports the entered
                ' cause as non-empty.
                If abogsas.AboEmpty(partidot) = False Then
                    mensage = DatosaMostrarEnPreguntas() & vbCr & vbCr & _
                        "Causa denegación : " & partidot
                    If abogsas.Pregunta("Está seguro de DENEGAR la asistencia " & mensage, False) = False Then

                        Exit Sub
                    End If

                    Dim servicio As New lormevo.Asigna
                    Dim certificadodig As Security.Cryptography.X509Certificates.X509Certificate2 = abogsas.certificado(dnipersonal.Text)
                    Try
                        servicio.ClientCertificates.Add(certificadodig)
                        ' The letrado value from the current row is sent together with the key and
                        ' the cause text.
                        Dim s As String = servicio.deniegaGuardias(claveunica, partidot, DataGridView2.CurrentRow.Cells("LETRADO").Value)
                        If s = "OK" Then
                            CType(Me.DataGridView2.CurrentRow.DataBoundItem, DataRowView).Delete()
                            DataGridView2_SelectionChanged(DataGridView2, EventArgs.Empty)
                        Else
                            MsgBox("ERROR")
                        End If

                    Catch ex As Exception
                        MsgBox(ex.ToString())
                    End Try
                End If

            End If
        Catch ex As Exception
        Finally
            Aprobar.Enabled = True
        End Try

    End Sub

    ''' <summary>
    ''' Refreshes the list with "S" and the date range; unlike Load, service failures in the list or
    ''' detail calls are not caught here.
    ''' </summary>
    Private Sub Histo_Click(sender As Object, e As EventArgs) Handles Histo.Click
        Dim abogsas As New connabog
        Dim servicio As New lormevo.Asigna
        Dim certificadodig As Security.Cryptography.X509Certificates.X509Certificate2 = abogsas.certificado(dnipersonal.Text)
        dnipersonal.Text = dnipersonal.Text = ""
        servicio.ClientCertificates.Add(certificadodig)
        ' dnipersonal becomes the last nine characters of the trimmed simple name of the attached
        ' certificate.
        dnipersonal.Text = Strings.Right(Trim(certificadodig.GetNameInfo(System.Security.Cryptography.X509Certificates.X509NameType.SimpleName, False)), 9)
        Dim fdesde, fhasta As String
        ' Assigning a Date to a String uses Visual Basic's culture-dependent conversion, so the
        ' service receives the dates in that text form.
        fdesde = DateTimedesde.Value
        fhasta = DateTimehasta.Value
        Dim dsaist As DataSet = servicio.datosaist("S", fdesde, fhasta)
        DataGridView2.DataSource = dsaist.Tables(0)
        DataGridView2.Columns.Item("FASISTENCLAVEUNICA").Visible = False
        DataGridView2.Columns.Item("PDF").Visible = False
        ' An empty result has no current row, so clear the previous detail and stop before reading one.
        If DataGridView2.CurrentRow Is Nothing Then
            DataGridView1.DataSource = Nothing
            Exit Sub
        End If
        Dim vId As Integer
        vId = DataGridView2.CurrentRow.Cells("claveunica").Value
        Dim dsaistresult As DataSet = servicio.datosaistdetalle("N", vId)
        DataGridView1.DataSource = dsaistresult.Tables(0)
        DataGridView1.Columns.Item("claveunica").Visible = False
        Try
            Dim ficherobytes() As Byte
            ' As in Load, the PDF comes from the first table row; a failure here only leaves the
            ' viewer unchanged.
            ficherobytes = servicio.ficheropdf(dsaist.Tables(0).Rows(0).Item("PDF"))
            ficheromemoria = New MemoryStream(ficherobytes)
            PdfViewer1.LoadDocument(ficheromemoria)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the PDF and the detail grid for the new current row and returns early when no row is
    ''' current.
    ''' </summary>
    Private Sub DataGridView2_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView2.SelectionChanged
        If DataGridView2.CurrentRow Is Nothing Then
            Exit Sub
        End If
        Dim abogsas As New connabog
        Dim sPDFdatos As String
        ' The PDF cell holds the reference passed to ficheropdf, which returns the document bytes.
        sPDFdatos = DataGridView2.CurrentRow.Cells("PDF").Value
        Dim servicio As New lormevo.Asigna
        Dim certificadodig As Security.Cryptography.X509Certificates.X509Certificate2 = abogsas.certificado(dnipersonal.Text)
        ' The PDF and detail loads share one Try, so if the PDF step throws, the detail grid keeps
        ' showing the previous row's data.
        Try
            servicio.ClientCertificates.Add(certificadodig)
            Dim ficherobytes() As Byte
            ficherobytes = servicio.ficheropdf(sPDFdatos)
            ficheromemoria = New MemoryStream(ficherobytes)
            PdfViewer1.LoadDocument(ficheromemoria)

            Dim vId As Integer
            vId = DataGridView2.CurrentRow.Cells("claveunica").Value
            Dim dsaistresult As DataSet = servicio.datosaistdetalle("N", vId)
            DataGridView1.DataSource = dsaistresult.Tables(0)
            DataGridView1.Columns.Item("claveunica").Visible = False
        Catch ex As Exception
        End Try
    End Sub
End Class
End Namespace
