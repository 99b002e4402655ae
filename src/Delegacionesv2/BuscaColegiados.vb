' Lets the user search for members through the Delegaciones web service and pick one for
' FormContColegiados. On load, the form copies the current user's identifier and delegation into
' labels. The search button then fetches a client certificate for that identifier, attaches it to
' the service and queries with the text box contents. A single result goes straight to
' FormContColegiados and the public fields cif, codigcoleg and nomcoleg, and the form closes.
' Several results appear in a grid, and clicking a cell makes the choice.
Imports System.Security.Cryptography.X509Certificates

Namespace Delegacionesv2
Public Class BuscaColegiados
    Public cif As String
    Public codigcoleg As String
    Public nomcoleg As String
    Private Sub BtnNuevoReg_Click(sender As Object, e As EventArgs) Handles BtnNuevoReg.Click
        Dim serv_busqueda_colegiado As New ServDelegaciones.Delegaciones
        Dim cercertificado As New connabog
        Dim dsbusquedacoelgido As New DataSet

        ' Any exception, whether from loading the certificate or from the service call, shows the
        ' same message and leaves the grid unchanged.
        Try
            Dim certificado0 As X509Certificate2
            certificado0 = cercertificado.certificado(lbldniper.Text)
            serv_busqueda_colegiado.ClientCertificates.Add(certificado0)
            dsbusquedacoelgido = serv_busqueda_colegiado.colegiadosbusca(TextBox1.Text)
        Catch Exp As Exception
            MsgBox("Error Certificado")
            Exit Sub
        End Try


        If dsbusquedacoelgido.Tables(0).Rows.Count > 0 Then
            ' One match fills the caller and closes without showing the grid. Several matches go
            ' to the grid, and none leaves the form open with the list emptied.
            If dsbusquedacoelgido.Tables(0).Rows.Count = 1 Then
                FormContColegiados.Parent = Parent
                FormContColegiados.Letrado.Text = CStr(dsbusquedacoelgido.Tables(0).Rows(0).Item("codigo"))
                FormContColegiados.Textletrado.Text = CStr(dsbusquedacoelgido.Tables(0).Rows(0).Item("nombre"))
                cif = CStr(dsbusquedacoelgido.Tables(0).Rows(0).Item("CIF"))
                codigcoleg = CStr(dsbusquedacoelgido.Tables(0).Rows(0).Item("codigo"))
                nomcoleg = CStr(dsbusquedacoelgido.Tables(0).Rows(0).Item("nombre"))
                ' The caller copies the labels, as the grid path fills them.
                ncoleg.Text = codigcoleg
                nombre.Text = nomcoleg
                Me.Close()
            Else
                DataGridView1.Visible = True
                DataGridView1.DataSource = dsbusquedacoelgido.Tables(0)

            End If
        Else
            ' When there are no rows, binding the empty table clears any earlier results from the
            ' grid.
            DataGridView1.DataSource = dsbusquedacoelgido.Tables(0)
        End If
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' The cell indexes assume the returned table has codigo, nombre and CIF in columns 0, 1
        ' and 2. A single click fills the labels and FormContColegiados but leaves the public
        ' fields unchanged.
        cifcoleg.Text = DataGridView1.CurrentRow.Cells(2).Value
        ncoleg.Text = DataGridView1.CurrentRow.Cells(0).Value
        nombre.Text = DataGridView1.CurrentRow.Cells(1).Value
        FormbusquedaNIE.Parent = Parent
        FormContColegiados.Letrado.Text = DataGridView1.CurrentRow.Cells(0).Value
        FormContColegiados.Letrado.Refresh()
        FormContColegiados.Textletrado.Text = DataGridView1.CurrentRow.Cells(1).Value
        FormContColegiados.Textletrado.Refresh()
        Me.Close()

    End Sub

    Private Sub DataGridView1_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentDoubleClick
        ' A double click fills the public fields, which a caller reads after the form closes,
        ' instead of the labels.
        cif = DataGridView1.CurrentRow.Cells(2).Value
        codigcoleg = DataGridView1.CurrentRow.Cells(0).Value
        nomcoleg = DataGridView1.CurrentRow.Cells(1).Value
        FormbusquedaNIE.Parent = Parent
        FormContColegiados.Letrado.Text = DataGridView1.CurrentRow.Cells(0).Value
        FormContColegiados.Letrado.Refresh()
        FormContColegiados.Textletrado.Text = DataGridView1.CurrentRow.Cells(1).Value
        FormContColegiados.Textletrado.Refresh()
        Me.Close()


    End Sub

    ''' <summary>
    ''' This must run before a search, because the certificate lookup uses the identifier copied
    ''' into lbldniper here.
    ''' </summary>
    Private Sub BuscaColegiados_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbldniper.Text = DelegacionesUSer.DNIUsusaio
        lbldeleg.Text = DelegacionesUSer.NumDelegacion
    End Sub
End Class
End Namespace
