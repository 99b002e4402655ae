Imports Delegacionesv2

''' <summary>
''' Each screen opened from the start form, as the user opens it, with the data it loads.
''' </summary>
Public Class PantallasTests
    ''' <summary>
    ''' Each test enters with prueba.cer, the default of Entrar. The lookup tables are refreshed
    ''' first so the local tables the NIE form loads are not empty. The button opens the form's
    ''' default instance, which My.Forms then returns.
    ''' </summary>
    <Fact>
    Public Sub Nuevo_NIE_carga_las_tablas_locales_y_los_partidos_de_la_delegacion()
        Dim inicio As FormInicio = Entrar()
        ActualizarTablas(inicio)
        inicio.BtnNuevoNIE.PerformClick()
        Dim nie As FormAsignaNIE = My.Forms.FormAsignaNIE

        Assert.True(nie.Visible)
        ' The label holds the DNI carried in the CN of the certificate accepted at entry.
        Assert.Equal("12345678Z", nie.lbldniper.Text)
        Assert.NotEmpty(nie.DataLocal.Fprestaciones.Rows)
        Assert.NotEmpty(nie.DataLocal.TDNI.Rows)
        Assert.NotEmpty(nie.DataLocal.FTipoVia.Rows)
        Assert.NotEmpty(nie.DataLocal.FECIVIL.Rows)
        Assert.NotEmpty(nie.DataLocal.FREGIMENECO.Rows)
        ' The country list comes from DelegacionesDataSet, not from DataLocal like the other
        ' lookup tables, and it also fills the naciniso combo.
        Assert.NotEmpty(nie.DelegacionesDataSet.FPAIS_ISO.Rows)
        Assert.True(nie.naciniso.Items.Count > 0)
        ' Delegation 1 (Arcos) takes court V10 and the districts of Arcos and Ubrique.
        Assert.Equal("V10", nie.Tribunal.Text)
        Assert.Equal(2, nie.CBpartido.Items.Count)
        nie.Close()
    End Sub

    <Fact>
    Public Sub El_representante_del_menor_se_pide_solo_con_el_NIE_pedido()
        Dim inicio As FormInicio = Entrar()
        ActualizarTablas(inicio)
        inicio.BtnNuevoNIE.PerformClick()
        Dim nie As FormAsignaNIE = My.Forms.FormAsignaNIE

        ' The representative button starts disabled, and ticking Checkmenor enables it. Whether it
        ' then asks for the representative depends only on txtRegistro holding a register number.
        Assert.False(nie.Btrepre.Enabled)
        nie.Checkmenor.Checked = True
        nie.txtRegistro.Text = ""
        Dim sinNIE As List(Of Form) = ConDialogos(Sub() nie.Btrepre.PerformClick())
        nie.txtRegistro.Text = "03260000001"
        ' -1 marks that the callback never ran, so tipos > 0 also proves PedirDatos was handed to
        ' it.
        Dim tipos As Integer = -1
        Dim conNIE As List(Of Form) = ConDialogos(Sub() nie.Btrepre.PerformClick(),
                                                  Sub(f) tipos = CType(f, PedirDatos).tipodoccombo.Items.Count)

        ' Assert.Single checks that exactly one modal window opened and returns it. With an empty
        ' txtRegistro that window is a message, not PedirDatos.
        Assert.IsNotType(Of PedirDatos)(Assert.Single(sinNIE))
        Assert.IsType(Of PedirDatos)(Assert.Single(conNIE))
        Assert.True(tipos > 0)
        nie.Close()
    End Sub

    <Fact>
    Public Sub Buscar_NIE_abre_el_expediente_que_existe_y_avisa_del_que_no()
        Entrar().BtnBusquedaNIE.PerformClick()
        Dim busqueda As FormbusquedaNIE = My.Forms.FormbusquedaNIE

        ' Numeroant is read inside the callback because ConDialogos closes and disposes each
        ' window after handing it over.
        busqueda.TextBox1.Text = "03260000001"
        Dim numero As String = Nothing
        Dim existe As List(Of Form) = ConDialogos(Sub() busqueda.Button1.PerformClick(),
                                                  Sub(f) numero = CType(f, FormAsignaNIEBusqueda).Numeroant.Text)
        ' This number matches no case, so the only window that opens is a message.
        busqueda.TextBox1.Text = "1999-999999"
        Dim noExiste As List(Of Form) = ConDialogos(Sub() busqueda.Button1.PerformClick())

        ' First, rather than Single, allows further modal windows to open after the case form.
        Assert.IsType(Of FormAsignaNIEBusqueda)(existe.First())
        Assert.Equal("1", numero)
        Assert.IsNotType(Of FormAsignaNIEBusqueda)(Assert.Single(noExiste))
        busqueda.Close()
    End Sub

    <Fact>
    Public Sub Peticiones_de_internet_lista_las_pendientes()
        Entrar().BtnPeticiones.PerformClick()
        Dim peticiones As FormPeticionesInternet = My.Forms.FormPeticionesInternet

        ' Each of these screens shows delegation 1, the one the test certificate's user belongs
        ' to.
        Assert.Equal("1", peticiones.lbldeleg.Text)
        Assert.True(peticiones.DataGridView2.Rows.Count > 0)
        peticiones.Close()
    End Sub

    <Fact>
    Public Sub Guardias_lista_las_asistencias_pendientes()
        Entrar().BtnGuardias.PerformClick()
        Dim guardias As FormGuardias = My.Forms.FormGuardias

        Assert.Equal("1", guardias.lbldeleg.Text)
        Assert.True(guardias.DataGridView2.Rows.Count > 0)
        guardias.Close()
    End Sub

    <Fact>
    Public Sub Colegiados_busca_el_nombre_del_letrado()
        Entrar().BtnColegiados.PerformClick()
        Dim colegiados As FormContColegiados = My.Forms.FormContColegiados

        Assert.Equal("1", colegiados.lbldeleg.Text)
        ' The name is filled only once focus leaves Letrado. So focus is put on it before the
        ' number is typed and moved away afterwards, as a user would do.
        colegiados.Letrado.Focus()
        colegiados.Letrado.Text = "101"
        colegiados.Textletrado.Focus()
        Assert.Equal("GOMEZ SANCHEZ, ANTONIO", colegiados.Textletrado.Text)
        colegiados.Close()
    End Sub

    <Fact>
    Public Sub Actualizar_tablas_sustituye_las_tablas_locales_por_las_del_colegio()
        Entrar().BtnActualizaTablas.PerformClick()
        Dim actualiza As FormActualizaTablas = My.Forms.FormActualizaTablas
        Dim local As New connabog
        ' Local TDNI rows with claveunica above zero are deleted first. A matching count then
        ' shows that the refresh refilled the table rather than leaving it as it was.
        local.ExecSqldeleg("DELETE FROM TDNI WHERE claveunica>0")

        ConDialogos(Sub() actualiza.CtSkinetButton1.PerformClick())

        Dim servicio As New ServDelegaciones.Delegaciones
        ' The expected count is taken straight from the service's ActualizaTablas("TDNI") dataset
        ' and compared with the rows now in the local TDNI.
        Assert.Equal(servicio.ActualizaTablas("TDNI").Tables(0).Rows.Count,
                     local.createdatasetdeleg("SELECT CODIGO FROM TDNI").Tables(0).Rows.Count)
        actualiza.Close()
    End Sub
End Class
