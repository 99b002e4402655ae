' Lets the user pick a court from FTRIBUNA and writes its code into FormAsignaNIE. Load lists
' courts whose name contains the Partido text, and Button1 drops that filter; both keep only
' CIVILPENAL values P, G, E or C. A double-click copies the chosen row's code back to the target
' form.
Imports System.Data
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPdfViewer
Imports Vintasoft.Twain
Namespace Delegacionesv2
Public Class buscaJuzgado7
    Public nombre, codigo As Object
    Private Sub buscaJuzgado7_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim conn As New connabog
        Dim partidor = Partido.Text.Trim()
        ' The text is matched as a substring, so PTO STA MARIA is swapped for PUERTO to find names
        ' containing that word.
        If partidor = "PTO STA MARIA" Then partidor = "PUERTO"
        Dim sqlt As String = "Select codigo,nombre FROM FTRIBUNA where nombre like '%" + partidor.Replace("'", "''") + "%' and (CIVILPENAL='P' or CIVILPENAL='G'  or CIVILPENAL='E' or CIVILPENAL='C') "
        Dim datasett As DataSet = conn.createdatasetdeleg(sqlt)
        DataGridView1.DataSource = datasett.Tables(0)
        DataGridView1.Columns(0).Width = 75
        DataGridView1.Columns(1).Width = 300
        DataGridView1.Refresh()
    End Sub
    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        ' Without a selected row there is nothing to copy, so the double-click is ignored.
        If DataGridView1.CurrentRow Is Nothing Then Return
        FormAsignaNIE.Parent = Me.Parent
        codigo = DataGridView1.CurrentRow.Cells(0).Value
        Me.Close()
        nombre = DataGridView1.CurrentRow.Cells(1).Value
        FormAsignaNIE.Texttribu.Text = codigo
        FormAsignaNIE.Tribunal.Refresh()
        FormAsignaNIE.Tribunal.Refresh()
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim conn As New connabog

        ' Same query as Load minus the name filter, listing every court of those types.
        Dim sqlt As String = "Select codigo,nombre FROM FTRIBUNA where  (CIVILPENAL='P' or CIVILPENAL='G'  or CIVILPENAL='E' or CIVILPENAL='C') "
        Dim datasett As DataSet = conn.createdatasetdeleg(sqlt)
        DataGridView1.DataSource = datasett.Tables(0)
        DataGridView1.Columns(0).Width = 75
        DataGridView1.Columns(1).Width = 300
        DataGridView1.Refresh()
    End Sub
End Class
End Namespace
