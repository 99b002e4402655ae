Imports Delegacionesv2

''' <summary>
''' Internet NIE requests in FormPeticionesInternet: approve, deny, correct a field.
''' </summary>
Public Class PeticionesTests
    ''' <summary>
    ''' Opens the requests screen and makes the request with this CLAVEUNICA current, which is how
    ''' each action test starts.
    ''' </summary>
    Private Function Peticion(ByVal clave As Integer) As FormPeticionesInternet
        Entrar().BtnPeticiones.PerformClick()
        Dim peticiones As FormPeticionesInternet = My.Forms.FormPeticionesInternet
        Elegir(peticiones, clave)
        Return peticiones
    End Function

    Private Sub Elegir(ByVal peticiones As FormPeticionesInternet, ByVal clave As Integer)
        Dim tabla As DataGridView = peticiones.DataGridView2
        ' Making the row's PDF cell current selects the request as a user's click would. First
        ' throws if no row has that key, so the test fails early.
        tabla.CurrentCell = tabla.Rows.Cast(Of DataGridViewRow)().First(Function(r) CInt(r.Cells("CLAVEUNICA").Value) = clave).Cells("PDF")
    End Sub

    Private Function Claves(ByVal peticiones As FormPeticionesInternet) As List(Of Integer)
        ' Keys in grid order, used to check which requests remain listed after an action.
        Return peticiones.DataGridView2.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CInt(r.Cells("CLAVEUNICA").Value)).ToList()
    End Function

    Private Function Colegio(ByVal campo As String, ByVal clave As Integer) As Object
        ' campo is concatenated into the SQL, so it may be a subquery, as the approval test uses
        ' to read the case's MATERIA.
        Return Servidor("SELECT " & campo & " FROM CABOGADOS.dbo.FPETICIONNIESINTERNET WHERE CLAVEUNICA = @v", clave)
    End Function

    ''' <summary>Answers the questions: the matter asked first, then Yes to the confirmation.</summary>
    Private Sub Responder(ByVal f As Form)
        ' Index 1 is the choice whose result the approval test checks as MATERIA "P+5".
        If TypeOf f Is FormPreguntaAcepta Then CType(f, FormPreguntaAcepta).RadioMareria.SelectedIndex = 1
        If TypeOf f Is FormPreguntaDeniega Then CType(f, FormPreguntaDeniega).Textcausadenegacion.Text = "PETICION DUPLICADA"
        ' FormPregunta is the final Yes/No confirmation, and other question forms are accepted
        ' with OK. Setting DialogResult closes the modal form.
        f.DialogResult = If(TypeOf f Is FormPregunta, DialogResult.Yes, DialogResult.OK)
    End Sub

    <Fact>
    Public Sub Aprobar_da_el_NIE_y_muestra_su_PDF()
        Dim peticiones As FormPeticionesInternet = Peticion(3)
        Dim antes As List(Of Integer) = Claves(peticiones)
        ' A click on a column's title opens no request.
        GetType(FormPeticionesInternet).GetMethod("DataGridView2_CellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(peticiones, {peticiones.DataGridView2, New DataGridViewCellEventArgs(0, -1)})

        Dim dialogos As List(Of Form) = ConDialogos(Sub() peticiones.Aprobar.PerformClick(), AddressOf Responder)

        ' The approval asks for the matter first and then for confirmation, in this order.
        Assert.Equal({GetType(FormPreguntaAcepta), GetType(FormPregunta)}, dialogos.Select(Function(f) f.GetType()))
        Assert.Equal("A", Colegio("APROBADODENEGADO", 3))
        Assert.Equal("P+5", Colegio("(SELECT MATERIA FROM CABOGADOS3.dbo.FASIGNA F WHERE F.REGISTRO = FPETICIONNIESINTERNET.REGISTRO)", 3))
        Assert.True(peticiones.Visor1.PdfViewer1.PageCount > 0)
        ' Only the approved request (3) drops out of the list, and the others keep their order.
        Assert.Equal(antes.Where(Function(c) c <> 3), Claves(peticiones))
        ' The boxes show the request now current (4), not another one (5, under Mono).
        Assert.Equal(CStr(peticiones.DataGridView2.CurrentRow.Cells("DEFENDIDOAPE1").Value), peticiones.Txtape1.Text)
        ' Request 5's assistance was given NIE 03260000003: approving it fills that case in, as MelviNex does.
        Elegir(peticiones, 5)
        ConDialogos(Sub() peticiones.Aprobar.PerformClick(), AddressOf Responder)
        ' Request 5 now carries the NIE of its assistance instead of a new one. The case is filled
        ' with the requester's surname.
        Assert.Equal("03260000003", Colegio("REGISTRO", 5))
        Assert.Equal("MORA", Servidor("SELECT DEFENDIDOAPE1 FROM FASIGNA WHERE REGISTRO = @v", "03260000003"))
        peticiones.Close()
    End Sub

    <Fact>
    Public Sub El_historico_lista_las_peticiones_de_las_fechas()
        Entrar().BtnPeticiones.PerformClick()
        Dim peticiones As FormPeticionesInternet = My.Forms.FormPeticionesInternet
        ' SimpleButton1 reloads the grid with the requests dated within this range. The seeded
        ' data has four of them.
        peticiones.DateTimedesde.Value = New Date(2026, 12, 2)
        peticiones.DateTimehasta.Value = New Date(2026, 12, 31)

        peticiones.SimpleButton1.PerformClick()

        Assert.Equal(4, peticiones.DataGridView2.Rows.Count)
        peticiones.Close()
    End Sub

    <Fact>
    Public Sub Denegar_guarda_la_causa()
        Dim peticiones As FormPeticionesInternet = Peticion(4)

        ConDialogos(Sub() peticiones.Denegar.PerformClick(), AddressOf Responder)

        Assert.Equal("D", Colegio("APROBADODENEGADO", 4))
        Assert.Equal("PETICION DUPLICADA", Colegio("CAUSADENEGACION", 4))
        ' A denied request leaves the list, and Aprobar stays enabled for the next request.
        Assert.DoesNotContain(4, Claves(peticiones))
        Assert.True(peticiones.Aprobar.Enabled)
        peticiones.Close()
    End Sub

    <Fact>
    Public Sub Aplicar_sin_cambios_no_envia_nada_ni_lo_de_la_peticion_anterior()
        Entrar()
        ' Request 2 with no authorisation recorded: the rest of its row still loads.
        Servidor("UPDATE CABOGADOS.dbo.FPETICIONNIESINTERNET SET AUTORIZACION = NULL WHERE CLAVEUNICA = @v", 2)
        Dim peticiones As FormPeticionesInternet = Peticion(1)
        ' A change to request 1 that is left unapplied when request 2 is selected must not be sent
        ' for request 2.
        peticiones.txtnig.Text = "1100443P20260000123"
        Elegir(peticiones, 2)

        ' With no authorisation, txtautos shows the empty mask and Checkaut is cleared.
        Assert.Equal("_____,__/____", peticiones.txtautos.Text)
        Assert.Equal(1, peticiones.sexo.SelectedIndex)
        Assert.False(peticiones.Checkaut.Checked)
        ' No window at all means Aplicar sent nothing and reported nothing.
        Assert.Empty(ConDialogos(Sub() peticiones.Aplicar.PerformClick()))
        peticiones.Close()
    End Sub

    <Fact>
    Public Sub Aplicar_cambia_el_codigo_postal_y_rechaza_un_tribunal_que_no_existe()
        Dim peticiones As FormPeticionesInternet = Peticion(1)
        peticiones.Tribunal.Text = "X99"
        peticiones.txtcp.Text = "11300"

        ' Aplicar reports each field it handles. The unknown tribunal gives an error and the
        ' server keeps 901, while the postcode is saved and reported as changed.
        Dim avisos As List(Of Form) = ConDialogos(Sub() peticiones.Aplicar.PerformClick())

        Assert.Equal({"Dato ERRONEO - No Cambiado", "Dato Cambiado"}, avisos.Select(AddressOf Mensaje))
        ' Saving the postcode also fills in the town, the code label and MUNICIPIOINE from it.
        Assert.Equal("LA LINEA DE LA CONCEPCION", peticiones.txtpobla.Text)
        Assert.Equal("11", peticiones.LblCodigoINE.Text)
        Assert.Equal("11300", Colegio("DEFENDIDOCP", 1))
        Assert.Equal("11022", Colegio("MUNICIPIOINE", 1))
        Assert.Equal("G", peticiones.REgEco.Text)
        Assert.Equal("901", Colegio("TRIBUNAL", 1))
        peticiones.Close()
    End Sub
End Class
