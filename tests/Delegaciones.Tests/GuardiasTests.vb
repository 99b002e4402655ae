Imports Delegacionesv2

''' <summary>
''' Duty assistances declared on the internet, approved or denied in FormGuardias.
''' </summary>
Public Class GuardiasTests
    ''' <summary>
    ''' Opens FormGuardias and makes current the FECHAASISTENCIA cell of the DataGridView2 row whose
    ''' CLAVEUNICA equals clave. First throws if no row has that key. The form is returned open.
    ''' </summary>
    Private Function Asistencia(ByVal clave As Integer) As FormGuardias
        Entrar().BtnGuardias.PerformClick()
        Dim guardias As FormGuardias = My.Forms.FormGuardias
        Dim tabla As DataGridView = guardias.DataGridView2
        tabla.CurrentCell = tabla.Rows.Cast(Of DataGridViewRow)().First(Function(r) CInt(r.Cells("CLAVEUNICA").Value) = clave).Cells("FECHAASISTENCIA")
        Return guardias
    End Function

    <Fact>
    Public Sub El_historico_lista_las_asistencias_de_las_fechas_con_su_detalle()
        Entrar().BtnGuardias.PerformClick()
        Dim guardias As FormGuardias = My.Forms.FormGuardias
        ' From 9 to 31 December 2026 the history must list three assistances, with the detail
        ' grid's claveunica column hidden.
        guardias.DateTimedesde.Value = New Date(2026, 12, 9)
        guardias.DateTimehasta.Value = New Date(2026, 12, 31)

        guardias.Histo.PerformClick()

        Assert.Equal(3, guardias.DataGridView2.Rows.Count)
        Assert.False(guardias.DataGridView1.Columns("claveunica").Visible)
        ' A range with no assistances must empty both grids. Aprobar is then clicked with nothing
        ' listed and only has to return without throwing.
        guardias.DateTimedesde.Value = New Date(2020, 1, 1)
        guardias.DateTimehasta.Value = New Date(2020, 1, 31)
        guardias.Histo.PerformClick()
        Assert.Equal(0, guardias.DataGridView2.Rows.Count)
        Assert.Empty(guardias.DataGridView1.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow))
        guardias.Aprobar.PerformClick()
        guardias.Close()
    End Sub

    <Fact>
    Public Sub Aprobar_la_asistencia_la_quita_de_las_pendientes()
        Entrar()
        ' Gives assistance 3 a detail row before the form loads, so the empty detail checked at
        ' the end tells assistance 2 apart from 3.
        Servidor("INSERT INTO CABOGADOS.dbo.FASISTENCIASINTERNETDETALLE (FASISTENCIASINTERNET, APELLIDO1) VALUES (@v, 'LOPEZ')", 3)
        Dim guardias As FormGuardias = Asistencia(1)
        Dim filas As Integer = guardias.DataGridView2.Rows.Count

        ' Every dialog is answered Yes; exactly one, a FormPregunta, must appear.
        Dim preguntas As List(Of Form) = ConDialogos(Sub() guardias.Aprobar.PerformClick(), Sub(f) f.DialogResult = DialogResult.Yes)

        Assert.IsType(Of FormPregunta)(Assert.Single(preguntas))
        Assert.Equal("A", Servidor("SELECT APROBADODENEGADO FROM CABOGADOS.dbo.FASISTENCIASINTERNET WHERE CLAVEUNICA = @v", 1))
        Assert.Equal(filas - 1, guardias.DataGridView2.Rows.Count)
        Assert.DoesNotContain(guardias.DataGridView2.Rows.Cast(Of DataGridViewRow)(), Function(r) CInt(r.Cells("CLAVEUNICA").Value) = 1)
        ' The detail is that of the assistance now current (2, nobody), not of 3.
        Assert.Equal(2, CInt(guardias.DataGridView2.CurrentRow.Cells("CLAVEUNICA").Value))
        Assert.Empty(guardias.DataGridView1.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow))
        guardias.Close()
    End Sub

    <Fact>
    Public Sub Denegar_la_asistencia_avisa_al_letrado_de_la_causa()
        Dim guardias As FormGuardias = Asistencia(3)
        ' Cancelling the first question must leave Aprobar enabled.
        ConDialogos(Sub() guardias.Denegar.PerformClick(), Sub(f) f.DialogResult = DialogResult.Cancel)
        Assert.True(guardias.Aprobar.Enabled)

        ConDialogos(Sub() guardias.Denegar.PerformClick(),
                    Sub(f)
                        ' The reason goes into FormPreguntaDeniega, closed with OK; FormPregunta
                        ' is answered Yes.
                        If TypeOf f Is FormPreguntaDeniega Then CType(f, FormPreguntaDeniega).Textcausadenegacion.Text = "FUERA DE GUARDIA"
                        f.DialogResult = If(TypeOf f Is FormPregunta, DialogResult.Yes, DialogResult.OK)
                    End Sub)

        Assert.Equal("D", Servidor("SELECT APROBADODENEGADO FROM CABOGADOS.dbo.FASISTENCIASINTERNET WHERE CLAVEUNICA = @v", 3))
        ' A grid bound to a DataTable shows its DefaultView, which leaves out deleted rows, so the
        ' check covers what the grid lists.
        Assert.DoesNotContain(CType(guardias.DataGridView2.DataSource, DataTable).DefaultView.Cast(Of DataRowView)(), Function(r) CInt(r("CLAVEUNICA")) = 3)
        ' The lawyer's outgoing message is found by a pattern built from the key, 'Asistencia 3%'
        ' for 3, and must carry the reason.
        Assert.Contains("FUERA DE GUARDIA", CStr(Servidor("SELECT TEXTO FROM CABOGADOS.dbo.MENSAJESSALIDA WHERE DESTINO = 'pruiz@example.org' AND TEXTO LIKE 'Asistencia ' + CAST(@v AS varchar(10)) + '%'", 3)))
        guardias.Close()
    End Sub
End Class
