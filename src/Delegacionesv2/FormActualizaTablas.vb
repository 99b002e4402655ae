' Refreshes nine reference tables in a database reached through OleDb with data fetched from a
' remote service, driven by one button click. The click handler attaches a certificate chosen by
' the text of lbldniper to the service client. It then walks a fixed list of table keys in order,
' fetching each table as a DataSet through ActualizaTablas. When a fetch returns rows, borrartabla
' empties the matching table and addregistros inserts the fetched rows one by one. The three
' methods share only the key strings (such as "FCIVIL"), and each key must map to a branch in both
' helpers. ProgressBar1 shows which table stage is running, ProgressBar2 shows the row position
' within the current table, and every failure is gathered into one summary message.
Imports System.Data.OleDb
Imports System.Security.Cryptography.X509Certificates

Namespace Delegacionesv2
Public Class FormActualizaTablas
    ''' <summary>
    ''' Tables are processed strictly in the order below, each in its own Try, so a failure in one
    ''' table is recorded and the next table still runs. The certificate lookup and the Add call sit
    ''' outside every Try, so an exception there ends the handler before any table is touched and
    ''' before the summary box is shown.
    ''' </summary>
    Private Sub CtSkinetButton1_Click(sender As Object, e As EventArgs) Handles CtSkinetButton1.Click
        Dim dtsdelegaciones As DataSet
        Dim clienteSerDelegaciones As New ServDelegaciones.Delegaciones
        Dim errores As String = ""
        Dim conxiones As New connabog
        ' The certificate is attached once to a single client instance, and all nine
        ' ActualizaTablas calls below reuse that client and certificate.
        Dim certificado As X509Certificate2 = conxiones.certificado(lbldniper.Text)
        clienteSerDelegaciones.ClientCertificates.Add(certificado)
        LblNombreTabla.Visible = True
        LblNombreTabla.Refresh()
        Try
            LblNombre.Visible = True
            LblNombre.Text = "Tipos de Expedientes"
            LblNombre.Refresh()
            ' The key passed here also selects the DELETE in borrartabla and the INSERT in
            ' addregistros. If the result has no table, the Tables(0) access throws, the Catch
            ' records the error, and the existing rows stay in place.
            dtsdelegaciones = clienteSerDelegaciones.ActualizaTablas("EXTTIPO")
            ' Only the first table of the returned DataSet is counted, and it is also the only
            ' table that addregistros reads, so any further tables in the result are ignored.
            LblNRegistros.Text = dtsdelegaciones.Tables(0).Rows.Count.ToString + " Registros en Total"
            LblNRegistros.Visible = True
            LblNRegistros.Refresh()
            ProgressBar1.Visible = True
            ProgressBar1.Refresh()
            ProgressBar1.Value = 0
            ' ProgressBar1 counts table stages rather than rows. Each block resets it to 0 and
            ' then sets its own step number, up to 8, just before deleting.
            ProgressBar1.ValueMax = 8
            ' An empty result skips both the delete and the insert, so a table whose fetch returns
            ' zero rows keeps its current contents instead of being left empty.
            If dtsdelegaciones.Tables(0).Rows.Count > 0 Then
                ProgressBar1.Value = 1
                ' The delete must come before the inserts. If the delete fails, it throws and
                ' addregistros is skipped.
                borrartabla("EXTTIPO")
                addregistros(dtsdelegaciones, "EXTTIPO")
            End If

        Catch ex As Exception
            ' errores gains one line per failed table. Besides fetch and delete errors, it can
            ' hold the "N registros no insertados" message from addregistros, in which case the
            ' delete has already run and only some rows were reloaded.
            errores += "Error en Tipo de Expediente " + ex.Message + vbCrLf
        End Try

        ' Each block from here on repeats the same steps with its own key, label text and step
        ' number. Adding a table means adding a block here plus a matching branch in both
        ' borrartabla and addregistros.
        Try
            LblNombre.Visible = True
            LblNombre.Text = "Tipos de Estado Civil"
            LblNombre.Refresh()
            dtsdelegaciones = clienteSerDelegaciones.ActualizaTablas("FCIVIL")
            LblNRegistros.Text = dtsdelegaciones.Tables(0).Rows.Count.ToString + " Registros en Total"
            LblNRegistros.Refresh()
            ProgressBar1.Visible = True
            ProgressBar1.Refresh()
            ProgressBar1.Value = 0
            ProgressBar1.ValueMax = 8
            If dtsdelegaciones.Tables(0).Rows.Count > 0 Then
                ProgressBar1.Value = 1
                borrartabla("FCIVIL")
                ' Making ProgressBar2 visible here is repeated inside addregistros, which does the
                ' same for every table.
                ProgressBar2.Visible = True
                ProgressBar2.Refresh()
                addregistros(dtsdelegaciones, "FCIVIL")
            End If

        Catch ex As Exception
            errores += "Error en Tipos de Estado Civil " + ex.Message + vbCrLf
        End Try

        Try
            LblNombre.Visible = True
            LblNombre.Text = "Tipos de Parentesco"
            LblNombre.Refresh()
            dtsdelegaciones = clienteSerDelegaciones.ActualizaTablas("FPARENTESCO")
            LblNRegistros.Text = dtsdelegaciones.Tables(0).Rows.Count.ToString + " Registros en Total"
            LblNRegistros.Refresh()
            ProgressBar1.Visible = True
            ProgressBar1.Refresh()
            ProgressBar1.Value = 0
            ProgressBar1.ValueMax = 8
            If dtsdelegaciones.Tables(0).Rows.Count > 0 Then
                ' The step numbers are fixed per block rather than counted, so reordering the
                ' blocks means renumbering them by hand.
                ProgressBar1.Value = 2
                borrartabla("FPARENTESCO")
                addregistros(dtsdelegaciones, "FPARENTESCO")
            End If

        Catch ex As Exception
            errores += "Error en Tipos de Parentesco " + ex.Message + vbCrLf
        End Try
        Try
            LblNombre.Visible = True
            LblNombre.Text = "Tipos de regimen Económico"
            LblNombre.Refresh()
            dtsdelegaciones = clienteSerDelegaciones.ActualizaTablas("FREGIMENECO")
            LblNRegistros.Text = dtsdelegaciones.Tables(0).Rows.Count.ToString + " Registros en Total"
            LblNRegistros.Refresh()
            ProgressBar1.Visible = True
            ProgressBar1.Refresh()
            ProgressBar1.Value = 0
            ProgressBar1.ValueMax = 8
            If dtsdelegaciones.Tables(0).Rows.Count > 0 Then
                ProgressBar1.Value = 3
                borrartabla("FREGIMENECO")
                addregistros(dtsdelegaciones, "FREGIMENECO")
            End If

        Catch ex As Exception
            errores += "Error en Tipos de regimen Económico " + ex.Message + vbCrLf
        End Try
        Try
            LblNombre.Visible = True
            LblNombre.Text = "Tribunales/Juzgados"
            LblNombre.Refresh()
            dtsdelegaciones = clienteSerDelegaciones.ActualizaTablas("FTRIBUNA")
            LblNRegistros.Text = dtsdelegaciones.Tables(0).Rows.Count.ToString + " Registros en Total"
            LblNRegistros.Refresh()
            ProgressBar1.Visible = True
            ProgressBar1.Refresh()
            ProgressBar1.Value = 0
            ProgressBar1.ValueMax = 8
            If dtsdelegaciones.Tables(0).Rows.Count > 0 Then
                ProgressBar1.Value = 4
                borrartabla("FTRIBUNA")
                addregistros(dtsdelegaciones, "FTRIBUNA")
            End If
        Catch ex As Exception
            errores += "Error en Tribunales/Juzgados " + ex.Message + vbCrLf
        End Try
        Try
            LblNombre.Visible = True
            LblNombre.Text = "Tipo Documentos"
            LblNombre.Refresh()
            dtsdelegaciones = clienteSerDelegaciones.ActualizaTablas("TDNI")
            LblNRegistros.Text = dtsdelegaciones.Tables(0).Rows.Count.ToString + " Registros en Total"
            LblNRegistros.Refresh()
            ProgressBar1.Visible = True
            ProgressBar1.Refresh()
            ProgressBar1.Value = 0
            ProgressBar1.ValueMax = 8
            If dtsdelegaciones.Tables(0).Rows.Count > 0 Then
                ProgressBar1.Value = 5
                borrartabla("TDNI")
                addregistros(dtsdelegaciones, "TDNI")
            End If


        Catch ex As Exception
            errores += "Error en Tipo Documentos " + ex.Message + vbCrLf
        End Try

        Try
            LblNombre.Visible = True
            ' Same pattern as the blocks above. The user-visible label text is the only place the
            ' Spanish description of the key appears, and it is reused in the error line below.
            LblNombre.Text = "Códigos Postales / Poblaciones"
            LblNombre.Refresh()
            dtsdelegaciones = clienteSerDelegaciones.ActualizaTablas("FMPPOB")
            LblNRegistros.Text = dtsdelegaciones.Tables(0).Rows.Count.ToString + " Registros en Total"
            LblNRegistros.Refresh()
            ProgressBar1.Visible = True
            ProgressBar1.Refresh()
            ProgressBar1.Value = 0
            ProgressBar1.ValueMax = 8

            If dtsdelegaciones.Tables(0).Rows.Count > 0 Then
                ProgressBar1.Value = 6
                borrartabla("FMPPOB")
                addregistros(dtsdelegaciones, "FMPPOB")
            End If


        Catch ex As Exception
            errores += "Error en Códigos Postales / Poblaciones " + ex.Message + vbCrLf
        End Try

        Try
            LblNombre.Visible = True
            LblNombre.Text = "Tipos de Prestaciones"
            LblNombre.Refresh()
            dtsdelegaciones = clienteSerDelegaciones.ActualizaTablas("FPRESTACIONES")
            LblNRegistros.Text = dtsdelegaciones.Tables(0).Rows.Count.ToString + " Registros en Total"
            LblNRegistros.Refresh()
            ProgressBar1.Visible = True
            ProgressBar1.Refresh()
            ProgressBar1.Value = 0
            ProgressBar1.ValueMax = 8
            If dtsdelegaciones.Tables(0).Rows.Count > 0 Then
                ProgressBar1.Value = 7
                borrartabla("FPRESTACIONES")
                addregistros(dtsdelegaciones, "FPRESTACIONES")
            End If


        Catch ex As Exception
            errores += "Error en Tipos de Prestaciones " + ex.Message + vbCrLf
        End Try
        Try
            LblNombre.Visible = True
            LblNombre.Text = "Tipos de Vias"
            LblNombre.Refresh()
            dtsdelegaciones = clienteSerDelegaciones.ActualizaTablas("FTIPOVIA")
            LblNRegistros.Text = dtsdelegaciones.Tables(0).Rows.Count.ToString + " Registros en Total"
            LblNRegistros.Refresh()
            ProgressBar1.Visible = True
            ProgressBar1.Refresh()
            ProgressBar1.Value = 0
            ProgressBar1.ValueMax = 8
            If dtsdelegaciones.Tables(0).Rows.Count > 0 Then
                ' This last step sets Value equal to ValueMax, so ProgressBar1 reaches full only
                ' when this final table returned rows.
                ProgressBar1.Value = 8
                borrartabla("FTIPOVIA")
                addregistros(dtsdelegaciones, "FTIPOVIA")
            End If


        Catch ex As Exception
            errores += "Error en Tipos de Vias " + ex.Message + vbCrLf
        End Try

        ' Shown once every table has been tried. The errors caught above are listed after it, so
        ' a message with no errors listed means no table failed.
        MsgBox("Proceso Terminado" + vbCrLf + errores)
    End Sub

    ''' <summary>
    ''' Picks one INSERT statement through a chain of If tests on tabla; the keys are distinct, so
    ''' at most one branch runs, and an unknown key inserts nothing and raises no error. Every row
    ''' is attempted even after failures. The String result is never assigned and the caller ignores
    ''' it, so a failed row is reported only by the exception thrown at the end.
    ''' </summary>
    Private Function addregistros(ByRef datos As DataSet, ByVal tabla As String) As String
        Dim conxiones As New connabog
        ' One connection serves whichever branch runs. It is opened and closed around each single
        ' insert rather than held open for the whole table.
        Dim cn As New OleDbConnection(conxiones.StrConexiondeleg)
        ' Counts rows whose parameter filling or insert threw, and is checked once after the loop
        ' so that one bad row does not stop the rest.
        Dim fallidos As Integer = 0
        ProgressBar2.Visible = True
        ProgressBar2.Refresh()
        ProgressBar2.Value = 0
        If tabla = "EXTTIPO" Then
            ' OleDb binds parameters by position, so the order of the Parameters.Add calls must
            ' match the order of the placeholders in the SQL text; the names serve only to look
            ' the parameters up when filling them.
            Dim cmd As New OleDbCommand("INSERT INTO EXPTipo (codigoTipo,descripcion,TipoOrigen,borrado,Departamento) VALUES(@codigoTipo,@descripcion,@TipoOrigen,@borrado,@Departamento)", cn)
            cmd.Parameters.Add("@codigoTipo", OleDbType.VarChar)
            cmd.Parameters.Add("@descripcion", OleDbType.VarChar)
            cmd.Parameters.Add("@TipoOrigen", OleDbType.Integer)
            cmd.Parameters.Add("@borrado", OleDbType.Boolean)
            cmd.Parameters.Add("@Departamento", OleDbType.VarChar)
            ' The bar's maximum is the last row index; for example, 5 rows give a Maximum of 4 and
            ' Value moves through 0 to 4. The caller only gets here with at least one row, so
            ' Maximum is never negative.
            ProgressBar2.Maximum = datos.Tables(0).Rows.Count - 1
            For registro = 0 To datos.Tables(0).Rows.Count - 1
                Try
                    cmd.Parameters("@codigoTipo").Value = datos.Tables(0).Rows(registro).Item("codigoTipo").ToString
                    cmd.Parameters("@descripcion").Value = datos.Tables(0).Rows(registro).Item("descripcion").ToString
                    ' TipoOrigen and borrado are passed as the raw column values rather than
                    ' strings, so their types come from the fetched DataSet, and a database null
                    ' goes through unchanged.
                    cmd.Parameters("@TipoOrigen").Value = datos.Tables(0).Rows(registro).Item("TipoOrigen")
                    cmd.Parameters("@borrado").Value = datos.Tables(0).Rows(registro).Item("borrado")
                    cmd.Parameters("@Departamento").Value = datos.Tables(0).Rows(registro).Item("Departamento").ToString
                    cn.Open()
                    cmd.ExecuteNonQuery()
                    cn.Close()
                Catch ex As Exception
                    ' Closing here lets the next row's Open succeed after a failed insert. A
                    ' failed row is skipped and counted, and the count is reported once all rows
                    ' have been tried.
                    cn.Close()
                    fallidos += 1
                End Try
                ProgressBar2.Value = registro
                ProgressBar2.Refresh()
            Next registro
        End If
        If tabla = "FCIVIL" Then
            ' The key is FCIVIL but the target table is FECIVIL; borrartabla uses the same FECIVIL
            ' name, so the delete and the reload stay aligned.
            Dim cmd As New OleDbCommand("INSERT INTO FECIVIL (CODIGO,TEXTO) VALUES(@codigo,@texto)", cn)
            cmd.Parameters.Add("@codigo", OleDbType.VarChar)
            cmd.Parameters.Add("@texto", OleDbType.VarChar)
            ProgressBar2.Maximum = datos.Tables(0).Rows.Count - 1
            For registro = 0 To datos.Tables(0).Rows.Count - 1
                ProgressBar2.Value = registro
                ProgressBar2.Refresh()
                Try
                    cmd.Parameters("@codigo").Value = datos.Tables(0).Rows(registro).Item("codigo").ToString
                    cmd.Parameters("@texto").Value = datos.Tables(0).Rows(registro).Item("texto").ToString
                    cn.Open()
                    cmd.ExecuteNonQuery()
                    cn.Close()
                Catch ex As Exception
                    cn.Close()
                    fallidos += 1
                End Try

            Next registro
        End If
        If tabla = "FPARENTESCO" Then
            Dim cmd As New OleDbCommand("INSERT INTO FPARENTESCO (CODIGO,TEXTO) VALUES(@codigo,@texto)", cn)
            cmd.Parameters.Add("@codigo", OleDbType.VarChar)
            cmd.Parameters.Add("@texto", OleDbType.VarChar)

            ProgressBar2.Maximum = datos.Tables(0).Rows.Count - 1
            For registro = 0 To datos.Tables(0).Rows.Count - 1
                ProgressBar2.Value = registro
                ProgressBar2.Refresh()
                Try
                    cmd.Parameters("@codigo").Value = datos.Tables(0).Rows(registro).Item("codigo").ToString
                    cmd.Parameters("@texto").Value = datos.Tables(0).Rows(registro).Item("texto").ToString
                    cn.Open()
                    cmd.ExecuteNonQuery()
                    cn.Close()
                Catch ex As Exception
                    cn.Close()
                    fallidos += 1
                End Try

            Next registro
        End If
        If tabla = "FREGIMENECO" Then
            Dim cmd As New OleDbCommand("INSERT INTO FREGIMENECO (CODIGO,TEXTO) VALUES(@codigo,@texto)", cn)
            cmd.Parameters.Add("@codigo", OleDbType.VarChar)
            cmd.Parameters.Add("@texto", OleDbType.VarChar)

            ProgressBar2.Maximum = datos.Tables(0).Rows.Count - 1
            For registro = 0 To datos.Tables(0).Rows.Count - 1
                ProgressBar2.Value = registro
                ProgressBar2.Refresh()
                Try
                    cmd.Parameters("@codigo").Value = datos.Tables(0).Rows(registro).Item("codigo").ToString
                    cmd.Parameters("@texto").Value = datos.Tables(0).Rows(registro).Item("texto").ToString
                    cn.Open()
                    cmd.ExecuteNonQuery()
                    cn.Close()
                Catch ex As Exception
                    cn.Close()
                    fallidos += 1
                End Try

            Next registro
        End If
        If tabla = "FTRIBUNA" Then
            ' This is the widest insert, with eleven columns. Every column is sent as text except
            ' PARTIDOJUDICIALINE, which is bound as an integer and handled separately below.
            Dim cmd As New OleDbCommand("INSERT INTO FTRIBUNA (CODIGO,NOMBRE,CIVILPENAL,JUEZ,POBLACION,PARTIDO,MATERIA,JURISDICCION,JURIDICCIONTEMISA,ORGANOJUDICIAL,PARTIDOJUDICIALINE) VALUES(@CODIGO,@NOMBRE,@CIVILPENAL,@JUEZ, @POBLACION, @PARTIDO ,@MATERIA,@JURISDICCION, @JURIDICCIONTEMISA,@ORGANOJUDICIAL,@PARTIDOJUDICIALINE)", cn)
            cmd.Parameters.Add("@codigo", OleDbType.VarChar)
            cmd.Parameters.Add("@NOMBRE", OleDbType.VarChar)
            cmd.Parameters.Add("@CIVILPENAL", OleDbType.VarChar)
            cmd.Parameters.Add("@JUEZ", OleDbType.VarChar)
            cmd.Parameters.Add("@POBLACION", OleDbType.VarChar)
            cmd.Parameters.Add("@PARTIDO", OleDbType.VarChar)
            cmd.Parameters.Add("@MATERIA", OleDbType.VarChar)
            cmd.Parameters.Add("@JURISDICCION", OleDbType.VarChar)
            cmd.Parameters.Add("@JURIDICCIONTEMISA", OleDbType.VarChar)
            cmd.Parameters.Add("@ORGANOJUDICIAL", OleDbType.VarChar)
            cmd.Parameters.Add("@PARTIDOJUDICIALINE", OleDbType.Integer)
            ProgressBar2.Maximum = datos.Tables(0).Rows.Count - 1
            For registro = 0 To datos.Tables(0).Rows.Count - 1
                ProgressBar2.Value = registro
                ProgressBar2.Refresh()
                Try
                    cmd.Parameters("@codigo").Value = datos.Tables(0).Rows(registro).Item("codigo").ToString
                    cmd.Parameters("@NOMBRE").Value = datos.Tables(0).Rows(registro).Item("NOMBRE").ToString
                    cmd.Parameters("@CIVILPENAL").Value = datos.Tables(0).Rows(registro).Item("CIVILPENAL").ToString
                    cmd.Parameters("@JUEZ").Value = datos.Tables(0).Rows(registro).Item("JUEZ").ToString
                    cmd.Parameters("@POBLACION").Value = datos.Tables(0).Rows(registro).Item("POBLACION").ToString
                    cmd.Parameters("@PARTIDO").Value = datos.Tables(0).Rows(registro).Item("PARTIDO").ToString
                    cmd.Parameters("@MATERIA").Value = datos.Tables(0).Rows(registro).Item("MATERIA").ToString
                    cmd.Parameters("@JURISDICCION").Value = datos.Tables(0).Rows(registro).Item("JURISDICCION").ToString
                    cmd.Parameters("@JURIDICCIONTEMISA").Value = datos.Tables(0).Rows(registro).Item("JURIDICCIONTEMISA").ToString
                    cmd.Parameters("@ORGANOJUDICIAL").Value = datos.Tables(0).Rows(registro).Item("ORGANOJUDICIAL").ToString
                    ' PARTIDOJUDICIALINE falls back to 0 whenever the emptiness test either finds
                    ' an empty value or throws while reading it, so a missing value never makes
                    ' the whole row fail.
                    Try
                        If String.IsNullOrEmpty(datos.Tables(0).Rows(registro).Item("PARTIDOJUDICIALINE")) Then
                            cmd.Parameters("@PARTIDOJUDICIALINE").Value = 0
                        Else
                            ' A non-empty value is passed as is to the Integer parameter. If the
                            ' insert then throws, the outer Catch counts the row in fallidos like
                            ' any other failed row.
                            cmd.Parameters("@PARTIDOJUDICIALINE").Value = datos.Tables(0).Rows(registro).Item("PARTIDOJUDICIALINE")
                        End If
                    Catch ex As Exception
                        cmd.Parameters("@PARTIDOJUDICIALINE").Value = 0
                    End Try


                    cn.Open()
                    cmd.ExecuteNonQuery()
                    cn.Close()
                Catch ex As Exception
                    cn.Close()
                    fallidos += 1
                End Try


            Next registro
        End If

        If tabla = "TDNI" Then
            Dim cmd As New OleDbCommand("INSERT INTO TDNI (CODIGO,TEXTO) VALUES(@codigo,@texto)", cn)
            cmd.Parameters.Add("@codigo", OleDbType.VarChar)
            cmd.Parameters.Add("@texto", OleDbType.VarChar)
            ProgressBar2.Maximum = datos.Tables(0).Rows.Count - 1
            For registro = 0 To datos.Tables(0).Rows.Count - 1
                ProgressBar2.Value = registro
                Try
                    cmd.Parameters("@codigo").Value = datos.Tables(0).Rows(registro).Item("codigo").ToString
                    cmd.Parameters("@texto").Value = datos.Tables(0).Rows(registro).Item("texto").ToString
                    cn.Open()
                    cmd.ExecuteNonQuery()
                    cn.Close()
                Catch ex As Exception
                    cn.Close()
                    fallidos += 1
                End Try

            Next registro
        End If

        If tabla = "FMPPOB" Then
            ' All four FMPPOB columns, including the two code columns, are bound as text from
            ' ToString of the fetched values.
            Dim cmd As New OleDbCommand("INSERT INTO FMPPOB(POB_COD,POB_DES,CODIGOINE,CODPROV) VALUES(@POB_COD,@POB_DES,@CODIGOINE,@CODPROV)", cn)
            cmd.Parameters.Add("@POB_COD", OleDbType.VarChar)
            cmd.Parameters.Add("@POB_DES", OleDbType.VarChar)
            cmd.Parameters.Add("@CODIGOINE", OleDbType.VarChar)
            cmd.Parameters.Add("@CODPROV", OleDbType.VarChar)
            ProgressBar2.Maximum = datos.Tables(0).Rows.Count - 1
            For registro = 0 To datos.Tables(0).Rows.Count - 1
                ProgressBar2.Value = registro
                ProgressBar2.Refresh()
                Try
                    cmd.Parameters("@POB_COD").Value = datos.Tables(0).Rows(registro).Item("POB_COD").ToString
                    cmd.Parameters("@POB_DES").Value = datos.Tables(0).Rows(registro).Item("POB_DES").ToString
                    cmd.Parameters("@CODIGOINE").Value = datos.Tables(0).Rows(registro).Item("CODIGOINE").ToString
                    cmd.Parameters("@CODPROV").Value = datos.Tables(0).Rows(registro).Item("CODPROV").ToString
                    cn.Open()
                    cmd.ExecuteNonQuery()
                    cn.Close()
                Catch ex As Exception
                    cn.Close()
                    fallidos += 1
                End Try

            Next registro
        End If
        If tabla = "FPRESTACIONES" Then
            Dim cmd As New OleDbCommand("INSERT INTO FPRESTACIONES (CODIGO,NOMBRE) VALUES(@codigo,@NOMBRE)", cn)
            cmd.Parameters.Add("@codigo", OleDbType.VarChar)
            cmd.Parameters.Add("@NOMBRE", OleDbType.VarChar)
            ProgressBar2.Maximum = datos.Tables(0).Rows.Count - 1
            For registro = 0 To datos.Tables(0).Rows.Count - 1
                ProgressBar2.Value = registro
                ProgressBar2.Refresh()
                Try
                    cmd.Parameters("@codigo").Value = datos.Tables(0).Rows(registro).Item("codigo").ToString
                    cmd.Parameters("@NOMBRE").Value = datos.Tables(0).Rows(registro).Item("NOMBRE").ToString
                    cn.Open()
                    cmd.ExecuteNonQuery()
                    cn.Close()
                Catch ex As Exception
                    cn.Close()
                    fallidos += 1
                End Try

            Next registro
        End If
        If tabla = "FTIPOVIA" Then
            ' Abreviatura comes first in both the column list and the Add calls, which keeps the
            ' positional binding aligned.
            Dim cmd As New OleDbCommand("INSERT INTO FTIPOVIA (Abreviatura,CODIGO,NOMBRE) VALUES(@Abreviatura,@CODIGO,@NOMBRE)", cn)
            cmd.Parameters.Add("@Abreviatura", OleDbType.VarChar)
            cmd.Parameters.Add("@CODIGO", OleDbType.VarChar)
            cmd.Parameters.Add("@NOMBRE", OleDbType.VarChar)
            ProgressBar2.Maximum = datos.Tables(0).Rows.Count - 1
            For registro = 0 To datos.Tables(0).Rows.Count - 1
                ProgressBar2.Value = registro
                ProgressBar2.Refresh()
                Try
                    cmd.Parameters("@Abreviatura").Value = datos.Tables(0).Rows(registro).Item("Abreviatura").ToString
                    cmd.Parameters("@CODIGO").Value = datos.Tables(0).Rows(registro).Item("CODIGO").ToString
                    cmd.Parameters("@NOMBRE").Value = datos.Tables(0).Rows(registro).Item("NOMBRE").ToString
                    cn.Open()
                    cmd.ExecuteNonQuery()
                    cn.Close()
                Catch ex As Exception
                    cn.Close()
                    fallidos += 1
                End Try

            Next registro
        End If
        ' Covers the path where no branch matched; calling Close on a connection that is already
        ' closed does nothing.
        cn.Close()
        ' The exception comes only after every row has been tried, so the inserted rows stay. For
        ' example, 100 rows with 3 failures leave 97 rows in the table, and the caller logs "3
        ' registros no insertados" for that table.
        If fallidos > 0 Then
            Throw New Exception(fallidos.ToString + " registros no insertados")
        End If
    End Function

    ''' <summary>
    ''' Uses My.Settings.DelegacionesConnectionString, while addregistros uses
    ''' conxiones.StrConexiondeleg. Both must point to the same database, or the delete and the
    ''' reload hit different tables. Errors are passed on to the caller, which then skips the
    ''' reload.
    ''' </summary>
    Private Function borrartabla(ByRef tabla As String) As String
        Try
            Dim da As New OleDbDataAdapter
            ' An unknown key leaves strsql empty. Executing an empty command throws, the Catch
            ' passes it on, and nothing is deleted.
            Dim strsql As String = ""
            Dim conxiones As New connabog
            Dim cnl As New OleDbConnection(My.Settings.DelegacionesConnectionString)


            ' Each key maps to one DELETE. EXTTIPO filters on codigo and the others on claveunica,
            ' so rows where that column is zero, negative or null survive the delete and end up
            ' alongside the reloaded rows.
            If tabla = "EXTTIPO" Then
                strsql = "DELETE FROM EXPTipo where codigo>0"
            End If

            If tabla = "FCIVIL" Then
                strsql = "DELETE FROM  FECIVIL where claveunica>0"
            End If
            If tabla = "FPARENTESCO" Then
                strsql = "DELETE FROM  FPARENTESCO  where claveunica>0"
            End If
            If tabla = "FREGIMENECO" Then
                strsql = "DELETE FROM  FREGIMENECO  where claveunica>0"
            End If
            If tabla = "FTRIBUNA" Then
                strsql = "DELETE FROM  FTRIBUNA  where claveunica>0"
            End If

            If tabla = "TDNI" Then
                strsql = "DELETE FROM  TDNI  where claveunica>0"
            End If

            If tabla = "FMPPOB" Then
                strsql = "DELETE FROM  FMPPOB  where claveunica>0"
            End If
            If tabla = "FPRESTACIONES" Then
                strsql = "DELETE FROM  FPRESTACIONES  where claveunica>0"
            End If
            If tabla = "FTIPOVIA" Then
                strsql = "DELETE FROM  FTIPOVIA  where claveunica>0"
            End If

            ' Opening through cmd.Connection opens cnl itself, so the Finally below closes the
            ' same connection even when ExecuteNonQuery throws.
            Dim cmd As New OleDbCommand(strsql, cnl)
            Try
                cmd.Connection.Open()
                cmd.ExecuteNonQuery()
            Finally
                cnl.Close()
            End Try
        Catch ex As Exception
            ' Throw with no operand rethrows the original exception with its stack trace, and the
            ' caller's Catch turns it into a line in errores.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Closes the form. If the first Close throws, the Catch swallows it and tries Close once more;
    ''' only an exception from that second call escapes the handler.
    ''' </summary>
    Private Sub BtnCerrarForm_Click(sender As Object, e As EventArgs) Handles BtnCerrarForm.Click
        Try
            Me.Close()
        Catch ex As Exception
            Me.Close()
        End Try
    End Sub
End Class
End Namespace
