Imports System.Security.Cryptography.X509Certificates
Imports Delegacionesv2

''' <summary>
''' Requesting a new NIE in FormAsignaNIE, opened from the start form.
''' </summary>
Public Class NuevoNIETests
    ''' <summary>
    ''' Logs in, refreshes the tables, opens FormAsignaNIE and fills the fields all tests share. The
    ''' number is 12345678Z, whose letter fits the DNI rule: 12345678 mod 23 is 14, letter Z. Each
    ''' test changes one field to reach its case and closes the form itself.
    ''' </summary>
    Private Function NuevoNIE() As FormAsignaNIE
        Dim inicio As FormInicio = Entrar()
        ActualizarTablas(inicio)
        inicio.BtnNuevoNIE.PerformClick()
        Dim nie As FormAsignaNIE = My.Forms.FormAsignaNIE
        nie.RadioGroup1.EditValue = "C"
        nie.Txtape1.Text = "MORA"
        nie.txtnombre1.Text = "LUIS"
        nie.combotipodoc.SelectedValue = "D"
        nie.txtcif.Text = "12345678Z"
        nie.Checkaut.Checked = True
        nie.TextProced.Text = "DIVORCIO"
        nie.RadioGroup4.SelectedIndex = 0
        Return nie
    End Function

    <Fact>
    Public Sub Pedir_NIE_lo_da_el_colegio_y_queda_anotado_en_el_envio_local()
        Dim nie As FormAsignaNIE = NuevoNIE()
        nie.ComboTipovia.SelectedValue = "CL"
        nie.txtdomicilio.Text = "REAL"
        nie.TXTLetra.Text = "b"
        nie.LblCodigoINE.Text = "11"
        nie.txtpobla.Text = "ALGECIRAS"
        ' The second surname is typed and then cleared, each time followed by the protected
        ' OnLostFocus, raising LostFocus as leaving the box would. DEFENDIDO below, 'MORA, LUIS',
        ' shows that the cleared value is the one kept.
        For Each ape2 As String In {"RUIZ", ""}
            nie.txtape2.Text = ape2
            GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(nie.txtape2, {EventArgs.Empty})
        Next

        ConDialogos(Sub() nie.BtnPetNIE.PerformClick())

        Dim registro As String = nie.txtRegistro.Text
        ' The register number must be 03 followed by nine digits, eleven characters in all.
        Assert.Matches("^03[0-9]{9}$", registro)
        Assert.Equal("MORA", Servidor("SELECT DEFENDIDOAPE1 FROM FASIGNA WHERE REGISTRO = @v", registro))
        ' The street type code and the address are stored joined by a space, and the letter typed
        ' as 'b' is stored upper-case.
        Assert.Equal("CL REAL", Servidor("SELECT DEFENDIDOD FROM FASIGNA WHERE REGISTRO = @v", registro))
        Assert.Equal("B", Servidor("SELECT LETRA FROM FASIGNA WHERE REGISTRO = @v", registro))
        Assert.Equal("11", Servidor("SELECT PROVINCIAINE FROM FASIGNA WHERE REGISTRO = @v", registro))
        Assert.Equal("ALGECIRAS", Servidor("SELECT DEFENDIDOP FROM FASIGNA WHERE REGISTRO = @v", registro))
        Assert.Equal("MORA, LUIS", Servidor("SELECT DEFENDIDO FROM FASIGNA WHERE REGISTRO = @v", registro))
        ' The newest row of the local send table, the one with the highest CLAVEUNICA, must record
        ' this NIE and the number the form shows.
        Dim envio As DataRow = New connabog().createdatasetdeleg(
            "SELECT TOP 1 NIE, NUMERO FROM FASIGNA_ENVIO ORDER BY CLAVEUNICA DESC").Tables(0).Rows(0)
        Assert.Equal(registro, envio("NIE"))
        Assert.Equal(CInt(nie.numeronie.Text), CInt(envio("NUMERO")))
        Assert.True(nie.BtnSolicitud.Enabled)
        nie.Close()
    End Sub

    <Fact>
    Public Sub Un_NIE_penal_se_pide_con_su_numero_de_autos()
        Dim nie As FormAsignaNIE = NuevoNIE()
        nie.RadioGroup1.EditValue = "P"
        Assert.True(nie.FechaG.Enabled)
        ' Typed with a comma, the case number must be stored with a period in its place.
        nie.txtautos.Text = "00120,05/2026"
        nie.FechaG.Text = Date.Today.ToShortDateString()
        nie.txtnig.Text = "1100443P20260000123"

        Dim avisos As List(Of Form) = ConDialogos(Sub() nie.BtnPetNIE.PerformClick())

        ' On failure the message lists the text of every dialog shown.
        Assert.True(nie.txtRegistro.Text.Length > 0, String.Join(" | ", avisos.Select(AddressOf Mensaje)))
        Assert.Equal("00120.05/2026", Servidor("SELECT NUMEROAUTOS FROM FASIGNA WHERE REGISTRO = @v", nie.txtRegistro.Text))
        nie.Close()
    End Sub

    <Fact>
    Public Sub Sin_demandante_o_denunciado_no_se_envia()
        Dim nie As FormAsignaNIE = NuevoNIE()
        ' -1 clears the plaintiff/defendant choice, so the request must stop at a single warning.
        nie.RadioGroup4.SelectedIndex = -1

        Dim avisos As List(Of Form) = ConDialogos(Sub() nie.BtnPetNIE.PerformClick())

        Assert.Equal("", nie.txtRegistro.Text)
        Assert.Contains("Demandate/denunciado Obligatorio", Mensaje(Assert.Single(avisos)))
        nie.Close()
    End Sub

    <Fact>
    Public Sub Sin_CIF_ni_NIF_no_se_envia()
        Dim nie As FormAsignaNIE = NuevoNIE()
        nie.combotipodoc.SelectedValue = "P"
        nie.txtcif.Text = ""
        nie.Checkaut.Checked = False

        ' With document type P, no number and no authorisation, any dialog whose text begins
        ' AUTORIZACION is answered Yes. The last dialog must then be the CIF/NIF warning.
        Dim avisos As List(Of Form) = ConDialogos(Sub() nie.BtnPetNIE.PerformClick(),
                                                  Sub(f) If Mensaje(f).StartsWith("AUTORIZACION") Then f.DialogResult = DialogResult.Yes)

        Assert.Equal("", nie.txtRegistro.Text)
        Assert.Contains("CIF/NIF Obligatorio", Mensaje(avisos.Last()))
        nie.Close()
    End Sub

    <Fact>
    Public Sub Sin_el_certificado_del_usuario_no_se_envia()
        Dim nie As FormAsignaNIE = NuevoNIE()
        ' Removes every certificate in Certificados from the current user's personal store, so the
        ' request finds no user certificate.
        Dim store As New X509Store(StoreName.My, StoreLocation.CurrentUser)
        store.Open(OpenFlags.ReadWrite)
        For Each cer As String In Certificados
            store.Remove(Certificado(cer))
        Next
        store.Close()

        Dim avisos As List(Of Form) = ConDialogos(Sub() nie.BtnPetNIE.PerformClick())

        Assert.Equal("", nie.txtRegistro.Text)
        Assert.Equal("Error Certificado", Mensaje(Assert.Single(avisos)))
        nie.Close()
    End Sub

    <Fact>
    Public Sub Extranjeria_con_nacionalidad_espanola_no_se_envia()
        Dim nie As FormAsignaNIE = NuevoNIE()
        ' Type E with the date filled, and the nationality as NuevoNIE leaves it, must be refused
        ' as Spanish.
        nie.RadioGroup1.EditValue = "E"
        nie.FechaG.Text = Date.Today.ToShortDateString()

        Dim avisos As List(Of Form) = ConDialogos(Sub() nie.BtnPetNIE.PerformClick())

        Assert.Equal("", nie.txtRegistro.Text)
        Assert.Contains("Extranjeria no puede ser Español", Mensaje(Assert.Single(avisos)))
        nie.Close()
    End Sub

    <Fact>
    Public Sub La_pareja_del_casado_se_pide_al_colegio_con_el_NIE_dado()
        Dim nie As FormAsignaNIE = NuevoNIE()
        ' Butpareja follows the civil status: disabled for S, enabled for C. The NIE is requested
        ' first, so txtRegistro holds the number the petition is filed under.
        nie.EstCivil.SelectedValue = "S"
        Assert.False(nie.Butpareja.Enabled)
        nie.EstCivil.SelectedValue = "C"
        Assert.True(nie.Butpareja.Enabled)
        ConDialogos(Sub() nie.BtnPetNIE.PerformClick())

        Dim avisos As New List(Of Form)
        ConDialogos(Sub() nie.Butpareja.PerformClick(),
                    Sub(f)
                        Dim pareja As PedirDatos = CType(f, PedirDatos)
                        pareja.DNI.Text = "11111111A"
                        pareja.ape1.Text = "ROSA"
                        pareja.nom.Text = "EVA"
                        pareja.CheckBox1.Checked = True
                        ' A number with a wrong letter is not sent nor kept: the form waits for it corrected.
                        Assert.Equal("Error DNI", Mensaje(Assert.Single(ConDialogos(Sub() pareja.Button1.PerformClick()))))
                        ' 11111111 mod 23 is 18, whose letter is H, so this number passes where
                        ' the one ending in A failed.
                        pareja.DNI.Text = "11111111H"
                        avisos = ConDialogos(Sub() pareja.Button1.PerformClick())
                    End Sub)

        Assert.Equal("Petición registrada", Mensaje(Assert.Single(avisos)))
        Assert.Equal("ROSA", Servidor("SELECT DEFENDIDOAP1 FROM FPETICIONES WHERE IDEXP = @v", nie.txtRegistro.Text))
        ' The partner must also be kept as the form's only representative row.
        Assert.Equal("11111111H", Assert.Single(nie.dtrepresentante.Rows)("DNI"))
        nie.Close()
    End Sub

    ''' <summary>
    ''' Makes the first cell of the row coded codigo current, then calls by reflection the protected
    ''' Control method named by evento. The grid thus raises Click or DoubleClick as a user's click
    ''' would.
    ''' </summary>
    Private Sub Elegir(ByVal tabla As DataGridView, ByVal codigo As String, ByVal evento As String)
        tabla.CurrentCell = tabla.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = codigo).Cells(0)
        GetType(Control).GetMethod(evento, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tabla, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub El_codigo_postal_elegido_rellena_poblacion_y_municipio()
        Dim nie As FormAsignaNIE = NuevoNIE()

        ConDialogos(Sub() nie.btcp.PerformClick(), Sub(f) Elegir(CType(f, buscaCP).DataGridView1, "11630", "OnClick"))

        Assert.Equal("11630", nie.txtcp.Text)
        Assert.Equal("ARCOS DE LA FRONTERA", nie.txtpobla.Text)
        Assert.Equal("11006", nie.LblMunicipio.Text)
        Assert.Equal("CADIZ", nie.txtprovi.Text)
        nie.Close()
    End Sub

    <Fact>
    Public Sub El_juzgado_se_elige_entre_los_del_partido()
        Dim nie As FormAsignaNIE = NuevoNIE()
        Dim nombres As New List(Of String)
        ' Setting SelectedIndex from code does not raise SelectionChangeCommitted, so it is raised
        ' by reflection. The partido at index 1 must set the court to V111.
        nie.CBpartido.SelectedIndex = 1
        GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(nie.CBpartido, {EventArgs.Empty})
        Assert.Equal("V111", nie.Tribunal.Text)
        nie.CBpartido.SelectedIndex = 0

        ConDialogos(Sub() nie.Buttonjuzga.PerformClick(),
                    Sub(f)
                        Dim tabla As DataGridView = CType(f, buscaJuzgado7).DataGridView1
                        ' Names are read from column 1 before the choice; every court listed for
                        ' partido 0 must contain ARCOS.
                        nombres = tabla.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(1).Value)).ToList()
                        Elegir(tabla, "101", "OnDoubleClick")
                    End Sub)

        Assert.All(nombres, Sub(n) Assert.Contains("ARCOS", n))
        Assert.Equal("101", nie.Tribunal.Text)
        Assert.Equal("JUZGADO DE INSTRUCCION 1 ARCOS", nie.Texttribu.Text)
        ' Typing a court code, even in lower case, must fill the court's name on its own.
        nie.Tribunal.Text = "v90"
        Assert.Equal("COMISARIA DE POLICIA ALGECIRAS", nie.Texttribu.Text)
        nie.Close()
    End Sub
End Class
