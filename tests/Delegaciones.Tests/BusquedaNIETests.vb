Imports System.Data.SqlClient
Imports System.IO
Imports Delegacionesv2

''' <summary>
''' An existing NIE, found in FormbusquedaNIE and opened in FormAsignaNIEBusqueda.
''' </summary>
Public Class BusquedaNIETests
    ''' <summary>
    ''' Opens FormbusquedaNIE from the start form, searches for the registration number and works on
    ''' the FormAsignaNIEBusqueda passed to the ConDialogos handler. alAbrir runs inside that
    ''' handler, so every edit and click a test makes happens while the NIE form is open. The
    ''' CtSkinetButtonRound1 click must yield no dialogs before alAbrir is called.
    ''' </summary>
    Private Sub Abrir(ByVal registro As String, ByVal alAbrir As Action(Of FormAsignaNIEBusqueda))
        Entrar().BtnBusquedaNIE.PerformClick()
        Dim busqueda As FormbusquedaNIE = My.Forms.FormbusquedaNIE
        busqueda.TextBox1.Text = registro
        ConDialogos(Sub() busqueda.Button1.PerformClick(),
                    Sub(f)
                        Dim nie As FormAsignaNIEBusqueda = CType(f, FormAsignaNIEBusqueda)
                        Assert.Empty(ConDialogos(Sub() nie.CtSkinetButtonRound1.PerformClick()))
                        alAbrir(nie)
                    End Sub)
        busqueda.Close()
    End Sub

    <Fact>
    Public Sub Cambiar_el_apellido_lo_actualiza_en_el_colegio()
        Dim avisos As New List(Of Form)
        ' The regime as MelviNex's Alta de NIE stores it when unknown.
        ActualizarTablas(Entrar())
        ' Sets the regime on the server before the form reads the record; the last assertion
        ' expects 'D' unchanged, so saving must not overwrite it.
        Servidor("UPDATE FASIGNA SET REGIMENECONOMICO = 'D' WHERE REGISTRO = @v", "03260000002")
        Abrir("03260000002", Sub(nie)
                                 ' Text set from code leaves a TextBox's Modified flag False, so
                                 ' it is set by hand, between focus moving into Txtape1 and out to
                                 ' txtape2.
                                 nie.Txtape1.Focus()
                                 nie.Txtape1.Text = "LOBO"
                                 nie.Txtape1.Modified = True
                                 nie.TextObservaPDF.Text = "NOTA"
                                 nie.txtmovil.Text = "600111222"
                                 nie.txtemail.Text = "maria@example.org"
                                 nie.txtape2.Focus()
                                 avisos = ConDialogos(Sub() nie.BtnNuevoReg.PerformClick())
                             End Sub)

        Assert.Equal("Registro Actualizado", Mensaje(Assert.Single(avisos)))
        ' Reads the row straight from SQL Server, so the checks see what the save wrote, not what
        ' the form shows.
        Using cn As New SqlConnection(My.MySettings.Default.CABOGADOS3ConnectionString),
              cmd As New SqlCommand("SELECT DEFENDIDOAPE1, DEFENDIDO, OBSERVA, DEFENDIDOMOVIL, DEFENEMAIL, NUMEROPROC, DEFENDIDOD, PISO, REGIMENECONOMICO FROM FASIGNA WHERE REGISTRO = '03260000002'", cn)
            cn.Open()
            Using r As SqlDataReader = cmd.ExecuteReader()
                r.Read()
                Assert.Equal("LOBO", r.GetString(0))
                Assert.StartsWith("LOBO", r.GetString(1))
                Assert.Equal("NOTA", r.GetString(2))
                ' The untouched columns keep their values, PISO stays NULL and the regime stays
                ' 'D'; the arrays are compared element by element, DBNull included.
                Assert.Equal(New Object() {"600111222", "maria@example.org", "45/2026", "AV ESPAÑA 10", DBNull.Value, "D"}, {r(3), r(4), r(5), r(6), r(7), r(8)})
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub El_NIE_reservado_sin_datos_se_abre_y_se_completa()
        Dim avisos As New List(Of Form)
        Abrir("03260000003", Sub(nie)
                                 nie.Txtape1.Text = "SOTO"
                                 nie.Txtape1.Modified = True
                                 avisos = ConDialogos(Sub() nie.BtnNuevoReg.PerformClick())
                             End Sub)

        Assert.Equal("Registro Actualizado", Mensaje(Assert.Single(avisos)))
        Assert.Equal("SOTO", Servidor("SELECT DEFENDIDOAPE1 FROM FASIGNA WHERE REGISTRO = @v", "03260000003"))
    End Sub

    <Fact>
    Public Sub Un_documento_del_NIE_se_descarga_del_colegio()
        Dim fichero As String = "c:\delegaciones\tmp1.pdf"
        ' Deleting the target first means the byte comparison can only pass if the click writes
        ' the file anew.
        File.Delete(fichero)
        Dim documentos As Integer
        Abrir("03260000002", Sub(nie)
                                 Dim tabla As DataGridView = nie.DataGridView1
                                 documentos = tabla.Rows.Count
                                 tabla.CurrentCell = tabla.Rows(0).Cells("ARCHIVO")
                                 ' DataGridView raises CellContentClick only from its protected
                                 ' OnCellContentClick, so it is called by reflection for column
                                 ' ARCHIVO of row 0.
                                 GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                                     Invoke(tabla, {New DataGridViewCellEventArgs(tabla.CurrentCell.ColumnIndex, 0)})
                             End Sub)

        Assert.Equal(1, documentos)
        Assert.Equal(New ServDelegaciones.Delegaciones().bajarfichero("E2026000003.pdf"), File.ReadAllBytes(fichero))
    End Sub

    <Fact>
    Public Sub El_representante_que_consta_se_muestra_y_no_se_anade_otro()
        ' dni and parentesco start as Nothing and anadir as True, so the assertions fail if the
        ' PedirDatos handler never ran.
        Dim dni As String = Nothing, parentesco As Object = Nothing, anadir As Boolean = True
        ActualizarTablas(Entrar())
        Abrir("03260000001", Sub(nie) ConDialogos(Sub() nie.Button2.PerformClick(),
                                                  Sub(f)
                                                      dni = CType(f, PedirDatos).DNI.Text
                                                      parentesco = CType(f, PedirDatos).Comarentt.SelectedValue
                                                      anadir = CType(f, PedirDatos).Button1.Enabled
                                                  End Sub))

        Assert.Equal("88888888Y", dni)
        Assert.Equal("P", parentesco)
        Assert.False(anadir)
    End Sub
End Class
