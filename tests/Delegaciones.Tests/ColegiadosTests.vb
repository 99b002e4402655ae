Imports Delegacionesv2

''' <summary>
''' Looking up a lawyer by name from FormContColegiados (BuscaColegiados); scanning and registering
''' a lawyer's contract there.
''' </summary>
Public Class ColegiadosTests
    ''' <summary>
    ''' Opens FormContColegiados and clicks Buttonjuzga. In the BuscaColegiados that opens, it types
    ''' texto and runs the search with BtnNuevoReg. alListar gets the results grid while that window
    ''' is still open. The lawyer's window is returned open, and each caller closes it.
    ''' </summary>
    Private Function Buscar(ByVal texto As String, Optional ByVal alListar As Action(Of DataGridView) = Nothing) As FormContColegiados
        Entrar().BtnColegiados.PerformClick()
        Dim colegiados As FormContColegiados = My.Forms.FormContColegiados
        ConDialogos(Sub() colegiados.Buttonjuzga.PerformClick(),
                    Sub(f)
                        Dim busca As BuscaColegiados = CType(f, BuscaColegiados)
                        busca.TextBox1.Text = texto
                        busca.BtnNuevoReg.PerformClick()
                        If alListar IsNot Nothing Then alListar(busca.DataGridView1)
                    End Sub)
        Return colegiados
    End Function

    <Fact>
    Public Sub Varios_letrados_se_listan_y_el_elegido_pasa_a_la_pantalla()
        Dim listados As Integer
        Dim colegiados As FormContColegiados = Buscar("", Sub(tabla)
                                                             ' Rows are counted without the grid's new-row
                                                             ' placeholder.
                                                             listados = tabla.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow)
                                                             ' Makes column 1 of the row coded 102 current and
                                                             ' raises CellContentClick through the protected
                                                             ' OnCellContentClick, which has no public
                                                             ' counterpart.
                                                             tabla.CurrentCell = tabla.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = "102").Cells(1)
                                                             GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                                                                 Invoke(tabla, {New DataGridViewCellEventArgs(1, tabla.CurrentCell.RowIndex)})
                                                         End Sub)

        Assert.Equal(3, listados)
        Assert.Equal("102", colegiados.Letrado.Text)
        Assert.Equal("MARTIN DIAZ, LUCIA", colegiados.Textletrado.Text)
        colegiados.Close()
    End Sub

    <Fact>
    Public Sub Una_busqueda_sin_coincidencias_vacia_la_lista()
        ' Starts at -1, so the zero asserted below can only come from the handler.
        Dim filas As Integer = -1
        Buscar("", Sub(tabla)
                       ' FindForm gives the BuscaColegiados hosting the grid, so a second search,
                       ' matching no lawyer, runs in the same window.
                       Dim busca As BuscaColegiados = CType(tabla.FindForm(), BuscaColegiados)
                       busca.TextBox1.Text = "NADIE"
                       busca.BtnNuevoReg.PerformClick()
                       filas = tabla.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow)
                   End Sub).Close()

        Assert.Equal(0, filas)
    End Sub

    <Fact>
    Public Sub Un_solo_letrado_pasa_sin_lista()
        ' No handler is given: with one match the code and name must reach the lawyer's window
        ' without any list being handled.
        Dim colegiados As FormContColegiados = Buscar("RUIZ")

        Assert.Equal("103", colegiados.Letrado.Text)
        Assert.Equal("RUIZ MORENO, PEDRO", colegiados.Textletrado.Text)
        colegiados.Close()
    End Sub

    <Fact>
    Public Sub El_contrato_escaneado_se_ve_y_registrarlo_se_detiene_en_la_licencia_de_ABCpdf()
        Entrar().BtnColegiados.PerformClick()
        Dim colegiados As FormContColegiados = My.Forms.FormContColegiados
        colegiados.Letrado.Text = "101"
        ' BarButtonItem1 scans into the file named in txtFichero; registering with BarButtonItem4
        ' must throw while leaving the register number empty and the file name unchanged.
        colegiados.BarButtonItem1.PerformClick()
        Dim escaneado As String = colegiados.txtFichero.Text

        Assert.Equal(2, colegiados.PdfViewer1.PageCount)
        Assert.Throws(Of ComponentModel.LicenseException)(Sub() colegiados.BarButtonItem4.PerformClick())
        Assert.Equal("", colegiados.txtNumeroRegistro.Text)
        Assert.Equal(escaneado, colegiados.txtFichero.Text)
        colegiados.Close()
    End Sub
End Class
