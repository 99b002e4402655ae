Imports System.Security.Cryptography.X509Certificates
Namespace Delegacionesv2
Partial Public Class FormAsignaNIEBusqueda
    Inherits Formbase

    Private Sub BtnNuevoReg_Click_1(sender As Object, e As EventArgs) Handles BtnNuevoReg.Click
        Try

            Dim sql As String
            Dim violst As String
            Dim autost As String
            Dim menorst As String
            sql = "UPDATE CABOGADOS3.dbo.FASIGNA SET "
            ' modificados is a class-level field shared with the rest of the partial class. It is
            ' cleared here so fragments from an earlier save are never resent.
            modificados = ""
            ' Each changed field adds a fragment of the form " COLUMN='value'," to modificados.
            ' The SET list is only assembled at the end, so any subset of columns can be sent.
            ' Each text value has its single quotes doubled so it fits inside a quoted literal.
            ' The name fields use the Modified flag of their text boxes instead of comparing with
            ' the loaded row.
            If Me.Txtape1.Modified Then
                modificados = modificados + " DEFENDIDOAPE1='" + Me.Txtape1.Text.ToUpper.Trim.Replace("'", "''") + "',"
            End If
            Try
                If Me.txtape2.Modified Then
                    modificados = modificados + " DEFENDIDOAPE2='" + Me.txtape2.Text.ToUpper.Trim.Replace("'", "''") + "',"
                End If
            Catch ex As Exception

            End Try

            If Me.txtnombre1.Modified Then
                modificados = modificados + " DEFENDIDONOMBRE1='" + Me.txtnombre1.Text.ToUpper.Trim.Replace("'", "''") + "',"
            End If
            Try
                ' When any name part was edited, the label text is stored as the full name.
                ' Upper-casing and trimming match the three name columns above.
                If Me.Txtape1.Modified Or Me.txtape2.Modified Or Me.txtnombre1.Modified Then
                    modificados = modificados + " defendido='" + Me.lblnombre.Text.ToUpper.Trim.Replace("'", "''") + "',"
                End If
            Catch ex As Exception

            End Try

            ' VIOLENCIA takes one of three codes: "99" when the box is checked and the sex choice
            ' is "H", "S" when it is checked with any other sex, and "N" when it is unchecked.
            If violencia.Checked = True Then
                If Me.RadioGroup3.EditValue = "H" Then
                    violst = "99"
                Else
                    violst = "S"
                End If

            Else
                violst = "N"
            End If
            If Me.Checkaut.Checked = True Then
                autost = "S"
            Else
                autost = "N"
            End If
            ' Appending "" to the row value turns a DBNull column into an empty string, so the
            ' comparison runs as plain text. The same idiom recurs below.
            If autost <> datos.Tables(0).Rows(0)("AUTORIZACION") & "" Then
                modificados = modificados + " AUTORIZACION='" + autost + "',"
            End If
            Try
                ' Without the & "" conversion this comparison can throw. The empty catch then
                ' leaves VIOLENCIA unwritten.
                If violst <> datos.Tables(0).Rows(0)("VIOLENCIA") Then
                    modificados = modificados + " VIOLENCIA='" + violst + "',"
                End If
            Catch ex As Exception

            End Try
            ' The change test uses the combo's SelectedText, while the value written is its
            ' SelectedValue.
            If Me.combotipodoc.SelectedText <> datos.Tables(0).Rows(0)("DEFENDIDOTIPODOC") & "" Then
                modificados = modificados & " DEFENDIDOTIPODOC='" & TextoSql(combotipodoc.SelectedValue) & "',"
            End If
            If Me.txtcif.Text <> datos.Tables(0).Rows(0)("DEFENDIDONIF") & "" Then
                modificados = modificados + " DEFENDIDONIF='" + Me.txtcif.Text.Replace("'", "''") + "',"
            End If
            If Me.RadioGroup3.EditValue <> datos.Tables(0).Rows(0)("SEXO") & "" Then
                modificados = modificados & " sexo='" & TextoSql(Me.RadioGroup3.EditValue) & "',"
            End If
            ' cambiadir records whether any address part changed, so the composed address in
            ' DEFENDIDOD is rebuilt only then. For every part, a comparison that throws counts as
            ' a change, and the catch writes the column anyway.
            Try
                Dim cambiadir As String
                cambiadir = "N"
                Try
                    If Me.ComboTipovia.SelectedValue <> datos.Tables(0).Rows(0)("TIPOVIA") Then
                        modificados = modificados & " TIPOVIA='" & TextoSql(Me.ComboTipovia.SelectedValue) & "',"
                        cambiadir = "S"
                    End If

                Catch ex As Exception
                    modificados = modificados & " TIPOVIA='" & TextoSql(Me.ComboTipovia.SelectedValue) & "',"
                    cambiadir = "S"
                End Try

                Try
                    If Me.txtdomicilio.Text <> datos.Tables(0).Rows(0)("NOMBREVIA") & "" Then

                        modificados = modificados + " NOMBREVIA='" + Me.txtdomicilio.Text.Replace("'", "''") + "',"
                        cambiadir = "S"
                    End If

                Catch ex As Exception
                    modificados = modificados + " NOMBREVIA='" + Me.txtdomicilio.Text.Replace("'", "''") + "',"
                    cambiadir = "S"
                End Try
                Try
                    If Me.TXTnumcalle.Text <> datos.Tables(0).Rows(0)("NUMEROCALLE") & "" Then
                        modificados = modificados + " NUMEROCALLE='" + Me.TXTnumcalle.Text.Replace("'", "''") + "',"
                        cambiadir = "S"
                    End If

                Catch ex As Exception
                    modificados = modificados + " NUMEROCALLE='" + Me.TXTnumcalle.Text.Replace("'", "''") + "',"
                    cambiadir = "S"
                End Try
                Try
                    ' LETRA is stored on its own but is not part of the composed DEFENDIDOD string
                    ' built below.
                    If Me.TXTLetra.Text <> datos.Tables(0).Rows(0)("LETRA") & "" Then
                        modificados = modificados + " LETRA='" + Me.TXTLetra.Text.Replace("'", "''") + "',"
                        cambiadir = "S"
                    End If

                Catch ex As Exception
                    modificados = modificados + " LETRA='" + Me.TXTLetra.Text.Replace("'", "''") + "',"
                    cambiadir = "S"
                End Try
                Try
                    If Me.TXTEscalera.Text <> datos.Tables(0).Rows(0)("ESCALERA") & "" Then
                        modificados = modificados + " ESCALERA='" + Me.TXTEscalera.Text.Replace("'", "''") + "',"
                        cambiadir = "S"
                    End If
                Catch ex As Exception
                    modificados = modificados + " ESCALERA='" + Me.TXTEscalera.Text.Replace("'", "''") + "',"
                    cambiadir = "S"
                End Try
                Try
                    If Me.TXTPiso.Text <> datos.Tables(0).Rows(0)("PISO") & "" Then
                        modificados = modificados + " PISO='" + Me.TXTPiso.Text.Replace("'", "''") + "',"
                        cambiadir = "S"
                    End If
                Catch ex As Exception
                    modificados = modificados + " PISO='" + Me.TXTPiso.Text.Replace("'", "''") + "',"
                    cambiadir = "S"

                End Try
                Try
                    If Me.TXTPuerta.Text <> datos.Tables(0).Rows(0)("PUERTA") & "" Then
                        modificados = modificados + " PUERTA='" + Me.TXTPuerta.Text.Trim.Replace("'", "''") + "',"
                        cambiadir = "S"
                    End If
                Catch ex As Exception
                    modificados = modificados + " PUERTA='" + Me.TXTPuerta.Text.Replace("'", "''") + "',"
                    cambiadir = "S"

                End Try
                Try
                    If Me.TXTOtros.Text <> datos.Tables(0).Rows(0)("OTROS") & "" Then
                        modificados = modificados + " OTROS='" + Me.TXTOtros.Text.Replace("'", "''") + "',"
                        cambiadir = "S"
                    End If
                Catch ex As Exception
                    modificados = modificados + " OTROS='" + Me.TXTOtros.Text.Replace("'", "''") + "',"
                    cambiadir = "S"

                End Try
                ' The composed address uses only the non-empty parts. For example, type "CL",
                ' street "Mayor", number "5", floor "2" and door "B" give "CL MAYOR Nº 5 2º B".
                ' Street and extra text are upper-cased; the other parts stay as typed.
                If cambiadir = "S" Then
                    Dim direc As String
                    direc = ComboTipovia.SelectedValue
                    direc = direc + " " + Me.txtdomicilio.Text.ToUpper
                    If String.IsNullOrEmpty(Me.TXTnumcalle.Text) = False Then
                        direc = direc + " Nº " + TXTnumcalle.Text
                    End If
                    If String.IsNullOrEmpty(Me.TXTEscalera.Text) = False Then
                        direc = direc + " ESC " + TXTEscalera.Text
                    End If
                    If String.IsNullOrEmpty(Me.TXTPiso.Text) = False Then
                        direc = direc + " " + TXTPiso.Text + "º"
                    End If
                    If String.IsNullOrEmpty(Me.TXTPuerta.Text) = False Then
                        direc = direc + " " + TXTPuerta.Text
                    End If
                    If String.IsNullOrEmpty(Me.TXTOtros.Text) = False Then
                        direc = direc + " " + Me.TXTOtros.Text.ToUpper
                    End If
                    modificados = modificados + " DEFENDIDOD='" + direc.Replace("'", "''") + "',"
                End If
            Catch ex As Exception

            End Try
            Try
                ' A changed postcode is written, and when it has at least two characters it also
                ' refreshes the town, province and INE fields on the form. Those are then written
                ' as well.
                If Me.txtcp.Text <> datos.Tables(0).Rows(0)("DEFENDIDOCP") Then
                    modificados = modificados + " DEFENDIDOCP='" + Me.txtcp.Text.Replace("'", "''") + "',"
                    If Len(Me.txtcp.Text) > 1 Then
                        Dim sql1 As String
                        ' The first lookup matches the whole postcode in FMPPOB. The second
                        ' matches only its first two characters, so "28001" then looks up "28",
                        ' and that row's POB_DES is used as the province name.
                        sql1 = "Select  POB_DES,CODIGOINE,CODPROV from FMPPOB  where POB_COD='" + Me.txtcp.Text.Replace("'", "''") + "'"
                        Dim conn1 = New connabog()
                        Dim datoscp1 As New DataSet
                        datoscp1 = conn1.createdatasetdeleg(sql1)
                        Try
                            If datoscp1.Tables(0).Rows.Count > 0 Then
                                txtpobla.Text = datoscp1.Tables(0).Rows(0)(0)
                                LblMunicipio.Text = datoscp1.Tables(0).Rows(0)("CODIGOINE")
                                LblCodigoINE.Text = datoscp1.Tables(0).Rows(0)("CODPROV")
                                Dim sql2 As String
                                sql2 = "Select POB_DES,CODIGOINE,CODPROV from FMPPOB where pob_cod='" + Strings.Left(Me.txtcp.Text, 2).Replace("'", "''") + "'"
                                Dim datoscp2 As DataSet = conn1.createdatasetdeleg(sql2)
                                If datoscp2.Tables(0).Rows.Count > 0 Then
                                    txtprovi.Text = datoscp2.Tables(0).Rows(0)("POB_DES")
                                End If
                            End If

                            ' These four columns are written even when the first lookup returns no
                            ' rows. In that case they take whatever the labels and text boxes
                            ' already held.
                            modificados = modificados + " PROVINCIAINE='" + LblCodigoINE.Text.Replace("'", "''") + "',"
                            modificados = modificados + " MUNICIPIOINE='" + LblMunicipio.Text.Replace("'", "''") + "',"
                            modificados = modificados + " DEFENDIDOPROVI='" + txtprovi.Text.Replace("'", "''") + "',"
                            modificados = modificados + " DEFENDIDOP='" + Me.txtpobla.Text.Replace("'", "''") + "',"

                        Catch ex As Exception

                        End Try
                    End If
                End If
            Catch ex As Exception

            End Try
            ' The phone and e-mail checks share one handler. If an earlier comparison throws, the
            ' later ones are skipped for this save.
            Try
                If Me.txtfijo.Text <> datos.Tables(0).Rows(0)("DEFENDIDOFIJO") & "" Then
                    modificados = modificados + " DEFENDIDOFIJO='" + Me.txtfijo.Text.Replace("'", "''") + "',"
                End If
                If Me.txtmovil.Text <> datos.Tables(0).Rows(0)("DEFENDIDOMOVIL") & "" Then
                    modificados = modificados + " DEFENDIDOMOVIL='" + Me.txtmovil.Text.Replace("'", "''") + "',"
                End If
                If Me.txtemail.Text <> datos.Tables(0).Rows(0)("DEFENEMAIL") & "" Then
                    modificados = modificados + " DEFENEMAIL='" + Me.txtemail.Text.Replace("'", "''") + "',"
                End If
            Catch ex As Exception

            End Try
            If Me.Checkmenor.Checked = True Then
                menorst = "S"
            Else
                menorst = "N"
            End If
            Try
                ' MENOR uses the same S/N encoding as AUTORIZACION, but with no null conversion,
                ' so a throwing comparison skips it.
                If menorst <> datos.Tables(0).Rows(0)("MENOR") Then
                    modificados = modificados + " MENOR='" + menorst + "',"
                End If
            Catch ex As Exception

            End Try
            Try
                ' Civil status and economic regime share one handler. A failure on the first skips
                ' the second.
                If Me.EstCivil.SelectedValue <> datos.Tables(0).Rows(0)("ESTADOCIVIL") Then
                    modificados = modificados & " ESTADOCIVIL='" & TextoSql(Me.EstCivil.SelectedValue) & "',"
                End If
                If Me.REgEco.SelectedValue <> datos.Tables(0).Rows(0)("REGIMENECONOMICO") Then
                    modificados = modificados & " REGIMENECONOMICO='" & TextoSql(REgEco.SelectedValue) & "',"
                End If
            Catch ex As Exception

            End Try
            Try
                ' If the comparison throws, the catch writes PRESTACIONESTIPO from SelectedValue
                ' regardless of whether it changed.
                If Me.ComboPrestaciones.SelectedValue.Text <> datos.Tables(0).Rows(0)("PRESTACIONESTIPO") Then
                    modificados = modificados & " PRESTACIONESTIPO='" & TextoSql(Me.ComboPrestaciones.SelectedValue) & "',"
                End If
            Catch ex As Exception
                modificados = modificados & " PRESTACIONESTIPO='" & TextoSql(Me.ComboPrestaciones.SelectedValue) & "',"
            End Try
            If Me.Tribunal.Text <> datos.Tables(0).Rows(0)("TRIBUNAL") & "" Then
                modificados = modificados + " TRIBUNAL='" + Me.Tribunal.Text.Replace("'", "''") + "',"
            End If
            If Me.materiac.SelectedValue <> datos.Tables(0).Rows(0)("MATERIA") & "" Then
                modificados = modificados & " MATERIA='" & TextoSql(Me.materiac.SelectedValue) & "',"
            End If
            If Me.RadioGroup1.EditValue <> datos.Tables(0).Rows(0)("CIVILPENAL") & "" Then
                modificados = modificados & " CIVILPENAL='" & TextoSql(Me.RadioGroup1.EditValue) & "',"
            End If
            ' cambioproc becomes "S" when the court record number or either observation field is
            ' written. It triggers the NUMEROPROC rebuild further down.
            Dim autosst As String
            Dim cambioproc As String
            cambioproc = "N"
            ' Removing the literal "_____,__/____" turns an untouched masked entry into an empty
            ' string. A partly typed entry keeps its underscores, which are stripped later.
            autosst = Strings.Replace(txtautos.Text, "_____,__/____", "")
            Try

                ' When the stored number is empty and something was typed, it is written here.
                ' When IsNullOrEmpty throws on the stored value, the catch applies the same test.
                If String.IsNullOrEmpty(datos.Tables(0).Rows(0)("NUMEROAUTOS")) = True Then
                    If String.IsNullOrEmpty(autosst) = False Then
                        modificados = modificados + " NUMEROAUTOS='" + Me.txtautos.Text.Replace("'", "''") + "',"
                        cambioproc = "S"
                    End If
                End If

            Catch ex As Exception
                Try
                    If String.IsNullOrEmpty(autosst) = False Then
                        modificados = modificados + " NUMEROAUTOS='" + Me.txtautos.Text.Replace("'", "''") + "',"
                        cambioproc = "S"
                    End If
                Catch ex1 As Exception

                End Try

            End Try
            ' This second check runs only if the fragment was not added above. It catches an edit
            ' to a number that was already stored.
            If InStr(modificados, "NUMEROAUTOS") = 0 Then
                Try
                    If Me.txtautos.Text <> datos.Tables(0).Rows(0)("NUMEROAUTOS") Then
                        modificados = modificados + " NUMEROAUTOS='" + Me.txtautos.Text.Replace("'", "''") + "',"
                        cambioproc = "S"
                    End If
                Catch ex As Exception

                End Try
            End If
            Try

                If Me.TextObservaINT.Text <> datos.Tables(0).Rows(0)("OBSERVAINT") Then
                    modificados = modificados + " OBSERVAINT='" + Me.TextObservaINT.Text.Replace("'", "''") + "',"
                    cambioproc = "S"
                End If
            Catch ex As Exception
                modificados = modificados + " OBSERVAINT='" + Me.TextObservaINT.Text.Replace("'", "''") + "',"
                cambioproc = "S"
            End Try
            ' The search text " OBSERVA=" does not occur inside the " OBSERVAINT='" fragment. That
            ' fragment has "INT" right after the name, so only a prior OBSERVA fragment would stop
            ' this block.
            If InStr(modificados, " OBSERVA=") = 0 Then
                Try
                    If Me.TextObservaPDF.Text <> datos.Tables(0).Rows(0)("OBSERVA") Then
                        modificados = modificados + " OBSERVA='" + Me.TextObservaPDF.Text.Replace("'", "''") + "',"
                        cambioproc = "S"
                    End If
                Catch ex As Exception
                    modificados = modificados + " OBSERVA='" + Me.TextObservaPDF.Text.Replace("'", "''") + "',"
                    cambioproc = "S"
                End Try
            End If
            ' NUMEROPROC is derived from the record number through a fixed set of rewrites. For
            ' example, "00123,00/2023" becomes "00123.00/2023", then ".00" is removed giving
            ' "00123/2023", then "/20" becomes "/" giving "00123/23", and leading zeros are
            ' trimmed to give "123/23".
            If cambioproc = "S" Then
                Dim autos As String
                ' With CIVILPENAL "P" and no procedure text, the bare derived number is stored.
                ' Nothing is stored if the record number is empty too.
                If Me.RadioGroup1.EditValue = "P" Then
                    If String.IsNullOrEmpty(Me.TextNumproced.Text) = True Then
                        If String.IsNullOrEmpty(autosst) = False Then
                            autos = Replace(autosst, "_", "")
                            autos = Replace(autos, ",", ".")
                            autos = Replace(autos, ".00", "")
                            autos = Replace(autos, "/20", "/")
                            autos = autos.TrimStart("0")
                            modificados = modificados + " NUMEROPROC='" + autos.Replace("'", "''") + "',"
                        End If
                    Else
                        If String.IsNullOrEmpty(autosst) = False Then
                            autos = Replace(autosst, "_", "")
                            autos = Replace(autos, ",", ".")
                            autos = Replace(autos, ".00", "")
                            autos = Replace(autos, "/20", "/")
                        Else
                            autos = ""
                        End If
                        Dim nume As String
                        ' With procedure text present, it prefixes the derived number, as in "DP
                        ' 123/23". The result is cut to its first 15 characters.
                        nume = Me.TextNumproced.Text.Trim + " " + autos.TrimStart("0")
                        If nume.Length > 15 Then
                            nume = nume.Substring(0, 15)
                        End If
                        modificados = modificados + " NUMEROPROC='" + nume.Replace("'", "''") + "',"

                    End If

                Else
                    ' For any value other than "P", the derived number is stored without a prefix.
                    ' Here it can be empty when no record number was typed.
                    Try
                        autos = Replace(autosst, "_", "")
                        autos = Replace(autos, ",", ".")
                        autos = Replace(autos, ".00", "")
                        autos = Replace(autos, "/20", "/")
                        autos = autos.TrimStart("0")
                        For index As Integer = 1 To Len(autos)
                            If Mid(autos, index, 1) <> "0" Then
                                Dim numerodevuelto As String
                                numerodevuelto = Mid(autos, index)
                                Exit For
                            End If
                        Next
                        Dim nume1 As String
                        nume1 = autos
                        modificados = modificados + " NUMEROPROC='" + nume1.Replace("'", "''") + "',"
                    Catch ex As Exception

                    End Try


                End If
            End If
            Try
                ' The trimmed text is compared, but the untrimmed text is what gets written.
                If Me.Letrado.Text.Trim <> datos.Tables(0).Rows(0)("LETRADO1") Then
                    modificados = modificados + " LETRADO1='" + Me.Letrado.Text.Replace("'", "''") + "',"
                End If
            Catch ex As Exception
                ' On a failed comparison, LETRADO1 is cleared only when the box is empty. A
                ' non-empty value is left unwritten.
                If String.IsNullOrEmpty(Me.Letrado.Text) Then
                    modificados = modificados + " LETRADO1='',"
                End If
            End Try
            Try

                ' NIG and PROCEDIMIE follow the same pattern: they are written when they differ
                ' from the row, or when the comparison throws.
                If Me.txtnig.Text <> datos.Tables(0).Rows(0)("NIG") Then
                    modificados = modificados + " NIG='" + Me.txtnig.Text.Replace("'", "''") + "',"
                End If
            Catch ex As Exception
                modificados = modificados + " NIG='" + Me.txtnig.Text.Replace("'", "''") + "',"
            End Try
            Try
                If Me.TextProced.Text <> datos.Tables(0).Rows(0)("PROCEDIMIE") Then
                    modificados = modificados + " PROCEDIMIE='" + Me.TextProced.Text.Replace("'", "''") + "',"
                End If
            Catch ex As Exception
                modificados = modificados + " PROCEDIMIE='" + Me.TextProced.Text.Replace("'", "''") + "',"
            End Try
            Try
                If String.IsNullOrEmpty(Me.FechaG.Text) = False Then
                    If CDate(Me.TextFechaejec.Text).ToShortDateString > "01/01/2010" Then
                    End If
                End If
            Catch ex As Exception

            End Try

            ' Nothing is sent when no fragment was collected. Otherwise trimming removes the
            ' leading space and the last character (the trailing comma) is dropped. For example, "
            ' AUTORIZACION='S'," becomes "UPDATE CABOGADOS3.dbo.FASIGNA SET AUTORIZACION='S' where
            ' registro='…'".
            If modificados.Length > 0 Then
                Dim conn = New connabog()
                modificados = modificados.Trim
                modificados = Strings.Left(modificados, modificados.Length - 1)
                ' The row is identified by the REGISTRO value of the first row of datos. That row
                ' is also the baseline for every comparison above.
                sql = sql + modificados + " where registro='" & TextoSql(Me.datos.Tables(0).Rows(0)("REGISTRO")) & "'"
                Dim serv As New ServDelegaciones.Delegaciones
                Dim lcert As X509Certificate2
                ' The service call authenticates with the certificate that conn.certificado
                ' returns for the identifier shown in lbldniper. That certificate is attached to
                ' the client before the call.
                lcert = conn.certificado(lbldniper.Text)
                serv.ClientCertificates.Add(lcert)
                Dim resultst As String
                ' The statement is not run locally. It is encrypted with EncryptString in ECB mode
                ' and sent to the service's Actualizar method, which replies "OK" on success or
                ' with text shown in the error box.
                resultst = serv.Actualizar(CYROBEXProc.EncryptString(sql, "CLAVE_CIFRADO", System.Security.Cryptography.CipherMode.ECB))
                If resultst = "OK" Then
                    MsgBox("Registro Actualizado")
                Else
                    MsgBox("Error " + resultst, vbExclamation)
                End If
            End If
        Catch ex As Exception
            ' Any other failure is shown in full. An exception whose text contains the Spanish
            ' null-reference message is dropped silently.
            If InStr(ex.ToString, "Referencia a objeto no establecida") = 0 Then
                MsgBox(ex.ToString)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Formats a value as the inside of a SQL string literal. Convert.ToString turns Nothing and
    ''' DBNull into an empty string, and each single quote is doubled, so "O'Neil" becomes
    ''' "O''Neil".
    ''' </summary>
    Private Shared Function TextoSql(valor As Object) As String
        Return Convert.ToString(valor).Replace("'", "''")
    End Function

End Class
End Namespace
