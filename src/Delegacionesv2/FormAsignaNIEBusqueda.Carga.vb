' Fills the NIE assignment search form. When numeronie has text, it writes
' DelegacionesUSer.DNIUsusaio and NumDelegacion into labels and binds the economic regime, civil
' status and country lookups from the local database through connabog. When Numeroant is a
' positive number, it attaches the certificate that cone2.certificado returns for that DNI to the
' Delegaciones service client. It then fetches the record into the form-level datos with
' datosfasigna, copies its first row into the controls, and resolves codes through further lookups
' such as postal code, court, document type, street type and benefits; the documents from datosdoc
' go to the grid. Otherwise it only builds the partido list from the delegation label and stamps
' today's date. Most single-column reads sit in their own Try, so a null or missing column affects
' only that control.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Namespace Delegacionesv2
Partial Public Class FormAsignaNIEBusqueda
    Inherits Formbase

    ''' <summary>
    ''' Reads and writes the form-level field datos, which is only refilled from the service partway
    ''' through, so the country step near the top still sees whatever datos held before this call.
    ''' </summary>
    Private Sub carga()
        ' Web-service client for the delegation data; the certificate added below travels with it,
        ' so both datosfasigna and datosdoc are called with that certificate.
        Dim CLIENTE As New ServDelegaciones.Delegaciones
        Dim certs As Security.Cryptography.X509Certificates.X509Certificate2
        ' Local data helper: every lookup query below, and the certificate fetch, go through this
        ' one instance.
        Dim cone2 As New connabog


        ' The two labels set here are read later: lbldniper picks the certificate and lbldeleg
        ' chooses the partido list for a new record, so with an empty numeronie both keep whatever
        ' text they held before.
        If Not String.IsNullOrEmpty(numeronie.Text) Then
            lbldniper.Text = DelegacionesUSer.DNIUsusaio
            lbldeleg.Text = DelegacionesUSer.NumDelegacion


            ' Each lookup query returns code then text, so column 1 is what the user sees and
            ' column 0 is the stored value; civil status, country and document type follow the
            ' same pattern.
            Dim sqlRegimen As String = "select codigo,texto from FREGIMENECO order by claveunica desc"
            Dim DatasetRegimen As DataSet
            DatasetRegimen = cone2.createdatasetdeleg(sqlRegimen)

            REgEco.DataSource = DatasetRegimen.Tables(0)

            REgEco.DisplayMember = DatasetRegimen.Tables(0).Columns(1).ToString
            REgEco.ValueMember = DatasetRegimen.Tables(0).Columns(0).ToString


            Dim SqlEstadocivil As String = "select codigo,texto from FECIVIL order by claveunica desc"
            Dim DatasetEstadoC As DataSet

            DatasetEstadoC = cone2.createdatasetdeleg(SqlEstadocivil)
            EstCivil.DataSource = DatasetEstadoC.Tables(0)
            EstCivil.DisplayMember = DatasetEstadoC.Tables(0).Columns(1).ToString
            EstCivil.ValueMember = DatasetEstadoC.Tables(0).Columns(0).ToString

            ' Countries sort by name, unlike the two lists above, which run by claveunica
            ' descending.
            Dim sqlNaciso As String = "Select codigo,nombrepais from FPAIS_ISO order by nombrepais"
            Dim datasetnac As New DataSet

            datasetnac = cone2.createdatasetdeleg(sqlNaciso)
            naciniso.DataSource = datasetnac.Tables(0)
            naciniso.DisplayMember = datasetnac.Tables(0).Columns(1).ToString
            naciniso.ValueMember = datasetnac.Tables(0).Columns(0).ToString

            ' ESP is only a starting value; an existing record replaces it from NACIONALIDAD
            ' further down, or empties it if that read fails.
            niso.Visible = True
            niso.Text = "ESP"

            Try
                ' datos has not been refilled yet at this point, so this uses the previous record;
                ' if datos is unset or has no row, the exception is swallowed and no country is
                ' forced.
                naciniso.SelectedValue = datos.Tables(0).Rows(0)("PAIS")
            Catch ex As Exception

            End Try

        Else


        End If


        ' The text is converted to a number for this comparison, so "0" or a negative number takes
        ' the new-record branch; text that is not numeric throws here, outside any Try.
        If Numeroant.Text > 0 Then

            ' The certificate is looked up by the DNI placed in lbldniper above and has to be
            ' attached before the first service call below.
            certs = cone2.certificado(lbldniper.Text)

            CLIENTE.ClientCertificates.Add(certs)
            ' From here on, the first row of the first table is assumed to exist. Reads outside a
            ' Try throw on a missing row or a null FECHA and stop the rest of the load; a null
            ' name, AUTORIZACION or MENOR reads as empty.
            datos = CLIENTE.datosfasigna(Numeroant.Text)
            Try
                ' Each PARTIDO block rebinds CBpartido to a small code-to-name Dictionary, shown
                ' by Value and stored by Key. The codes do not overlap, so at most one block
                ' applies, and a PARTIDO outside the listed codes leaves the list as it was. A
                ' null PARTIDO throws on this first comparison and skips every block.
                If datos.Tables(0).Rows(0)("PARTIDO") = "1" Or datos.Tables(0).Rows(0)("PARTIDO") = "11" Then

                    Dim DiccionarioP As New Dictionary(Of String, String)

                    DiccionarioP.Add("1", "Arcos")
                    DiccionarioP.Add("11", "Ubrique")
                    ' The binding is dropped before Items.Clear because a ComboBox does not allow
                    ' changes to its Items while DataSource is set.
                    CBpartido.DataSource = Nothing
                    CBpartido.Items.Clear()
                    CBpartido.DataSource = New BindingSource(DiccionarioP, Nothing)
                    CBpartido.DisplayMember = "Value"
                    CBpartido.ValueMember = "Key"
                    ' Index 1 is the second entry added, so PARTIDO 11 selects Ubrique and PARTIDO
                    ' 1 selects Arcos.
                    If datos.Tables(0).Rows(0)("PARTIDO") = "11" Then
                        CBpartido.SelectedIndex = 1
                    Else
                        CBpartido.SelectedIndex = 0
                    End If

                End If

                If datos.Tables(0).Rows(0)("PARTIDO") = "14" Or datos.Tables(0).Rows(0)("PARTIDO") = "7" Then

                    Dim DiccionarioP14 As New Dictionary(Of String, String)

                    DiccionarioP14.Add("7", "San Roque")
                    DiccionarioP14.Add("14", "La Linea")
                    CBpartido.DataSource = Nothing
                    CBpartido.Items.Clear()
                    CBpartido.DataSource = New BindingSource(DiccionarioP14, Nothing)
                    CBpartido.DisplayMember = "Value"
                    CBpartido.ValueMember = "Key"
                    ' This pair is added as 7 then 14, so 14 (La Linea) sits at index 1 and 7 (San
                    ' Roque) at index 0.
                    If datos.Tables(0).Rows(0)("PARTIDO") = "14" Then
                        CBpartido.SelectedIndex = 1
                    Else
                        CBpartido.SelectedIndex = 0
                    End If


                End If

                If datos.Tables(0).Rows(0)("PARTIDO") = "2" Or datos.Tables(0).Rows(0)("PARTIDO") = "12" Then

                    Dim DiccionarioP2 As New Dictionary(Of String, String)
                    CBpartido.DataSource = Nothing
                    DiccionarioP2.Add("2", "Chiclana")
                    DiccionarioP2.Add("12", "BArbate")
                    CBpartido.Items.Clear()
                    CBpartido.DataSource = New BindingSource(DiccionarioP2, Nothing)
                    CBpartido.DisplayMember = "Value"
                    CBpartido.ValueMember = "Key"
                    ' 12 was added second, so PARTIDO 12 selects BArbate at index 1 and PARTIDO 2
                    ' selects Chiclana.
                    If datos.Tables(0).Rows(0)("PARTIDO") = "12" Then
                        CBpartido.SelectedIndex = 1
                    Else
                        CBpartido.SelectedIndex = 0
                    End If

                End If

                ' The single-code partidos from here on bind a one-entry list and set no explicit
                ' index.
                If datos.Tables(0).Rows(0)("PARTIDO") = "3" Then
                    Dim DiccionarioP3 As New Dictionary(Of String, String)

                    DiccionarioP3.Add("3", "Pto Sta Maria")
                    CBpartido.DataSource = Nothing
                    CBpartido.Items.Clear()
                    CBpartido.DataSource = New BindingSource(DiccionarioP3, Nothing)
                    CBpartido.DisplayMember = "Value"
                    CBpartido.ValueMember = "Key"

                End If

                If datos.Tables(0).Rows(0)("PARTIDO") = "4" Then

                    Dim Diccionariop4 As New Dictionary(Of String, String)

                    Diccionariop4.Add("4", "Rota")
                    CBpartido.DataSource = Nothing
                    CBpartido.Items.Clear()
                    CBpartido.DataSource = New BindingSource(Diccionariop4, Nothing)
                    CBpartido.DisplayMember = "Value"
                    CBpartido.ValueMember = "Key"

                End If

                If datos.Tables(0).Rows(0)("PARTIDO") = "5" Then

                    Dim DiccionarioP5 As New Dictionary(Of String, String)

                    DiccionarioP5.Add("5", "Sanlucar")
                    CBpartido.DataSource = Nothing
                    CBpartido.Items.Clear()
                    CBpartido.DataSource = New BindingSource(DiccionarioP5, Nothing)
                    CBpartido.DisplayMember = "Value"
                    CBpartido.ValueMember = "Key"


                End If

                If datos.Tables(0).Rows(0)("PARTIDO") = "6" Then

                    Dim DiccionarioP As New Dictionary(Of String, String)

                    DiccionarioP.Add("6", "San Fernando")
                    CBpartido.DataSource = Nothing
                    CBpartido.Items.Clear()
                    CBpartido.DataSource = New BindingSource(DiccionarioP, Nothing)
                    CBpartido.DisplayMember = "Value"
                    CBpartido.ValueMember = "Key"


                End If


                If datos.Tables(0).Rows(0)("PARTIDO") = "9" Then

                    Dim DiccionarioP As New Dictionary(Of String, String)

                    DiccionarioP.Add("9", "Algeciras")
                    CBpartido.DataSource = Nothing
                    CBpartido.Items.Clear()
                    CBpartido.DataSource = New BindingSource(DiccionarioP, Nothing)
                    CBpartido.DisplayMember = "Value"
                    CBpartido.ValueMember = "Key"

                End If

                If datos.Tables(0).Rows(0)("PARTIDO") = "10" Then

                    Dim DiccionarioP As New Dictionary(Of String, String)

                    DiccionarioP.Add("10", "Pto Real")
                    CBpartido.DataSource = Nothing
                    CBpartido.Items.Clear()
                    CBpartido.DataSource = New BindingSource(DiccionarioP, Nothing)
                    CBpartido.DisplayMember = "Value"
                    CBpartido.ValueMember = "Key"

                End If
            Catch ex As Exception
            End Try


            Try
                ' Appending an empty string turns a null CIVILPENAL into empty text instead of
                ' throwing.
                RadioGroup1.EditValue = datos.Tables(0).Rows(0)("CIVILPENAL") & ""
            Catch ex As Exception

            End Try

            Txtape1.Text = datos.Tables(0).Rows(0)("DEFENDIDOAPE1") & ""
            Try
                ' Unlike the first surname, this read has no empty-string append, so a null second
                ' surname throws and txtape2 keeps its earlier text.
                txtape2.Text = datos.Tables(0).Rows(0)("DEFENDIDOAPE2")

            Catch ex As Exception

            End Try


            Try
                ' "S", or "99" for a man, ticks the box. A null value throws and leaves the box as it was.
                If datos.Tables(0).Rows(0)("VIOLENCIA") = "S" Or datos.Tables(0).Rows(0)("VIOLENCIA") = "99" Then
                    violencia.Checked = True
                Else
                    violencia.Checked = False
                End If

            Catch ex As Exception
            End Try

            txtnombre1.Text = datos.Tables(0).Rows(0)("DEFENDIDONOMBRE1") & ""

            lblnombre.Text = datos.Tables(0).Rows(0)("DEFENDIDO") & ""

            ' REGISTRO is also read outside a Try, so a null there ends the load before any
            ' address field is filled.
            txtRegistro.Text = datos.Tables(0).Rows(0)("REGISTRO")
            txtfecha.Text = datos.Tables(0).Rows(0)("FECHA")
            ' From here the usual pattern is to read the column and, on any failure such as a
            ' null, clear the control so no text from a previous record remains.
            Try
                situ.Text = datos.Tables(0).Rows(0)("SITUACION")
            Catch ex As Exception
                situ.Text = ""
            End Try
            Try
                ' This street text is replaced further down by NOMBREVIA whenever that column is
                ' not null.
                txtdomicilio.Text = datos.Tables(0).Rows(0)("DEFENDIDOD")
            Catch ex As Exception
                txtdomicilio.Text = ""
            End Try
            Try
                txtcp.Text = datos.Tables(0).Rows(0)("DEFENDIDOCP")
            Catch ex As Exception
                txtcp.Text = ""
            End Try


            ' Only a postal code of two or more characters is looked up, and quotes are doubled
            ' before the code is embedded in the SQL.
            If Len(txtcp.Text) > 1 Then

                Dim sqlprovi2 As String = "Select  POB_DES,CODIGOINE,CODPROV from FMPPOB  where POB_COD='" & txtcp.Text.Replace("'", "''") & "'"
                Dim datasetpr2 As New DataSet
                datasetpr2 = cone2.createdatasetdeleg(sqlprovi2)
                Try
                    If datasetpr2.Tables(0).Rows.Count > 0 Then

                        ' Column 0 is POB_DES, the town name; CODIGOINE goes to LblMunicipio and
                        ' CODPROV goes to LblCodigoINE.
                        txtpobla.Text = datasetpr2.Tables(0).Rows(0)(0)
                        LblMunicipio.Text = datasetpr2.Tables(0).Rows(0)("CODIGOINE")

                        LblCodigoINE.Text = datasetpr2.Tables(0).Rows(0)("CODPROV")


                        ' The first two characters of the postal code are looked up as their own
                        ' POB_COD, for example 11630 gives 11, and that row's POB_DES is taken as
                        ' the province name.
                        Dim sqlprovi2a As String = "Select POB_DES,CODIGOINE,CODPROV from FMPPOB where pob_cod='" & Strings.Left(txtcp.Text, 2).Replace("'", "''") & "'"
                        Dim datasetpr2a As DataSet
                        datasetpr2a = cone2.createdatasetdeleg(sqlprovi2a)
                        If datasetpr2a.Tables(0).Rows.Count > 0 Then
                            txtprovi.Text = datasetpr2a.Tables(0).Rows(0)("POB_DES")
                        End If


                    End If


                Catch ex As Exception

                End Try

            End If


            ' This runs after the postal lookup, so the stored DEFENDIDOPROVI replaces the
            ' province found there, and a null empties the field.
            Try
                txtprovi.Text = datos.Tables(0).Rows(0)("DEFENDIDOPROVI")
            Catch ex As Exception
                txtprovi.Text = ""
            End Try
            Try
                txtfijo.Text = datos.Tables(0).Rows(0)("DEFENDIDOFIJO")
            Catch ex As Exception
                txtfijo.Text = ""
            End Try
            Try
                txtmovil.Text = datos.Tables(0).Rows(0)("DEFENDIDOMOVIL")
            Catch ex As Exception
                txtmovil.Text = ""
            End Try
            Try
                txtemail.Text = datos.Tables(0).Rows(0)("DEFENEMAIL")
            Catch ex As Exception
                txtemail.Text = ""
            End Try

            ' A null or missing TIPOENVIO sets the send type to P by default.
            Try
                RadioGroup2.EditValue = datos.Tables(0).Rows(0)("TIPOENVIO")
            Catch ex As Exception
                RadioGroup2.EditValue = "P"
            End Try
            ' tipod shows the raw document-type code, and a null clears it.
            Try
                tipod.Text = datos.Tables(0).Rows(0)("DEFENDIDOTIPODOC")

            Catch ex As Exception
                tipod.Text = ""

            End Try

            ' The document-type combo is bound first so that the stored DEFENDIDOTIPODOC can be
            ' matched against codigo; that selection sits outside a Try.
            Dim sqltipodoc As String = "Select codigo,texto from tdni"
            Dim dataset4 As New DataSet
            dataset4 = cone2.createdatasetdeleg(sqltipodoc)

            combotipodoc.DataSource = dataset4.Tables(0)
            combotipodoc.DisplayMember = dataset4.Tables(0).Columns(1).ToString
            combotipodoc.ValueMember = dataset4.Tables(0).Columns(0).ToString
            combotipodoc.SelectedValue = datos.Tables(0).Rows(0)("DEFENDIDOTIPODOC")
            Try
                txtcif.Text = datos.Tables(0).Rows(0)("DEFENDIDONIF")
            Catch ex As Exception
                txtcif.Text = ""
            End Try
            Try
                ' The NIF is cut to its first nine characters, for example 12345678Z01 becomes
                ' 12345678Z.
                If txtcif.TextLength > 9 Then
                    txtcif.Text = txtcif.Text.Substring(0, 9)
                End If


            Catch ex As Exception

            End Try
            Try
                ' SEXO 99 is shown as S; any other value goes to RadioGroup3 unchanged, and a null
                ' throws and leaves the group as it was.
                If datos.Tables(0).Rows(0)("SEXO") = "99" Then
                    RadioGroup3.EditValue = "S"

                Else
                    RadioGroup3.EditValue = datos.Tables(0).Rows(0)("SEXO")

                End If

            Catch ex As Exception

            End Try
            Try
                materiac.SelectedValue = datos.Tables(0).Rows(0)("MATERIA")


            Catch ex As Exception
            End Try
            ' The subject list is rebuilt from nine fixed texts and selected by text below,
            ' because MATERIA holds a one-letter code.
            materiac.Items.Clear()
            materiac.Items.Add("Civil")
            materiac.Items.Add("Penal")
            materiac.Items.Add("Extranjeria")
            materiac.Items.Add("Social")
            materiac.Items.Add("Violencia Civil")
            materiac.Items.Add("Violencia Penal")
            materiac.Items.Add("Mercantil")
            materiac.Items.Add("Contencioso")
            materiac.Items.Add("Militar")

            Try
                ' G maps to Violencia Penal and V to Violencia Civil; C, P, E and S map to the
                ' item with that initial. Mercantil, Contencioso and Militar have no code here,
                ' and any other code or a null leaves no item picked by this block.
                If datos.Tables(0).Rows(0)("MATERIA") = "G" Then
                    materiac.SelectedItem = "Violencia Penal"
                End If
                If datos.Tables(0).Rows(0)("MATERIA") = "V" Then
                    materiac.SelectedItem = "Violencia Civil"
                End If
                If datos.Tables(0).Rows(0)("MATERIA") = "C" Then
                    materiac.SelectedItem = "Civil"
                End If
                If datos.Tables(0).Rows(0)("MATERIA") = "P" Then
                    materiac.SelectedItem = "Penal"
                End If
                If datos.Tables(0).Rows(0)("MATERIA") = "E" Then
                    materiac.SelectedItem = "Extranjeria"
                End If
                If datos.Tables(0).Rows(0)("MATERIA") = "E" Then
                    materiac.SelectedItem = "Extranjeria"
                End If
                If datos.Tables(0).Rows(0)("MATERIA") = "E" Then
                    materiac.SelectedItem = "Extranjeria"
                End If
                If datos.Tables(0).Rows(0)("MATERIA") = "S" Then
                    materiac.SelectedItem = "Social"
                End If

            Catch ex As Exception

            End Try
            Try
                Dim juris As String = datos.Tables(0).Rows(0)("JURISDICCION")

            Catch ex As Exception

            End Try
            Try
                ' Tribunal receives the court code, and its name is looked up next.
                Tribunal.Text = datos.Tables(0).Rows(0)("TRIBUNAL")

            Catch ex As Exception
                Tribunal.SelectedText = ""
            End Try

            Try
                ' ToString turns a null TRIBUNAL into empty text, so the query finds no row and
                ' Texttribu keeps its text.
                Dim Sqltribunal As String = "Select codigo,nombre FROM FTRIBUNA where codigo ='" & datos.Tables(0).Rows(0)("TRIBUNAL").ToString.Replace("'", "''") & "'"
                Dim datasettribunal As DataSet
                datasettribunal = cone2.createdatasetdeleg(Sqltribunal)
                If datasettribunal.Tables(0).Rows.Count > 0 Then
                    Texttribu.Text = datasettribunal.Tables(0).Rows(0)("nombre")
                End If

            Catch ex As Exception

            End Try
            Try
                TextNumproced.Text = datos.Tables(0).Rows(0)("NUMEROPROC")
            Catch ex As Exception
                TextNumproced.Text = ""
            End Try
            Try
                Letrado.Text = datos.Tables(0).Rows(0)("LETRADO1")
            Catch ex As Exception
                Letrado.Text = ""
            End Try

            Try
                ' lblnombre was already filled from DEFENDIDO above; this read gives the same
                ' text, except that a null now throws and ends as empty.
                lblnombre.Text = datos.Tables(0).Rows(0)("DEFENDIDO")
            Catch ex As Exception
                lblnombre.Text = ""
            End Try
            Try
                txtnig.Text = datos.Tables(0).Rows(0)("NIG")
            Catch ex As Exception
                txtnig.Text = ""
            End Try
            Try
                txtautos.Text = datos.Tables(0).Rows(0)("NUMEROAUTOS")
            Catch ex As Exception
                txtautos.Text = ""
            End Try
            Try
                TextProced.Text = datos.Tables(0).Rows(0)("PROCEDIMIE")
            Catch ex As Exception
                TextProced.Text = ""
            End Try
            Try

                ' NACIONALIDAD replaces both the country taken from PAIS at the start and the ESP
                ' default; if the read fails, niso is emptied.
                naciniso.SelectedValue = datos.Tables(0).Rows(0)("NACIONALIDAD")
                niso.Text = datos.Tables(0).Rows(0)("NACIONALIDAD")
            Catch ex As Exception
                niso.Text = ""
            End Try
            If datos.Tables(0).Rows(0)("AUTORIZACION") & "" = "S" Then
                Checkaut.Checked = True
            Else
                Checkaut.Checked = False
            End If
            Try
                ' These selections rely on REgEco and EstCivil having been bound at the start,
                ' which happens only when numeronie had text; any failure is swallowed.
                REgEco.SelectedValue = datos.Tables(0).Rows(0)("REGIMENECONOMICO")
            Catch ex As Exception

            End Try

            Try
                EstCivil.SelectedValue = datos.Tables(0).Rows(0)("ESTADOCIVIL")
            Catch ex As Exception

            End Try
            Try
                REgEco.SelectedValue = REgEco.SelectedValue
            Catch ex As Exception

            End Try

            Dim SqlTipoVia As String = "SELECT Abreviatura,NOMBRE FROM FTIPOVIA "
            Dim datatipovia As DataSet
            datatipovia = cone2.createdatasetdeleg(SqlTipoVia)

            ' Street types show and store the same Abreviatura column, so the stored TIPOVIA is
            ' selected by its abbreviation, while LblTipoVia keeps the raw value even when no
            ' entry matches.
            ComboTipovia.DataSource = datatipovia.Tables(0)
            ComboTipovia.DisplayMember = datatipovia.Tables(0).Columns("Abreviatura").ToString
            ComboTipovia.ValueMember = datatipovia.Tables(0).Columns("Abreviatura").ToString

            Try
                LblTipoVia.Text = datos.Tables(0).Rows(0)("TIPOVIA")

                ComboTipovia.SelectedValue = LblTipoVia.Text
            Catch ex As Exception

            End Try
            Try
                ' On a null NOMBREVIA this catch does nothing, so txtdomicilio keeps the
                ' DEFENDIDOD text set above instead of being cleared.
                txtdomicilio.Text = datos.Tables(0).Rows(0)("NOMBREVIA")
            Catch ex As Exception

            End Try
            Try
                ' The remaining address parts keep their earlier text when the column is null,
                ' because these catches do nothing.
                TXTnumcalle.Text = datos.Tables(0).Rows(0)("NUMEROCALLE")
            Catch ex As Exception

            End Try
            Try
                TXTLetra.Text = datos.Tables(0).Rows(0)("LETRA")
            Catch ex As Exception
            End Try

            Try
                TXTEscalera.Text = datos.Tables(0).Rows(0)("ESCALERA")
            Catch ex As Exception

            End Try
            Try
                TXTPiso.Text = datos.Tables(0).Rows(0)("PISO")
            Catch ex As Exception

            End Try
            Try
                TXTPuerta.Text = datos.Tables(0).Rows(0)("PUERTA")
            Catch ex As Exception

            End Try

            Try
                TXTOtros.Text = datos.Tables(0).Rows(0)("OTROS")
            Catch ex As Exception

            End Try

            Try
                ' The internal and printed observations are both cleared on a null, so neither
                ' keeps text from a previous record.
                TextObservaINT.Text = datos.Tables(0).Rows(0)("OBSERVAINT")

            Catch ex As Exception
                TextObservaINT.Text = ""
            End Try

            Try
                TextObservaPDF.Text = datos.Tables(0).Rows(0)("OBSERVA")
            Catch ex As Exception
                TextObservaPDF.Text = ""
            End Try


            If datos.Tables(0).Rows(0)("MENOR") & "" = "S" Then
                Checkmenor.Checked = True
            Else
                Checkmenor.Checked = False

            End If

            Dim sqlFacturas As DataSet
            ' The documents come from the service using the same certificate; with no rows, the
            ' grid keeps whatever it showed before.
            sqlFacturas = CLIENTE.datosdoc(Numeroant.Text)
            If sqlFacturas.Tables(0).Rows.Count > 0 Then
                DataGridView1.DataSource = sqlFacturas.Tables(0)


            End If

            Dim sqlprestacion As String = "SELECT CODIGO,NOMBRE FROM FPRESTACIONES"
            Dim datasetrestac As DataSet
            datasetrestac = cone2.createdatasetdeleg(sqlprestacion)

            ' Benefits are bound by column name, then the stored PRESTACIONESTIPO is selected; on
            ' a failure the combo keeps its default selection.
            ComboPrestaciones.DataSource = datasetrestac.Tables(0)
            ComboPrestaciones.DisplayMember = datasetrestac.Tables(0).Columns("NOMBRE").ToString
            ComboPrestaciones.ValueMember = datasetrestac.Tables(0).Columns("CODIGO").ToString
            Try
                ComboPrestaciones.SelectedValue = datos.Tables(0).Rows(0)("PRESTACIONESTIPO")
            Catch ex As Exception

            End Try

        Else

            ' For a new record the partido list follows the delegation number in lbldeleg instead
            ' of PARTIDO, using the same code pairs, and no index is set.
            Try
                If lbldeleg.Text = "1" Or lbldeleg.Text = "11" Then

                    Dim DiccionarioP As New Dictionary(Of String, String)
                    DiccionarioP.Add("1", "Arcos")
                    DiccionarioP.Add("11", "Ubrique")
                    CBpartido.Items.Clear()
                    CBpartido.DataSource = New BindingSource(DiccionarioP, Nothing)
                    CBpartido.DisplayMember = "Value"
                    CBpartido.ValueMember = "Key"
                End If


                If lbldeleg.Text = "14" Or lbldeleg.Text = "7" Then

                    Dim DiccionarioP14 As New Dictionary(Of String, String)
                    DiccionarioP14.Add("7", "San Roque")
                    DiccionarioP14.Add("14", "La Linea")
                    CBpartido.Items.Clear()
                    CBpartido.DataSource = New BindingSource(DiccionarioP14, Nothing)
                    CBpartido.DisplayMember = "Value"
                    CBpartido.ValueMember = "Key"

                End If

                If lbldeleg.Text = "2" Or lbldeleg.Text = "12" Then

                    Dim DiccionarioP2 As New Dictionary(Of String, String)
                    DiccionarioP2.Add("2", "Chiclana")
                    DiccionarioP2.Add("12", "BArbate")
                    CBpartido.Items.Clear()
                    CBpartido.DataSource = New BindingSource(DiccionarioP2, Nothing)
                    CBpartido.DisplayMember = "Value"
                    CBpartido.ValueMember = "Key"

                End If

                If lbldeleg.Text = "3" Then
                    Dim DiccionarioP3 As New Dictionary(Of String, String)
                    DiccionarioP3.Add("3", "Pto Sta Maria")
                    CBpartido.Items.Clear()
                    CBpartido.DataSource = New BindingSource(DiccionarioP3, Nothing)
                    CBpartido.DisplayMember = "Value"
                    CBpartido.ValueMember = "Key"

                End If

                If lbldeleg.Text = "4" Then
                    Dim Diccionariop4 As New Dictionary(Of String, String)
                    Diccionariop4.Add("4", "Rota")
                    CBpartido.Items.Clear()
                    CBpartido.DataSource = New BindingSource(Diccionariop4, Nothing)
                    CBpartido.DisplayMember = "Value"
                    CBpartido.ValueMember = "Key"
                End If

                If lbldeleg.Text = "5" Then

                    Dim DiccionarioP5 As New Dictionary(Of String, String)
                    DiccionarioP5.Add("5", "Sanlucar")
                    CBpartido.Items.Clear()
                    CBpartido.DataSource = New BindingSource(DiccionarioP5, Nothing)
                    CBpartido.DisplayMember = "Value"
                    CBpartido.ValueMember = "Key"

                End If

                If lbldeleg.Text = "6" Then
                    Dim DiccionarioP As New Dictionary(Of String, String)
                    DiccionarioP.Add("6", "San Fernando")
                    CBpartido.Items.Clear()
                    CBpartido.DataSource = New BindingSource(DiccionarioP, Nothing)
                    CBpartido.DisplayMember = "Value"
                    CBpartido.ValueMember = "Key"

                End If

                If lbldeleg.Text = "9" Then
                    Dim DiccionarioP As New Dictionary(Of String, String)
                    DiccionarioP.Add("9", "Algeciras")
                    CBpartido.Items.Clear()
                    CBpartido.DataSource = New BindingSource(DiccionarioP, Nothing)
                    CBpartido.DisplayMember = "Value"
                    CBpartido.ValueMember = "Key"

                End If

                If lbldeleg.Text = "10" Then
                    Dim DiccionarioP As New Dictionary(Of String, String)
                    DiccionarioP.Add("10", "Pto Real")
                    CBpartido.Items.Clear()
                    CBpartido.DataSource = New BindingSource(DiccionarioP, Nothing)
                    CBpartido.DisplayMember = "Value"
                    CBpartido.ValueMember = "Key"

                End If


            Catch ex As Exception

            End Try

            ' A new record starts dated today, written in the current culture's short date format.
            txtfecha.Text = DateTime.Now.Date.ToShortDateString

        End If
    End Sub
End Class
End Namespace
