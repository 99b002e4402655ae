' Lets the user pick a locality from the FMPPOB table and pushes the chosen one into
' FormAsignaNIE. Load fills the grid with every code and description, sorted by description. A
' click or double-click on a row copies its code and name into the target form. It then runs a
' second query for that code to fill the municipality labels, and a third keyed on the code's
' first two characters to fill the province box. The chosen values are also kept in public fields.
Imports System.Data
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Namespace Delegacionesv2
Public Class buscaCP
    ''' <summary>
    ''' Filled by the grid handlers; prov first gets the locality's POB_DES and is replaced by the
    ''' province description only when the two-character lookup finds a row.
    ''' </summary>
    Public nombrelocal, codigocp, prov, codigoineb, muni As Object
    Private Sub buscaCP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim conn As New connabog
        Dim sqlt As String = ""
        sqlt = "Select POB_COD,POB_DES FROM FMPPOB order by POB_DES"
        Dim datasett As DataSet = conn.createdatasetdeleg(sqlt)
        DataGridView1.DataSource = datasett.Tables(0)
        ' Widths assume the two columns come in SELECT order: code first, description second.
        DataGridView1.Columns(0).Width = 75
        DataGridView1.Columns(1).Width = 300
        DataGridView1.Refresh()
    End Sub

    Private Sub DataGridView1_Click(sender As Object, e As EventArgs) Handles DataGridView1.Click
        Try
            FormAsignaNIE.Parent = Me.Parent
            codigocp = DataGridView1.CurrentRow.Cells(0).Value
            Me.Close()
            nombrelocal = DataGridView1.CurrentRow.Cells(1).Value
            FormAsignaNIE.txtcp.Text = codigocp
            FormAsignaNIE.txtcp.Refresh()
            FormAsignaNIE.txtpobla.Text = nombrelocal
            FormAsignaNIE.txtpobla.Refresh()
            ' Quotes in the code are doubled so the literal stays closed, e.g. O'X becomes O''X.
            Dim sqlmun As String = "Select POB_DES,CODIGOINE,CODPROV from FMPPOB  where pob_cod='" & Replace(Convert.ToString(codigocp), "'", "''") & "'"
            Dim datasetmun As DataSet
            Dim connmun As New connabog
            datasetmun = connmun.createdatasetdeleg(sqlmun)
            If datasetmun.Tables(0).Rows.Count > 0 Then
                prov = datasetmun.Tables(0).Rows(0).Item(0)
                ' Errors from here on are swallowed, so whatever was already written to the target
                ' form stays.
                Try
                    If datasetmun.Tables(0).Rows.Count > 0 Then
                        FormAsignaNIE.txtpobla.Text = datasetmun.Tables(0).Rows(0).Item(0)
                        ' CODIGOINE goes to LblMunicipio and codigoineb, and CODPROV goes to
                        ' LblCodigoINE and muni, exactly as the label names stand.
                        FormAsignaNIE.LblMunicipio.Text = datasetmun.Tables(0).Rows(0).Item("CODIGOINE")
                        codigoineb = datasetmun.Tables(0).Rows(0).Item("CODIGOINE")
                        FormAsignaNIE.LblCodigoINE.Text = datasetmun.Tables(0).Rows(0).Item("CODPROV")
                        muni = datasetmun.Tables(0).Rows(0).Item("CODPROV")
                        ' The province row is the locality row whose code equals the first two
                        ' characters, e.g. 11500 looks up 11; Left returns the whole string when
                        ' it is shorter.
                        Dim sql2 As String = "Select POB_DES,CODIGOINE,CODPROV from FMPPOB where pob_cod='" + Strings.Left(codigocp, 2) + "'"
                        Dim dataset2 As DataSet = connmun.createdatasetdeleg(sql2)
                        If dataset2.Tables(0).Rows.Count > 0 Then
                            prov = dataset2.Tables(0).Rows(0).Item(0)
                            FormAsignaNIE.txtprovi.Text = prov
                            FormAsignaNIE.txtprovi.Refresh()
                        End If
                    End If
                Catch ex As Exception
                End Try
            End If
            Me.Close()
        Catch ex As Exception
            ' Any failure, such as no current row, just closes the picker without reporting
            ' anything.
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same steps as the click handler, so a change to one must be mirrored here.
    ''' </summary>
    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        Try
            FormAsignaNIE.Parent = Me.Parent
            codigocp = DataGridView1.CurrentRow.Cells(0).Value
            Me.Close()
            nombrelocal = DataGridView1.CurrentRow.Cells(1).Value
            FormAsignaNIE.txtcp.Text = codigocp
            FormAsignaNIE.txtcp.Refresh()
            FormAsignaNIE.txtpobla.Text = nombrelocal
            FormAsignaNIE.txtpobla.Refresh()
            Dim sqlmun As String = "Select POB_DES,CODIGOINE,CODPROV from FMPPOB  where pob_cod='" & Replace(Convert.ToString(codigocp), "'", "''") & "'"
            Dim datasetmun As DataSet
            Dim connmun As New connabog
            datasetmun = connmun.createdatasetdeleg(sqlmun)
            If datasetmun.Tables(0).Rows.Count > 0 Then
                prov = datasetmun.Tables(0).Rows(0).Item(0)
                Try
                    If datasetmun.Tables(0).Rows.Count > 0 Then
                        FormAsignaNIE.txtpobla.Text = datasetmun.Tables(0).Rows(0).Item(0)
                        FormAsignaNIE.LblMunicipio.Text = datasetmun.Tables(0).Rows(0).Item("CODIGOINE")
                        codigoineb = datasetmun.Tables(0).Rows(0).Item("CODIGOINE")
                        FormAsignaNIE.LblCodigoINE.Text = datasetmun.Tables(0).Rows(0).Item("CODPROV")
                        muni = datasetmun.Tables(0).Rows(0).Item("CODPROV")
                        Dim sql2 As String = "Select POB_DES,CODIGOINE,CODPROV from FMPPOB where pob_cod='" + Strings.Left(codigocp, 2) + "'"
                        Dim dataset2 As DataSet = connmun.createdatasetdeleg(sql2)
                        If dataset2.Tables(0).Rows.Count > 0 Then
                            prov = dataset2.Tables(0).Rows(0).Item(0)
                            FormAsignaNIE.txtprovi.Text = prov
                            FormAsignaNIE.txtprovi.Refresh()
                        End If
                    End If
                Catch ex As Exception
                End Try
            End If
            Me.Close()
        Catch ex As Exception
            Me.Close()
        End Try
    End Sub
End Class
End Namespace
