' Handles the button that sends a request built from this form to the ServDelegaciones service. It
' checks the name and ID document and asks about authorisation, then attaches a client certificate
' chosen by lbldniper and runs comprobacion. It fills one FASIGNA object from the form fields and
' sends it with AltaFasigna. A reply of "number,text" is shown on the form, the matching local
' FASIGNA row is deleted and the send is logged in FASIGNA_ENVIO. Any other positive-looking reply
' fails over to guardar, and every earlier check can stop the handler before anything is sent.
Imports WelveVo
Imports DevExpress.XtraEditors

Namespace Delegacionesv2
Partial Public Class FormAsignaNIE
    Inherits Formbase

    ''' <summary>
    ''' Steps run in a fixed order, and each can end the handler. First the name, then the ID
    ''' document and authorisation (through controlcif), then the certificate and comprobacion, then
    ''' the guard date (through RESULTADO), and only after that is the record built and sent.
    ''' </summary>
    Private Sub BtnPetNIE_Click(sender As Object, e As EventArgs) Handles BtnPetNIE.Click
        ' Stays Nothing unless comprobacion returns text or the guard date fails; Len of Nothing
        ' is 0, so an empty result lets the record be built.
        Dim RESULTADO As String
        Dim X1 As New ServDelegaciones.FASIGNA
        Dim dataconn As New connabog
        Dim ret, rett As String


        ' Or evaluates both sides, so both boxes are trimmed and checked; a blank first surname or
        ' first name stops the handler before anything else runs.
        If String.IsNullOrEmpty(Txtape1.Text.Trim) Or String.IsNullOrEmpty(txtnombre1.Text.Trim) Then MsgBox("Nombre y Apellido1 - Obligatorio") : Exit Sub

        ' "NO" means carry on and "SI" means stop; only the ID check and the authorisation prompt
        ' set it.
        Dim controlcif As String = "NO"

        ' Only document types D, E and N are validated; any other type skips straight to the
        ' authorisation prompt.
        If tipod.Text = "D" Or tipod.Text = "E" Or tipod.Text = "N" Then
            ' validacion correcta CIF
            ret = dataconn.ValidateNif(txtcif.Text.ToUpper)
            ' An ID whose first character is "B" passes whatever the validator said. Left reads
            ' the text before ToUpper, so a lowercase "b123" still depends on ret.
            If Strings.Left(txtcif.Text, 1) = "B" Then
                controlcif = "NO"
            Else
                If ret = False Then MsgBox("Error CIF/NIF") : controlcif = "SI" Else controlcif = "NO"
            End If
        End If
        ' This is asked only when the ID passed. Any answer other than Yes blocks the request
        ' through controlcif.
        If Checkaut.Checked = False And controlcif = "NO" Then
            Dim respuesta As MsgBoxResult = MsgBox("AUTORIZACION NO MARCADA, Continuar?", MsgBoxStyle.YesNo)
            If respuesta = MsgBoxResult.Yes Then controlcif = "NO" Else controlcif = "SI"
        End If


        ' Everything below, including the send, is skipped when either the ID check or the first
        ' prompt set controlcif to "SI".
        If controlcif = "NO" Then

            ' With authorisation ticked, an empty ID box is refused even though the earlier
            ' validation only ran for types D, E and N.
            If Checkaut.Checked = True And String.IsNullOrEmpty(txtcif.Text) Then MsgBox("No se puede pedir Documentacio sin CIF/NIF") : Exit Sub
            ' The certificate is added to pp, the same client object whose AltaFasigna sends the
            ' record later, so the request travels with that certificate.
            Dim pp As New ServDelegaciones.Delegaciones : Dim cert As System.Security.Cryptography.X509Certificates.X509Certificate2 = Nothing
            Try
                cert = dataconn.certificado(lbldniper.Text)
                pp.ClientCertificates.Add(cert)
                ' comprobacion sits inside the same Try, so an exception from it is also reported
                ' as "Error Certificado" and ends the handler.
                RESULTADO = comprobacion()
            Catch ex As Exception
                MsgBox("Error Certificado") : Exit Sub
            End Try
            Dim VIOLENCIANN As String : VIOLENCIANN = "0"

            ' Per the inline note, indices 1 and 2 need a guard date. If FechaG cannot convert to
            ' Date, RESULTADO becomes non-empty and the record is never built.
            If RadioGroup1.SelectedIndex = 1 Or RadioGroup1.SelectedIndex = 2 Then 'extranjeria y penal
                Try
                    Dim fe10 As Date : fe10 = FechaG.Text
                Catch ex As Exception
                    MsgBox("En Penal y Extranjeria - Fecha de Guardia Obligatoria")
                    RESULTADO = "Error GUARDIA"
                End Try
                If Tribunal.Text.Length > 0 And Letrado.Text.Length > 0 Then

                End If

            End If

            ' -- recogemos ultimo registro -- ’
            Dim ult1, owncreden As String
            ' Reached with an empty RESULTADO only; otherwise the branch at the end shows the
            ' error text.
            If Len(RESULTADO) = 0 Then


                ult1 = "Select top1 * from FASIGNA order by numero desc"
                ' The operator text from lbldniper picks the certificate and is also passed to
                ' AltaFasigna as the second argument.
                owncreden = lbldniper.Text


                ' The same txtfecha value fills the entry date, the status date and the record
                ' date.
                X1.FECHA = txtfecha.Text
                X1.FECHASITUACION = txtfecha.Text
                X1.FECHA_ENT = txtfecha.Text
                X1.PARTIDO = CBpartido.SelectedValue
                X1.CIVILPENAL = RadioGroup1.EditValue
                X1.DEFENDIDOAPE1 = Txtape1.Text.ToUpper
                X1.CODIGOPROC = ""
                Try
                    X1.DEFENDIDOAPE2 = txtape2.Text.ToUpper
                Catch ex As Exception
                    X1.DEFENDIDOAPE2 = ""
                End Try

                X1.OBSERVA = TextObservaPDF.Text
                X1.DEFENDIDONOMBRE1 = txtnombre1.Text.ToUpper
                X1.DEFENDIDO = lblnombre.Text


                ' The one-line address starts from the combo's value, while the separate TIPOVIA
                ' field takes the label text instead.
                Dim DirCN As String
                DirCN = ComboTipovia.SelectedValue
                X1.TIPOVIA = LblTipoVia.Text.ToUpper.Trim
                X1.NOMBREVIA = txtdomicilio.Text.ToUpper.Trim
                X1.LETRA = TXTLetra.Text.ToUpper.Trim
                DirCN = DirCN & " " & txtdomicilio.Text.ToUpper.Trim
                ' Each part is appended only when its box is non-empty, in the order number (" Nº
                ' "), staircase (" ESC "), floor (with "º"), door, then other. An empty box leaves
                ' its X1 field unset.
                If Not String.IsNullOrEmpty(TXTnumcalle.Text) Then DirCN = DirCN & " Nº " & SoloNumeros(TXTnumcalle.Text) : X1.NUMEROCALLE = SoloNumeros(TXTnumcalle.Text)
                If Not String.IsNullOrEmpty(TXTEscalera.Text) Then DirCN = DirCN & " ESC " & SoloNumeros(TXTEscalera.Text) : X1.ESCALERA = SoloNumeros(TXTEscalera.Text)
                If Not String.IsNullOrEmpty(TXTPiso.Text) Then DirCN = DirCN & " " & SoloNumeros(TXTPiso.Text) & "º" : X1.PISO = SoloNumeros(TXTPiso.Text)
                If Not String.IsNullOrEmpty(TXTPuerta.Text) Then DirCN = DirCN & " " & TXTPuerta.Text : X1.PUERTA = TXTPuerta.Text
                If Not String.IsNullOrEmpty(TXTOtros.Text) Then DirCN = DirCN & " " & TXTOtros.Text : X1.OTROS = TXTOtros.Text
                Try
                    X1.DEFENDIDOD = DirCN.ToUpper.Trim
                Catch ex As Exception
                    X1.DEFENDIDOD = ""
                End Try

                ' The municipality and province codes come from labels, not from the postcode or
                ' town boxes.
                X1.MUNICIPIOINE = LblMunicipio.Text
                X1.PROVINCIAINE = LblCodigoINE.Text

                Try
                    X1.DEFENDIDOCP = txtcp.Text
                    X1.DEFENDIDOP = txtpobla.Text
                Catch ex As Exception
                    X1.DEFENDIDOCP = ""
                End Try
                Try
                    X1.DEFENDIDOPROVI = txtprovi.Text
                Catch ex As Exception
                    X1.DEFENDIDOPROVI = ""
                End Try


                Try
                    X1.DEFENDIDOFIJO = txtfijo.Text
                Catch ex As Exception
                    X1.DEFENDIDOFIJO = ""
                End Try
                Try
                    X1.DEFENDIDOMOVIL = txtmovil.Text
                Catch ex As Exception
                    X1.DEFENDIDOMOVIL = ""
                End Try
                Try
                    X1.DEFENEMAIL = txtemail.Text
                Catch ex As Exception
                    X1.DEFENEMAIL = ""
                End Try
                X1.TIPOENVIO = RadioGroup2.EditValue
                Try
                    X1.DEFENDIDOTIPODOC = tipod.Text
                Catch ex As Exception
                    X1.DEFENDIDOTIPODOC = "S"
                End Try
                Try
                    X1.DEFENDIDONIF = txtcif.Text.ToUpper
                Catch ex As Exception
                    X1.DEFENDIDONIF = ""
                    X1.DEFENDIDOTIPODOC = "S"
                End Try
                ' Any value other than "H", including nothing selected, is sent as "M".
                If RadioGroup3.EditValue = "H" Then X1.SEXO = "H" Else X1.SEXO = "M"



                Dim QMAT2 As String, QJURI2 As String : QMAT2 = "" : QJURI2 = ""
                Dim Materia As String : Materia = materiac.SelectedItem

                ' With violence ticked, sex "H" gives "99" and any other sex gives "S"; unticked
                ' gives "N". The P-5 and P+5 cases below only switch to "G" on "S".
                If violencia.Checked = True Then
                    If X1.SEXO = "H" Then
                        X1.VIOLENCIA = "99"
                    Else
                        X1.VIOLENCIA = "S"
                    End If
                Else
                    X1.VIOLENCIA = "N"
                End If

                ' Example: "P-5" with violence ticked and sex M gives VIOLENCIA "S", QMAT2 "G" and
                ' QJURI2 "P". With sex H it gives "99", so QMAT2 stays "P-5". A subject not listed
                ' here leaves both codes empty.
                Select Case Materia
                    Case "Violencia Penal" : QMAT2 = "G" : QJURI2 = "P"
                    Case "Extranjeria" : QMAT2 = "E" : QJURI2 = "E"
                    Case "P-5"
                        If X1.VIOLENCIA = "S" Then QMAT2 = "G" Else QMAT2 = "P-5"
                        QJURI2 = "P"
                    Case "P+5"
                        If X1.VIOLENCIA = "S" Then QMAT2 = "G" Else QMAT2 = "P+5"
                        QJURI2 = "P"
                    Case "PE", "Penitenciario" : QMAT2 = "E" : QJURI2 = "P"
                    Case "Civil"
                        QJURI2 = "C"
                        If X1.VIOLENCIA = "S" Then QMAT2 = "V" Else QMAT2 = "C"
                        QMAT2 = "C"
                    Case "Social" : QMAT2 = "S" : QJURI2 = "S"
                    Case "Violencia Civil" : QMAT2 = "V" : QJURI2 = "V"
                    Case "Mercantil" : QMAT2 = "MER" : QJURI2 = "M"
                    Case "Contencioso" : QMAT2 = "O" : QJURI2 = "O"
                    Case "Militar" : QMAT2 = "M" : QJURI2 = "I"
                End Select
                X1.MATERIA = QMAT2
                X1.JURISDICCION = QJURI2
                If Not String.IsNullOrEmpty(TextProced.Text) Then
                    If TextProced.Text.Length > 10 Then
                        Try
                            X1.PROCEDIMIE = TextProced.Text.Substring(0, 40).ToUpper
                        Catch ex As Exception
                            X1.PROCEDIMIE = ""
                        End Try
                    Else
                        Try
                            X1.PROCEDIMIE = TextProced.Text.ToUpper
                        Catch ex As Exception
                            X1.PROCEDIMIE = ""
                        End Try
                    End If
                End If

                ' Turns the case number typed into txtautos into five digits, two digits and a
                ' four-digit year. The mask, underscores and commas are removed first, and the
                ' comma becomes a dot.
                Dim CP1 As String : CP1 = ""
                Try
                    CP1 = Replace(txtautos.Text, "_____, __ / ____", "")
                    CP1 = Replace(CP1, "_", "")
                    CP1 = Replace(CP1, ",", ".")
                    ' Text of two characters or fewer leaves NUMEROAUTOS unset.
                    If CP1.Length > 2 Then
                        Dim A1, A2, A3 As String  ' 0000.00/0000
                        Dim Pos1, Pos2, Pos3 As Integer
                        Try
                            Pos1 = InStr(CP1, ".")
                        Catch ex As Exception
                            Pos1 = InStr(CP1, "/")
                        End Try

                        ' Without a dot the slash marks the end of the number. Example: "45/23"
                        ' gives Pos1 3, A1 "45", A2 "00045", A3 "00", A4 "2023", so the field
                        ' becomes "00045.00/2023".
                        If Pos1 = 0 Then Pos1 = InStr(CP1, "/")
                        ' recupera los numeros del procedimiento hasta el punto >>> 0000.0000
                        A1 = Microsoft.VisualBasic.Left(CP1, Pos1 - 1)
                        A2 = ""
                        ' Left-pads the number to five digits; a number longer than five digits
                        ' leaves A2 empty.
                        If Len(A1) = 1 Then A2 = "0000" & A1
                        If Len(A1) = 2 Then A2 = "000" & A1
                        If Len(A1) = 3 Then A2 = "00" & A1
                        If Len(A1) = 4 Then A2 = "0" & A1
                        If Len(A1) = 5 Then A2 = A1
                        ' recupera los años del procedimiento -------------------------------------
                        A3 = "" : Pos2 = InStr(CP1, ".")
                        Try
                            A3 = Mid(CP1, Pos1 + 1, 2)
                        Catch ex As Exception
                            A3 = "00"
                        End Try
                        If Pos2 = 0 Then A3 = "00"
                        Dim A4 As String = "" : Pos3 = InStr(CP1, "/")
                        ' Example: "123,05/2023" becomes "123.05/2023". Pos1 is 4, A3 is "05",
                        ' Pos3 is 8 and Mid from 9 gives "2023", so the result is "00123.05/2023".
                        A4 = Mid(CP1, Pos3 + 1, CP1.Length - Pos1)
                        A4 = Replace(A4, "/", "")
                        ' Two-digit years get "20" in front and three-digit years get "2"; four
                        ' digits are kept.
                        If Len(A4) = 2 Then A4 = "20" & A4
                        If Len(A4) = 3 Then A4 = "2" & A4
                        If A3.Length = 0 Then A3 = "00"
                        If A3.Length = 1 Then A3 = "0" & A3
                        If A3.Length = 2 Then A3 = A3

                        Try
                            X1.NUMEROAUTOS = A2 & "." & A3 & "/" & A4
                        Catch ex As Exception
                            X1.NUMEROAUTOS = ""
                        End Try
                    End If
                Catch ex As Exception
                    ' Text with neither a dot nor a slash makes Pos1 0, so Left gets length -1 and
                    ' throws, and the raw text such as "12345" is stored as typed.
                    X1.NUMEROAUTOS = txtautos.Text
                End Try

                ' Every branch stores Tribunal.Text unchanged.
                Try
                    If Not String.IsNullOrEmpty(Tribunal.Text) Then
                        Try
                            X1.TRIBUNAL = Tribunal.Text
                        Catch ex As Exception
                            X1.TRIBUNAL = Tribunal.Text
                        End Try
                    Else
                        X1.TRIBUNAL = Tribunal.Text
                    End If
                Catch ex As Exception
                    X1.TRIBUNAL = Tribunal.Text
                End Try


                Try
                    ' An empty or non-numeric lawyer number is sent as 0.
                    X1.LETRADO1 = CInt(Letrado.Text)
                Catch ex As Exception
                    X1.LETRADO1 = 0
                End Try
                X1.DEFENDIDO = lblnombre.Text.ToUpper
                Try
                    X1.NIG = txtnig.Text
                Catch ex As Exception
                    X1.NIG = ""
                End Try

                X1.NACIONALIDAD = niso.Text
                If Checkaut.Checked Then X1.AUTORIZACION = "S" Else X1.AUTORIZACION = "N"

                X1.PAIS = niso.Text

                X1.REGIMENECONOMICO = REgEco.SelectedValue
                X1.ESTADOCIVIL = EstCivil.SelectedValue
                Try
                    X1.OBSERVAINT = TextObserva.Text
                Catch ex As Exception
                    X1.OBSERVAINT = ""
                End Try
                ' The execution note and TextFechaejec's text are appended after the internal
                ' notes.
                If Ejec.Checked = True Then
                    Try
                        X1.OBSERVAINT = X1.OBSERVAINT & " Ejecución de Sentencia.:" & " " & TextFechaejec.Text
                    Catch ex As Exception
                        X1.OBSERVAINT = ""
                    End Try
                End If

                ' The procedure prefers TextNumproced over TextProced, and text over 40 characters
                ' is cut to its first 39. A 45-character entry sends 39.
                If String.IsNullOrEmpty(TextNumproced.Text) Then
                    If String.IsNullOrEmpty(TextProced.Text) Then
                        X1.PROCEDIMIE = ""
                    Else
                        Try
                            If TextProced.Text.Length > 40 Then
                                X1.PROCEDIMIE = TextProced.Text.Substring(0, 39)
                            Else
                                X1.PROCEDIMIE = TextProced.Text
                            End If
                        Catch ex As Exception

                        End Try
                    End If
                Else
                    Try
                        If TextNumproced.Text.Length > 40 Then
                            X1.PROCEDIMIE = TextNumproced.Text.Substring(0, 39)
                        Else
                            X1.PROCEDIMIE = TextNumproced.Text
                        End If
                    Catch ex As Exception

                    End Try

                End If
                ' The claim text prefers TextProced, but the Select below replaces it with 1 to 4
                ' whenever RadioGroup4 has a selection.
                If String.IsNullOrEmpty(TextProced.Text) Then
                    If String.IsNullOrEmpty(TextNumproced.Text) Then
                        X1.PRETENSION = ""
                    Else
                        X1.PRETENSION = TextNumproced.Text
                    End If
                Else
                    X1.PRETENSION = TextProced.Text
                End If
                ' Every record built here is sent with status "REG".
                X1.SITUACION = "REG"
                If Checkmenor.Checked Then X1.MENOR = "S" Else X1.MENOR = "N"
                X1.PRESTACIONESTIPO = LblPrestaciones.Text

                Select Case RadioGroup4.SelectedIndex
                    Case 0 : X1.PRETENSION = 1
                    Case 1 : X1.PRETENSION = 2
                    Case 2 : X1.PRETENSION = 3
                    Case 3 : X1.PRETENSION = 4
                End Select


                X1.PAIS = naciniso.SelectedValue
                X1.DEFENDIDOTIPODOC = combotipodoc.SelectedValue
                ' For criminal cases the short case number is derived from txtautos. Underscores
                ' are removed, the comma becomes a dot, ".00" and the "20" after the slash are
                ' removed, then leading zeros. Example: "00123,00/2023" becomes "123/23".
                If X1.CIVILPENAL = "P" Then
                    If String.IsNullOrEmpty(TextNumproced.Text) Then
                        If Not String.IsNullOrEmpty(txtautos.Text) Then
                            Dim mm As String : mm = Replace(txtautos.Text, "_____,__/____", "").Trim
                            mm = Replace(txtautos.Text, "_", "")
                            mm = Replace(mm, ",", ".")
                            mm = Replace(mm, ".00", "")
                            mm = Replace(mm, "/20", "/")
                            mm = mm.TrimStart("0")
                            X1.NUMEROPROC = mm
                        Else
                            X1.NUMEROPROC = ""
                        End If
                    Else

                        Dim Nproc As String
                        If Not String.IsNullOrEmpty(txtautos.Text) Then
                            Nproc = Replace(txtautos.Text, "_____,__/____", "").Trim
                            Nproc = Replace(Nproc, "_", "")
                            Nproc = Replace(Nproc, ",", ".")
                            Nproc = Replace(Nproc, ".00", "")
                            Nproc = Replace(Nproc, "/20", "/")

                        Else
                            Nproc = ""
                        End If

                        ' With a procedure number typed, it goes in front of the cleaned case
                        ' number and the whole is cut to 15 characters. Example: "DP" and
                        ' "00045,00/2024" give "DP 45/24".
                        X1.NUMEROPROC = TextNumproced.Text.Trim & " " & Nproc.TrimStart("0")
                        If X1.NUMEROPROC.Length > 15 Then
                            X1.NUMEROPROC = X1.NUMEROPROC.Substring(0, 15)
                        End If
                    End If
                Else
                    ' Other jurisdictions use the same cleanup without a prefix or a length cut.
                    ' Any exception leaves NUMEROPROC unset.
                    Dim Nproc2 As String
                    Try
                        Nproc2 = Replace(txtautos.Text, "_____,__/____", "").Trim
                    Catch ex As Exception
                        Nproc2 = ""
                    End Try
                    Try
                        Nproc2 = Replace(Nproc2, "_", "")
                        Nproc2 = Replace(Nproc2, ",", ".")
                        Nproc2 = Replace(Nproc2, ".00", "")
                        Nproc2 = Replace(Nproc2, "/20", "/")
                        Nproc2 = Nproc2.TrimStart("0")
                        Dim xx As Integer
                        For xx = 1 To Len(Nproc2)
                            If Mid(Nproc2, xx, 1) <> "0" Then
                                Dim CP3 As String
                                CP3 = Mid(Nproc2, xx)
                                Exit For
                            End If
                        Next
                        X1.NUMEROPROC = Nproc2

                    Catch ex As Exception

                    End Try
                End If
                ' Authorisation is asked again when unchecked. A reply of OK or Yes continues.
                Dim RESAUTO As String : RESAUTO = "KO"
                If Checkaut.Checked = False Then
                    Dim Mcheck As MsgBoxResult = MsgBox("Autorización NO marcado, Continuar?", MsgBoxStyle.YesNo)
                    If Mcheck = MsgBoxResult.Ok Or Mcheck = MsgBoxResult.Yes Then RESAUTO = "OK"
                Else
                    RESAUTO = "OK"
                End If

                If RESAUTO = "OK" Then
                    Dim D1 As String : D1 = ""
                    Dim Result2 As String()
                    ' The service reply is split on commas and must give exactly two parts. The
                    ' first is converted to a number and the second is shown as the registry text.
                    Result2 = Split(pp.AltaFasigna(X1, owncreden), ",")
                    If Result2.Length = 2 Then
                        Dim Ret2, Ret1 As String
                        Ret2 = Result2(1)
                        Ret1 = Result2(0)
                        ' A first part of 0 or less counts as a failed send: the record is stored
                        ' locally through guardar instead.
                        If CInt(Ret1) > 0 Then
                            txtRegistro.Text = Ret2
                            numeronie.Text = CInt(Ret1)

                            ' When no local number is set yet, the highest numero in local FASIGNA
                            ' is taken. If that query fails, the registry text is used instead.
                            If Numeroant.Text = 0 Then
                                Try
                                    Dim query As String : query = "Select top 1 numero,claveunica from FASIGNA order by numero desc"


                                    Dim newds As DataSet = dataconn.createdatasetdeleg(query)
                                    Dim irow As DataRow = newds.Tables(0).NewRow
                                    Dim numeros As Integer = newds.Tables(0).Rows(0)(0)
                                    Numeroant.Text = numeros

                                Catch ez As Exception
                                    Numeroant.Text = txtRegistro.Text
                                End Try


                            End If
                            Try
                                ' Removes the local copy once the service has accepted it. A
                                ' non-numeric Numeroant makes CLng throw, the empty Catch swallows
                                ' it, and nothing is deleted.
                                Dim b1 As String = "delete from FASIGNA where numero=" & CLng(Numeroant.Text)
                                dataconn.ExecSqldeleg(b1)
                            Catch
                            End Try

                            Try
                                ' Logs the service number, the registry text, the current time and
                                ' the local number; quotes are doubled before insertion. Failures
                                ' are ignored, so the success message still appears.
                                Dim control As String = "insert into FASIGNA_ENVIO (NUMERO, NIE, ENVIOFECHA, NUMEROLOCAL) VALUES("
                                control = control & CInt(Ret1) & "," & "'" & txtRegistro.Text.Replace("'", "''") & "'" & "," & "'" & Date.Now & "'" & "," & "'" & Numeroant.Text.Replace("'", "''") & "'" & ")"

                                dataconn.ExecSqldeleg(control)
                            Catch
                            End Try
                            ' These buttons are re-enabled only after a successful send.
                            BtnDNI1.Enabled = True
                            BtnDni2.Enabled = True
                            BtnOtros.Enabled = True
                            BtnSetencia.Enabled = True
                            BtnSolicitud.Enabled = True
                            Btrepre.Enabled = True
                            BtnPetNIE.Enabled = True
                            Btrepre.Enabled = True

                            MsgBox("Registro Enviado - con NIE.: " & txtRegistro.Text)
                        Else
                            guardar()
                            MsgBox("Error en Envio - Registro Guardado")
                        End If
                    Else
                        ' Any reply that does not split into exactly two parts lands here; nothing
                        ' is saved locally in this case.
                        MsgBox(Result2.ToString)
                    End If
                End If


            Else
                ' Shows comprobacion's text or "Error GUARDIA" when either stopped the record
                ' being built.
                MsgBox("Error - " & RESULTADO)
            End If

        End If

    End Sub


End Class
End Namespace
