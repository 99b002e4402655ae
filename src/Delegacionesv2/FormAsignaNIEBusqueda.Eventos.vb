' Event handlers that keep the person, address and court fields in step with the data loaded in
' datos, fill location and court details from the FMPPOB and FTRIBUNA tables or from search
' dialogs, and open the scanning and related-person dialogs for the current registration number.
' The comparison handlers read Rows(0) of datos, so that table must hold at least one row before
' any watched box changes. Address and lawyer edits that differ from the stored row set cambiados
' to "S" and add a column='value', fragment to modificados for later use. Writing Tribunal.Text,
' either from the court dialog or from the district mapping, fires Tribunal_TextChanged, which
' fills in the court name.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Mask.Design
Imports CTSkinet
Imports System.Data
Imports Delegacionesv2.ServDelegaciones
Imports System.Data.SqlClient
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Mail
Imports System.Drawing.Drawing2D
Imports System.Data.OleDb
Imports Vintasoft.Twain

Namespace Delegacionesv2
Partial Public Class FormAsignaNIEBusqueda
    Inherits Formbase

    ''' <summary>
    ''' Shared handler for the surname, name and document boxes. Each branch compares the box's
    ''' trimmed, upper-cased text with a DEFENDIDO column of the first row of datos. It sets
    ''' Modified to False on a match and True otherwise, so Modified records whether the box now
    ''' differs from the loaded value. Because the text is upper-cased first, a stored value
    ''' containing lower case never matches.
    ''' </summary>
    Private Sub Txtape1_TextChanged(sender As Object, e As EventArgs) Handles Txtape1.TextChanged, txtape2.TextChanged, txtnombre1.TextChanged, txtcif.TextChanged
        Dim caja As TextBox
        caja = DirectCast(sender, TextBox)
        Select Case caja.Name
            Case caja.Name = "Txtape1"
                ' Item returns an Object, so this comparison is late-bound against whatever type
                ' the column holds.
                If Txtape1.Text.Trim.ToUpper = datos.Tables(0).Rows(0).Item("DEFENDIDOAPE1") Then
                    Txtape1.Modified = False

                Else
                    Txtape1.Modified = True

                End If
            Case caja.Name = "txtape2"
                If txtape2.Text.Trim.ToUpper = datos.Tables(0).Rows(0).Item("DEFENDIDOAPE2") Then
                    txtape2.Modified = False
                Else
                    txtape2.Modified = True
                End If
            Case caja.Name = "txtnombre1"
                If txtnombre1.Text.Trim.ToUpper = datos.Tables(0).Rows(0).Item("DEFENDIDONOMBRE1") Then
                    txtnombre1.Modified = False
                Else
                    txtnombre1.Modified = True
                End If
            Case caja.Name = "txtcif"
                If txtcif.Text.Trim.ToUpper = datos.Tables(0).Rows(0).Item("DEFENDIDOCIF") Then
                    txtcif.Modified = False
                Else
                    ' A differing document number is checked only for the D, E and N document
                    ' types. If ValidateNif rejects it, the user is warned and Modified stays
                    ' False, so an invalid number is not marked as changed. Any other type is
                    ' marked as changed without a check.
                    Dim validani As New connabog
                    If combotipodoc.SelectedValue = "D" Or combotipodoc.SelectedValue = "E" Or combotipodoc.SelectedValue = "N" Then
                        If validani.ValidateNif(txtcif.Text) Then

                            txtcif.Modified = True
                        Else
                            MsgBox("Error CIF")
                            txtcif.Modified = False
                        End If
                    Else
                        txtcif.Modified = True
                    End If

                End If
        End Select

    End Sub

    ''' <summary>
    ''' Shared handler for the address and lawyer boxes. Besides setting Modified, every mismatch
    ''' with the stored column sets cambiados to "S" and appends a fragment to modificados. The
    ''' fragment uses the upper-cased, trimmed text with single quotes doubled.
    ''' </summary>
    Private Sub txtdomicilio_TextChanged(sender As Object, e As EventArgs) Handles txtdomicilio.TextChanged, TXTOtros.TextChanged, Letrado.TextChanged
        Dim caja As TextBox
        caja = DirectCast(sender, TextBox)
        Select Case caja.Name
            Case caja.Name = "txtdomicilio"
                If txtdomicilio.Text.Trim.ToUpper = datos.Tables(0).Rows(0).Item("NOMBREVIA") Then
                    txtdomicilio.Modified = False

                Else
                    txtdomicilio.Modified = True
                    cambiados = "S"
                    ' Worked example: typing " o'neil " appends " NOMBREVIA='O''NEIL'," with the
                    ' trailing comma that separates it from the next fragment.
                    modificados = modificados + " NOMBREVIA='" & txtdomicilio.Text.ToUpper.Trim.Replace("'", "''") & "',"
                End If
            Case caja.Name = "TXTnumcalle"
                If TXTnumcalle.Text.Trim.ToUpper = datos.Tables(0).Rows(0).Item("NUMEROCALLE") Then
                    TXTnumcalle.Modified = False
                Else
                    TXTnumcalle.Modified = True
                    cambiados = "S"
                    modificados = modificados + " NUMEROCALLE='" & TXTnumcalle.Text.ToUpper.Trim.Replace("'", "''") & "',"
                End If
            Case caja.Name = "Letrado"
                'Actualizamos el letrado
                If Letrado.Text.Trim.ToUpper = datos.Tables(0).Rows(0).Item("LETRADO1") Then
                    Letrado.Modified = False
                Else
                    Letrado.Modified = True
                    cambiados = "S"
                    modificados = modificados + " LETRADO1='" & Letrado.Text.ToUpper.Trim.Replace("'", "''") & "',"
                    ' A changed lawyer number also starts a lookup through the delegations
                    ' service. The client is authenticated with the certificate found for the DNI
                    ' shown in lbldniper.
                    Dim lista As New ServDelegaciones.Delegaciones
                    Dim certificado1 As X509Certificate2
                    Dim habeasdata As New connabog
                    certificado1 = habeasdata.certificado(lbldniper.Text)
                    lista.ClientCertificates.Add(certificado1)
                    ' The name is fetched only for more than three characters, so "1234" triggers
                    ' a lookup and "123" does not. Textletrado receives the name but is kept
                    ' hidden.
                    If Len(Letrado.Text) > 3 Then

                        Textletrado.Text = lista.NombreColegiado(Letrado.Text)
                        Textletrado.Visible = False
                        Textletrado.Refresh()

                    End If
                End If
            Case caja.Name = "TXTEscalera"
                If TXTEscalera.Text.Trim.ToUpper = datos.Tables(0).Rows(0).Item("ESCALERA") Then
                    TXTEscalera.Modified = False
                Else
                    TXTEscalera.Modified = True
                    cambiados = "S"
                    modificados = modificados + " ESCALERA='" & TXTEscalera.Text.ToUpper.Trim.Replace("'", "''") & "',"
                End If

            Case caja.Name = "TXTPiso"
                If TXTPiso.Text.Trim.ToUpper = datos.Tables(0).Rows(0).Item("PISO") Then
                    TXTPiso.Modified = False
                Else
                    TXTPiso.Modified = True
                    cambiados = "S"
                    modificados = modificados + " PISO='" & TXTPiso.Text.ToUpper.Trim.Replace("'", "''") & "',"
                End If
            Case caja.Name = "TXTPuerta"
                If TXTPuerta.Text.Trim.ToUpper = datos.Tables(0).Rows(0).Item("PUERTA") Then
                    TXTPiso.Modified = False
                Else
                    TXTPuerta.Modified = True
                    cambiados = "S"
                    modificados = modificados + " PUERTA='" & TXTPuerta.Text.ToUpper.Trim.Replace("'", "''") & "',"
                End If
            Case caja.Name = "TXTOtros"
                If TXTOtros.Text.Trim.ToUpper = datos.Tables(0).Rows(0).Item("OTROS") Then
                    TXTOtros.Modified = False
                Else
                    TXTOtros.Modified = True
                    cambiados = "S"
                    modificados = modificados + " OTROS='" & TXTOtros.Text.ToUpper.Trim.Replace("'", "''") & "',"
                End If


        End Select
    End Sub

    ''' <summary>
    ''' Searches by registration number using the logged-in user's certificate. The service call
    ''' runs inside the Try, so its errors are covered by the handler as well.
    ''' </summary>
    Private Sub CtSkinetButtonRound1_Click(sender As Object, e As EventArgs) Handles CtSkinetButtonRound1.Click

        'Buscamos por numero de registro del NIE
        Dim nif As String
        ' The certificate for the service call comes from the logged-in user's DNI, not from
        ' lbldniper as in the lawyer lookup.
        nif = DelegacionesUSer.DNIUsusaio
        Dim fecha As String
        Dim habeasdata As New connabog
        Dim lista As New ServDelegaciones.Delegaciones
        Dim certificado1 As X509Certificate2
        certificado1 = habeasdata.certificado(DelegacionesUSer.DNIUsusaio)
        lista.ClientCertificates.Add(certificado1)
        Dim codigodeleg As String
        codigodeleg = DelegacionesUSer.NumDelegacion
        Dim otro As Integer
        Try
            ' exitenie returns a number for the registration text. A positive value is copied into
            ' Numeroant and carga is called. Zero or a negative value only shows the "does not
            ' exist" message.
            otro = lista.exitenie(txtRegistro.Text)
            If otro > 0 Then
                Numeroant.Text = otro
                carga()
            Else
                otro = 0
                MsgBox("NIE no Existe")
            End If
        Catch ex As Exception
            MsgBox("Error NIE" & "-" & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' When the postal code box loses focus with at least two characters, the town and codes are
    ''' filled from FMPPOB.
    ''' </summary>
    Private Sub txtcp_LostFocus(sender As Object, e As EventArgs) Handles txtcp.LostFocus
        'Poner Municipio y Provincia Automaticamente
        If Len(txtcp.Text) > 1 Then
            Dim consultapos, consultaprovi As String
            ' Single quotes in the postal code are doubled so they stay inside the SQL literal.
            consultapos = "Select  POB_DES,CODIGOINE,CODPROV from FMPPOB  where POB_COD='" & txtcp.Text.Replace("'", "''") & "'"
            Dim logincit As New connabog
            Dim datoscp As New DataSet, dato As DataSet
            ' This query runs outside the Try, so a failure while building the dataset is not
            ' absorbed by the empty handler below.
            datoscp = logincit.createdatasetdeleg(consultapos)
            Try
                If datoscp.Tables(0).Rows.Count > 0 Then
                    txtpobla.Text = datoscp.Tables(0).Rows(0).Item(0)
                    ' CODIGOINE goes to LblMunicipio and CODPROV to LblCodigoINE. The same pairing
                    ' is used when the postal code dialog returns.
                    LblMunicipio.Text = datoscp.Tables(0).Rows(0).Item("CODIGOINE")
                    LblCodigoINE.Text = datoscp.Tables(0).Rows(0).Item("CODPROV")
                    ' The province name is looked up in the same table using the first two
                    ' characters of the postal code. For example, "28001" queries pob_cod '28',
                    ' and its POB_DES fills txtprovi.
                    consultaprovi = "Select POB_DES,CODIGOINE,CODPROV from FMPPOB where pob_cod='" & Microsoft.VisualBasic.Left(txtcp.Text, 2).Replace("'", "''") & "'"
                    dato = logincit.createdatasetdeleg(consultaprovi)
                    If dato.Tables(0).Rows.Count > 0 Then
                        txtprovi.Text = dato.Tables(0).Rows(0).Item("POB_DES")
                    End If


                End If
            Catch ex As Exception

            End Try
        End If

    End Sub

    Private Sub btcp_Click(sender As Object, e As EventArgs) Handles btcp.Click
        'Abrir la consulta de Buscar CP
        Dim tribufm As New buscaCP
        Dim salircp As String
        ' The result of ShowDialog is not checked. The five fields are overwritten with whatever
        ' the dialog's properties hold when it closes.
        salircp = tribufm.ShowDialog(Me)
        txtcp.Text = tribufm.codigocp
        txtcp.Refresh()
        txtpobla.Text = tribufm.nombrelocal
        txtpobla.Refresh()
        txtprovi.Text = tribufm.prov
        txtprovi.Refresh()
        LblMunicipio.Text = tribufm.codigoineb
        LblMunicipio.Refresh()
        LblCodigoINE.Text = tribufm.muni
        LblCodigoINE.Refresh()
    End Sub

    ''' <summary>
    ''' Needs a selected judicial district. With none, the search is not opened.
    ''' </summary>
    Private Sub Buttonjuzga_Click(sender As Object, e As EventArgs) Handles Buttonjuzga.Click
        Dim juz As New buscaJuzgado7
        Dim partido As String
        Dim sale As String
        If CBpartido.SelectedItem Is Nothing Then Exit Sub
        partido = CBpartido.SelectedItem.ToString
        ' Keeps the text after the first comma, then upper-cases it and strips "]". For example,
        ' "[1, MADRID]" has its comma at position 3, so Right takes 8 characters, " MADRID]". The
        ' search box then receives " MADRID" with its leading space. Text without a comma is kept
        ' whole, because InStr returns 0.
        partido = Microsoft.VisualBasic.Right(partido, partido.Length - InStr(partido, ","))
        juz.Partido.Text = Replace(partido.ToUpper, "]", "")
        sale = juz.ShowDialog(Me)
        ' Assigning Tribunal.Text fires Tribunal_TextChanged, which also looks up the court name.
        ' Texttribu is then overwritten with the dialog's nombre.
        Tribunal.Text = juz.codigo
        Texttribu.Text = juz.nombre
        Texttribu.Visible = True
        Texttribu.Refresh()

    End Sub

    ''' <summary>
    ''' For codes of two or more characters, FTRIBUNA is queried and the second column (nombre) is
    ''' shown in Texttribu. If no row is found, the previous name is left as it was.
    ''' </summary>
    Private Sub Tribunal_TextChanged(sender As Object, e As EventArgs) Handles Tribunal.TextChanged
        'Busco en FTRIBUNA
        If Len(Tribunal.Text) > 1 Then
            Dim logincit As New connabog
            Dim consultapos As String
            ' Quotes in the court code are doubled before it is placed in the query text.
            consultapos = "Select codigo,nombre FROM FTRIBUNA where codigo='" & Tribunal.Text.Replace("'", "''") & "'"
            Dim datoscp As DataSet
            datoscp = logincit.createdatasetdeleg(consultapos)
            Try
                If datoscp.Tables(0).Rows.Count > 0 Then
                    Texttribu.Text = datoscp.Tables(0).Rows(0).Item(1)
                    Texttribu.Refresh()
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Married ("C") or registered partner ("H") enables the partner button. If SelectedValue is
    ''' Nothing, ToString throws, the exception is swallowed and the button keeps its current state.
    ''' </summary>
    Private Sub EstCivil_SelectedIndexChanged(sender As Object, e As EventArgs) Handles EstCivil.SelectedIndexChanged
        'Si es Casado/Pareja de hecho , activamos el boton de pareja
        Try
            If EstCivil.SelectedValue.ToString = "C" Or EstCivil.SelectedValue.ToString = "H" Then
                Butpareja.Enabled = True
            Else
                Butpareja.Enabled = False
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Opens the scanning form pre-filled with a registry record for a legal aid application. It
    ''' requires an 11-character registration number. The scanning form is disposed in Finally
    ''' whether or not ShowDialog ran.
    ''' </summary>
    Private Sub BtnSolicitud_Click(sender As Object, e As EventArgs) Handles BtnSolicitud.Click
        'Boton de Solicitud ya que en registro es obligatoria
        Dim enviaescaneo As New Escanear
        Try
            If txtRegistro.Text.Length = 11 Then
                enviaescaneo.lbldniper.Text = lbldniper.Text
                enviaescaneo.lbldeleg.Text = lbldeleg.Text
                enviaescaneo.fichareg.Anio = Date.Now.Year
                enviaescaneo.fichareg.ApeNom = Txtape1.Text & " " & txtape2.Text & "," & txtnombre1.Text
                ' BtnSolicitud, BtnOtros and BtnSetencia fill the same record fields with the same
                ' values. They differ only in Resumen and TipoDocumento.
                enviaescaneo.fichareg.DepEnt = 17
                enviaescaneo.fichareg.Destino = "T. Oficio"
                enviaescaneo.fichareg.DNI = txtcif.Text
                enviaescaneo.fichareg.Fecha = Date.Now.Date
                enviaescaneo.fichareg.FechaCaptura = Date.Now
                ' Val reads the leading number of the lawyer text, so "123" gives 123 and "ABC"
                ' gives 0. Only a positive number sets Ncoleg, and it also replaces the "T.
                ' Oficio" destination with 3.
                If Val(Letrado.Text) > 0 Then
                    enviaescaneo.fichareg.Ncoleg = Letrado.Text
                    enviaescaneo.fichareg.Destino = 3
                End If
                enviaescaneo.fichareg.NEXPNIE = txtRegistro.Text
                enviaescaneo.fichareg.OficinaEnt = lbldeleg.Text
                enviaescaneo.fichareg.Origen = 2
                enviaescaneo.fichareg.ProgEntrada = "REG Deleg.N"
                enviaescaneo.fichareg.Resumen = "Solicitud J.G. - " & txtRegistro.Text
                enviaescaneo.fichareg.Seguridad = 3
                ' The radio option chooses the document type: index 0 gives 10, index 1 gives 11
                ' with a NIE-request summary, and index 2 gives 13. Any other index leaves
                ' TipoDocumento at the record's default.
                If RadioGroup1.SelectedIndex = 0 Then
                    enviaescaneo.fichareg.TipoDocumento = 10
                End If
                If RadioGroup1.SelectedIndex = 1 Then
                    enviaescaneo.fichareg.TipoDocumento = 11
                    enviaescaneo.fichareg.Resumen = "Peticion NIE - " & txtRegistro.Text
                End If
                If RadioGroup1.SelectedIndex = 2 Then
                    enviaescaneo.fichareg.TipoDocumento = 13
                End If
                enviaescaneo.fichareg.TipoFichero = 1
                enviaescaneo.fichareg.TipoOrigen = 1
                enviaescaneo.fichareg.TipoRemitente = 2
                enviaescaneo.fichareg.USER_REG = lbldniper.Text
                enviaescaneo.fichareg.EstadoElv = "TD008"
                enviaescaneo.ShowDialog()
            Else
                MsgBox("Se debe perdi NIE Primero")
            End If
        Catch ex As Exception
            MsgBox("Error" & "-" & ex.ToString)
        Finally
            enviaescaneo.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Same record as the application button, filed with document type 15 and an "Otros" summary.
    ''' </summary>
    Private Sub BtnOtros_Click(sender As Object, e As EventArgs) Handles BtnOtros.Click
        Dim enviaescaneo As New Escanear
        Try
            If txtRegistro.Text.Length = 11 Then
                enviaescaneo.lbldniper.Text = lbldniper.Text
                enviaescaneo.lbldeleg.Text = lbldeleg.Text
                enviaescaneo.fichareg.Anio = Date.Now.Year
                enviaescaneo.fichareg.ApeNom = Txtape1.Text & " " & txtape2.Text & "," & txtnombre1.Text
                enviaescaneo.fichareg.DepEnt = 17
                enviaescaneo.fichareg.Destino = "T. Oficio"
                enviaescaneo.fichareg.DNI = txtcif.Text
                enviaescaneo.fichareg.Fecha = Date.Now.Date
                enviaescaneo.fichareg.FechaCaptura = Date.Now
                If Val(Letrado.Text) > 0 Then
                    enviaescaneo.fichareg.Ncoleg = Letrado.Text
                    enviaescaneo.fichareg.Destino = 3
                End If
                enviaescaneo.fichareg.NEXPNIE = txtRegistro.Text
                enviaescaneo.fichareg.OficinaEnt = lbldeleg.Text
                enviaescaneo.fichareg.Origen = 2
                enviaescaneo.fichareg.ProgEntrada = "REG Deleg.N"
                enviaescaneo.fichareg.Resumen = "Otros - " & txtRegistro.Text
                enviaescaneo.fichareg.Seguridad = 3
                enviaescaneo.fichareg.TipoDocumento = 15
                enviaescaneo.fichareg.TipoFichero = 1
                enviaescaneo.fichareg.TipoOrigen = 1
                enviaescaneo.fichareg.TipoRemitente = 2
                enviaescaneo.fichareg.USER_REG = lbldniper.Text
                enviaescaneo.fichareg.EstadoElv = "TD008"
                enviaescaneo.ShowDialog()
            Else
                MsgBox("Se debe perdi NIE Primero")
            End If
        Catch ex As Exception
            MsgBox("Error" & "-" & ex.ToString)
        Finally
            enviaescaneo.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Same record as the application button, filed with document type 17 and a final-judgment
    ''' summary.
    ''' </summary>
    Private Sub BtnSetencia_Click(sender As Object, e As EventArgs) Handles BtnSetencia.Click
        Dim enviaescaneo As New Escanear
        Try
            If txtRegistro.Text.Length = 11 Then
                enviaescaneo.lbldniper.Text = lbldniper.Text
                enviaescaneo.lbldeleg.Text = lbldeleg.Text
                enviaescaneo.fichareg.Anio = Date.Now.Year
                enviaescaneo.fichareg.ApeNom = Txtape1.Text & " " & txtape2.Text & "," & txtnombre1.Text
                enviaescaneo.fichareg.DepEnt = 17
                enviaescaneo.fichareg.Destino = "T. Oficio"
                enviaescaneo.fichareg.DNI = txtcif.Text
                enviaescaneo.fichareg.Fecha = Date.Now.Date
                enviaescaneo.fichareg.FechaCaptura = Date.Now
                If Val(Letrado.Text) > 0 Then
                    enviaescaneo.fichareg.Ncoleg = Letrado.Text
                    enviaescaneo.fichareg.Destino = 3
                End If
                enviaescaneo.fichareg.NEXPNIE = txtRegistro.Text
                enviaescaneo.fichareg.OficinaEnt = lbldeleg.Text
                enviaescaneo.fichareg.Origen = 2
                enviaescaneo.fichareg.ProgEntrada = "REG Deleg.N"
                enviaescaneo.fichareg.Resumen = "Sentencia Def - " & txtRegistro.Text
                enviaescaneo.fichareg.Seguridad = 3
                enviaescaneo.fichareg.TipoDocumento = 17
                enviaescaneo.fichareg.TipoFichero = 1
                enviaescaneo.fichareg.TipoOrigen = 1
                enviaescaneo.fichareg.TipoRemitente = 2
                enviaescaneo.fichareg.USER_REG = lbldniper.Text
                enviaescaneo.fichareg.EstadoElv = "TD008"
                enviaescaneo.ShowDialog()
            Else
                MsgBox("Se debe perdi NIE Primero")
            End If
        Catch ex As Exception
            MsgBox("Error" & "-" & ex.ToString)
        Finally
            enviaescaneo.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' The partner dialog opens only when the registration number starts with "03". With fewer than
    ''' two characters, Substring throws, and the handler shows the same "request NIE first"
    ''' message.
    ''' </summary>
    Private Sub Butpareja_Click(sender As Object, e As EventArgs) Handles Butpareja.Click
        'Boton de Pareja
        Try
            If txtRegistro.Text.Substring(0, 2) = "03" Then
                Dim pareja As New PedirDatos
                pareja.txtNumeroRegistro.Text = txtRegistro.Text
                pareja.lbldeleg.Text = lbldeleg.Text
                pareja.lbldniper.Text = lbldniper.Text
                ' tipo "C" marks the record as a partner. The representative button opens the same
                ' dialog with "H".
                pareja.tipo = "C"
                pareja.ShowDialog()
            Else
                MsgBox("Primero Pedir NIE")
            End If
        Catch ex As Exception
            MsgBox("Primero Pedir NIE")
        End Try

    End Sub

    ''' <summary>
    ''' Representative dialog: it follows the same "03" prefix rule and fallback message as the
    ''' partner button, but passes tipo "H".
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        'Boton de Representante
        Try
            If txtRegistro.Text.Substring(0, 2) = "03" Then
                Dim pareja As New PedirDatos
                pareja.txtNumeroRegistro.Text = txtRegistro.Text
                pareja.lbldeleg.Text = lbldeleg.Text
                pareja.lbldniper.Text = lbldniper.Text
                pareja.tipo = "H"
                pareja.ShowDialog()
            Else
                MsgBox("Primero Pedir NIE")
            End If
        Catch ex As Exception
            MsgBox("Primero Pedir NIE")
        End Try
    End Sub

    Private Sub ComboTipovia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboTipovia.SelectedIndexChanged
        ' The label mirrors the selected street-type value, which can be Nothing when no item is
        ' selected.
        LblTipoVia.Text = ComboTipovia.SelectedValue
    End Sub

    ''' <summary>
    ''' The representative button is enabled only while the minor checkbox is ticked.
    ''' </summary>
    Private Sub Checkmenor_CheckedChanged(sender As Object, e As EventArgs) Handles Checkmenor.CheckedChanged
        If Checkmenor.Checked Then
            Btrepre.Enabled = True
        Else
            Btrepre.Enabled = False
        End If
    End Sub

    Private Sub CBpartido_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CBpartido.SelectionChangeCommitted
        ' Committing a district selection runs the DragOver handler directly with no event
        ' arguments, since that handler reads only CBpartido and RadioGroup1.
        If CBpartido.SelectedItem IsNot Nothing Then CBpartido_DragOver(sender, Nothing)
    End Sub

    ''' <summary>
    ''' Takes the district number before the first comma and, only when the first radio option is
    ''' chosen, sets a default court code. Worked example: "[14, X]" gives Left(…, 3) = "[14", which
    ''' trims and strips "[" to "14" and sets Tribunal to "V70". That assignment fires the court
    ''' lookup. Districts 10 and 12 both map to "V120", and an unlisted number leaves Tribunal
    ''' unchanged.
    ''' </summary>
    Private Sub CBpartido_DragOver(sender As Object, e As DragEventArgs) Handles CBpartido.DragOver
        Dim partidodepen As String
        partidodepen = CBpartido.SelectedItem.ToString
        ' The item text must contain a comma. With none, InStr returns 0 and Left receives -1,
        ' which throws.
        partidodepen = Microsoft.VisualBasic.Left(partidodepen, InStr(partidodepen, ",") - 1).ToString.Trim
        partidodepen = Replace(partidodepen.ToUpper, "[", "")
        If RadioGroup1.SelectedIndex = 0 Then
            If partidodepen = "1" Then Tribunal.Text = "V10"
            If partidodepen = "11" Then Tribunal.Text = "V111"
            If partidodepen = "14" Then Tribunal.Text = "V70"
            If partidodepen = "7" Then Tribunal.Text = "V80"
            If partidodepen = "2" Then Tribunal.Text = "V20"
            If partidodepen = "12" Then Tribunal.Text = "V120"
            If partidodepen = "10" Then Tribunal.Text = "V120"
        End If


    End Sub

    ''' <summary>
    ''' Rebuilds the full-name label as "APE1 APE2, NOMBRE". When the second surname is empty, the
    ''' format becomes "APE1, NOMBRE". For example, "garcia", "", "ana" gives "GARCIA, ANA".
    ''' </summary>
    Private Sub txtape2_LostFocus(sender As Object, e As EventArgs) Handles txtape2.LostFocus
        If Len(txtape2.Text) > 0 Then
            lblnombre.Text = Txtape1.Text.ToUpper.Trim & " " & txtape2.Text.ToUpper.Trim & ", " & txtnombre1.Text.ToUpper.Trim
            lblnombre.Refresh()
        Else
            lblnombre.Text = Txtape1.Text.ToUpper.Trim & ", " & txtnombre1.Text.ToUpper.Trim
            lblnombre.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the label only when the first name is not empty. Because it always uses the
    ''' two-surname format, an empty second surname leaves a double space, as in "GARCIA  , ANA".
    ''' </summary>
    Private Sub txtnombre1_LostFocus(sender As Object, e As EventArgs) Handles txtnombre1.LostFocus
        If Len(txtnombre1.Text) > 0 Then
            lblnombre.Text = Txtape1.Text.ToUpper.Trim & " " & txtape2.Text.ToUpper.Trim & ", " & txtnombre1.Text.ToUpper.Trim
            lblnombre.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Same rule as the first-name handler, triggered when the first surname loses focus while not
    ''' empty.
    ''' </summary>
    Private Sub Txtape1_LostFocus(sender As Object, e As EventArgs) Handles Txtape1.LostFocus
        If Len(Txtape1.Text) > 0 Then
            lblnombre.Text = Txtape1.Text.ToUpper.Trim & " " & txtape2.Text.ToUpper.Trim & ", " & txtnombre1.Text.ToUpper.Trim
            lblnombre.Refresh()
        End If
    End Sub


End Class
End Namespace
