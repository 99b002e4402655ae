' Validates and drives the NIE assignment form. comprobacion gathers every failed check into one
' message string, and the event handlers keep derived fields in step with user input. Several
' handlers chain through control events: choosing a partido sets Tribunal, and Tribunal's
' TextChanged then looks up the court name. The matter radio group both rebuilds the materia list
' and decides which checks comprobacion runs. Lookups go through connabog.createdatasetdeleg
' against FTRIBUNA, FMPPOB and FPAIS_ISO. The partner, representative and scanning dialogs open
' only once txtRegistro holds a registration: prefix "03" for PedirDatos, 11 characters for
' Escanear.
Imports System.Linq
Imports System.Net.Mail
Imports cn_Bravo
Imports cnabogacia
Imports ABCpdf9
Imports System.Security.Cryptography.X509Certificates

Namespace Delegacionesv2
    Partial Public Class FormAsignaNIE
        Inherits Formbase

        ''' <summary>
        ''' Runs every check regardless of earlier failures and appends one fragment per failure, so
        ''' an empty return means the form passed. Which checks apply depends on
        ''' RadioGroup1.SelectedIndex: 0 is civil, 1 penal and 2 extranjería, as the messages below
        ''' show. Fragments have no separator beyond their own spaces or dashes.
        ''' </summary>
        Private Function comprobacion() As String
            Dim mensajerror As String = ""
            Dim cn As New connabog

            If Checkmenor.Checked Then
                If dtrepresentante.Rows.Count = 0 Then
                    ' crear otro form para introduir los datos del representante legal

                End If

            End If
            ' posicion 9-9+4 (rango entre 1992 a año actual 2020 en adelante
            If Me.RadioGroup1.SelectedIndex = 1 Then
                ' Underscores are removed so unfilled mask positions don't count toward the
                ' length, which must then be exactly 19.
                Dim NIG1 As String = Replace(txtnig.Text, "_", "")

                ' comprobaciones nig
                If Len(NIG1) <> 19 Then
                    mensajerror = mensajerror & " Error En NIG "
                Else
                    ' Mid is 1-based, so this is the eighth character: in 1234567P20210001234 it
                    ' is P, which passes. The accepted set also includes the digits 1 to 4, beyond
                    ' the letters named in the message.
                    Dim valorposocho As String = Mid(NIG1, 8, 1).ToUpper
                    If valorposocho = "C" Or valorposocho = "P" Or valorposocho = "S" Or
                                      valorposocho = "O" Or valorposocho = "6" Or valorposocho = "E" Or valorposocho = "M" Or valorposocho = "1" Or valorposocho = "2" Or valorposocho = "3" Or valorposocho = "4" Then

                        '( //Caracter 8: C -> Civil;  P -> Penal;  S -> Social;  O -> Menores; 6 -> contencioso; E-> Extranjeria; M -> Mercantil;) ?

                    Else
                        mensajerror = mensajerror & "- Caracter posicion 8 en el NIG - no valido solo (C,P,S,O,6,E,M)-" & valorposocho

                    End If

                    ' Characters 9 to 12 hold the year, 2021 in the example above. Val turns a
                    ' non-numeric year into 0, which fails the range. Accepted years run from 1993
                    ' to the current year inclusive.
                    Dim anio As String = Mid(NIG1, 9, 4)


                    Try
                        If Val(anio) > 1992 And Val(anio) < (Date.Now.Year + 1) Then
                        Else
                            mensajerror = mensajerror & "- Caracteres del 9 al 12 debe se un año valido"
                        End If
                    Catch ex As Exception
                        mensajerror = mensajerror & "- Caracteres del 9 al 12 debe se un año valido - error conversión - "

                    End Try


                End If
            Else

                If Me.RadioGroup1.SelectedIndex = 2 Then
                    ' Only extranjería checks nationality, using the code that
                    ' naciniso_SelectedIndexChanged writes into niso.
                    If niso.Text = "ESP" Or niso.Text = "España" Then
                        mensajerror = mensajerror & "- Extranjeria no puede ser Español - "
                    End If
                End If
            End If


            ' materiac is refilled by RadioGroup1_SelectedIndexChanged, so this fails only when no
            ' item is selected.
            If String.IsNullOrEmpty(materiac.SelectedItem) Then
                mensajerror = mensajerror & " Debe Elegir Materia "


            End If

            ' Single quotes are doubled so a code containing one stays inside the SQL literal. An
            ' unknown or empty code returns no rows and adds the Tribunal message.
            Dim sql1 As String = "Select materia,civilpenal from Ftribuna where codigo='" & Replace(Tribunal.Text, "'", "''") & "'"


            Dim dt1 As DataSet = cn.createdatasetdeleg(sql1)
            Dim codigopenal As String
            If dt1.Tables(0).Rows.Count = 0 Then
                mensajerror = mensajerror & " Tribunal Obligatorio "

            Else
                Try
                    ' Column 0 (materia) drives the cross-checks: C conflicts with penal and
                    ' extranjería, P-5 with civil and extranjería, and E with civil and penal. Any
                    ' other value passes.
                    codigopenal = dt1.Tables(0).Rows(0).Item(0)
                    If codigopenal = "C" And Me.RadioGroup1.SelectedIndex = 1 Then
                        mensajerror = mensajerror & " ERROR ->Tribunal Civil y Materia Penal "
                    End If

                    If codigopenal = "P-5" And Me.RadioGroup1.SelectedIndex = 0 Then
                        mensajerror = mensajerror & " ERROR ->Tribunal Penal y Materia Civil "
                    End If
                    If codigopenal = "C" And Me.RadioGroup1.SelectedIndex = 2 Then
                        mensajerror = mensajerror & " ERROR ->Tribunal Civil y Materia Extranjeria "
                    End If
                    If codigopenal = "P-5" And Me.RadioGroup1.SelectedIndex = 2 Then
                        mensajerror = mensajerror & " ERROR ->Tribunal Penal y Materia Extranjeria "
                    End If
                    If codigopenal = "E" And Me.RadioGroup1.SelectedIndex = 0 Then
                        mensajerror = mensajerror & " ERROR ->Tribunal Extranjeria y Materia Civil "
                    End If
                    If codigopenal = "E" And Me.RadioGroup1.SelectedIndex = 1 Then
                        mensajerror = mensajerror & " ERROR ->Tribunal Extranjeria y Materia Penal "
                    End If

                Catch ex As Exception
                    ' If reading materia throws, for example when it is DBNull and cannot become a
                    ' String, civilpenal is read instead and none of the cross-checks run.
                    codigopenal = dt1.Tables(0).Rows(0).Item(1)

                End Try

            End If
            If Me.RadioGroup1.SelectedIndex = 1 Then
                ' Commas become periods and mask underscores are dropped before the length test,
                ' so a penal autos number must come to exactly 13 characters.
                Dim nautos As String = Replace(txtautos.Text, ",", ".")
                nautos = Replace(nautos, "_", "")
                If Len(nautos) <> 13 Then
                    mensajerror = mensajerror & " Error Nº Autos "

                End If
            End If

            ' obligar a que se introduce cif o nif
            If String.IsNullOrEmpty(txtcif.Text) Then
                mensajerror = mensajerror & " CIF/NIF Obligatorio "
            End If

            Try
                ' Indexes 0 to 3 are accepted; -1, meaning nothing chosen, fails.
                If Me.RadioGroup4.SelectedIndex >= 0 And Me.RadioGroup4.SelectedIndex < 4 Then

                Else
                    mensajerror = mensajerror & " Error Demandate/denunciado Obligatorio "
                End If
            Catch ex As Exception
                mensajerror = mensajerror & " Error Demandate/denunciado Obligatorio "
            End Try

            If Me.RadioGroup1.SelectedIndex = 0 Then
                ' Only civil (index 0) requires the pretensión text.
                If String.IsNullOrEmpty(TextProced.Text) Then
                    mensajerror = mensajerror & " Pretensión Obligatoria "


                End If
            End If


            Try
                If Not String.IsNullOrEmpty(FechaG.Text) Then
                    ' When FechaG has text, TextFechaejec is parsed and a date before 1 January
                    ' 2010 adds the message. An empty or unparseable value makes CDate throw; the
                    ' catch ignores it and no message is added.
                    If CDate(TextFechaejec.Text) < New Date(2010, 1, 1) Then
                        mensajerror = mensajerror & " Fecha Erronea "
                    End If
                End If
            Catch ex As Exception

            End Try
            Return mensajerror
        End Function

        ''' <summary>
        ''' Clears only the case fields: registration, procedure, autos, pretensión, NIG and court
        ''' name. Person and address fields keep their values, and Tribunal keeps its code.
        ''' </summary>
        Private Sub BtnNuevoReg_Click(sender As Object, e As EventArgs) Handles BtnNuevoReg.Click
            txtRegistro.Text = ""
            txtRegistro.Refresh()
            TextNumproced.Text = ""
            TextNumproced.Refresh()
            txtautos.Text = ""
            txtautos.Refresh()
            TextProced.Text = ""
            TextProced.Refresh()
            txtnig.Text = ""
            txtnig.Refresh()
            Texttribu.Text = ""
            Texttribu.Refresh()

        End Sub

        Private Sub Butpareja_Click(sender As Object, e As EventArgs) Handles Butpareja.Click
            Try
                ' Substring throws on text shorter than two characters, and the catch turns that
                ' into the same prompt as a wrong prefix. So an empty registration also asks for
                ' the NIE first.
                If txtRegistro.Text.Substring(0, 2) = "03" Then
                    ' The modal dialog receives the registration, delegation and user labels. The
                    ' tipo value is the only difference between this handler, Button2_Click and
                    ' Btrepre_Click.
                    Dim pdatos As New PedirDatos
                    pdatos.txtNumeroRegistro.Text = txtRegistro.Text
                    pdatos.lbldeleg.Text = Me.lbldeleg.Text
                    pdatos.lbldniper.Text = Me.lbldniper.Text
                    pdatos.tipo = "C"    ' para meter en la tabla parejas


                    pdatos.ShowDialog()


                Else

                    MsgBox("Primero Pedir NIE")
                End If
            Catch ex As Exception
                MsgBox("Primero Pedir NIE")
            End Try


        End Sub

        Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
            Try
                If txtRegistro.Text.Substring(0, 2) = "03" Then
                    Dim pdatos As New PedirDatos
                    pdatos.txtNumeroRegistro.Text = txtRegistro.Text
                    pdatos.lbldeleg.Text = Me.lbldeleg.Text
                    pdatos.lbldniper.Text = Me.lbldniper.Text
                    ' Same flow as Butpareja_Click except tipo is H.
                    pdatos.tipo = "H"    ' para meter en la tabla parejas


                    pdatos.ShowDialog()


                Else

                    MsgBox("Primero Pedir NIE")
                End If
            Catch ex As Exception
                MsgBox("Primero Pedir NIE")
            End Try

        End Sub

        Private Sub Txtape1_LostFocus(sender As Object, e As EventArgs) Handles Txtape1.LostFocus


        End Sub

        Private Sub ComboTipovia_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboTipovia.SelectedIndexChanged
            LblTipoVia.Text = Me.ComboTipovia.SelectedValue

        End Sub

        Private Sub Checkmenor_CheckedChanged(sender As Object, e As EventArgs) Handles Checkmenor.CheckedChanged
            If Checkmenor.Checked Then
                ' Btrepre opens the representative dialog and is available only while the minor
                ' box is ticked.
                Btrepre.Enabled = True

            Else
                Btrepre.Enabled = False

            End If
        End Sub

        Private Sub CBpartido_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles CBpartido.SelectionChangeCommitted
            ' Reuses the DragOver handler to map the partido to a court code, passing Nothing as
            ' the event args, which that handler never reads.
            If CBpartido.SelectedItem IsNot Nothing Then CBpartido_DragOver(sender, Nothing)
        End Sub

        Private Sub CBpartido_DragOver(sender As Object, e As DragEventArgs) Handles CBpartido.DragOver
            Dim LJ As String = CBpartido.SelectedItem.ToString
            ' Items are read as "[code, name]": the text before the first comma, trimmed and
            ' without "[", is the code, so "[14, Norte]" gives 14. An item without a comma makes
            ' InStr return 0 and Left receive -1, which throws.
            Dim codigojuzga As String = Strings.Left(LJ, Strings.InStr(LJ, ",") - 1).ToString.Trim
            codigojuzga = Strings.Replace(codigojuzga.ToUpper, "[", "")

            ' Only civil (index 0) gets a default court. Codes not listed leave Tribunal
            ' untouched, and 10 and 12 both map to V120. Setting Tribunal.Text fires
            ' Tribunal_TextChanged, which fills Texttribu.
            If Me.RadioGroup1.SelectedIndex = 0 Then
                If codigojuzga = "1" Then
                    Tribunal.Text = "V10"
                End If
                If codigojuzga = "11" Then
                    Tribunal.Text = "V111"
                End If
                If codigojuzga = "14" Then
                    Tribunal.Text = "V70"
                End If
                If codigojuzga = "7" Then
                    Tribunal.Text = "V80"
                End If
                If codigojuzga = "2" Then
                    Tribunal.Text = "V20"
                End If
                If codigojuzga = "12" Then
                    Tribunal.Text = "V120"
                End If
                If codigojuzga = "10" Then
                    Tribunal.Text = "V120"
                End If
            End If
        End Sub

        Private Sub Txtape1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txtape1.KeyPress
            Dim vv As String
            vv = SoloAlfaNumerico(e.KeyChar)
            ' Lets through digits, letters, separator characters such as space, and backspace
            ' (char 8). Anything else, including hyphens and apostrophes, is swallowed by setting
            ' Handled.
            If Char.IsDigit(e.KeyChar) Then
                e.Handled = False
            ElseIf Char.IsLetter(e.KeyChar) Then
                e.Handled = False
            ElseIf Char.IsSeparator(e.KeyChar) Then
                e.Handled = False
            ElseIf e.KeyChar = Convert.ToChar(8) Then
                e.Handled = False
            Else
                e.Handled = True
            End If


        End Sub

        Private Sub txtcif_LostFocus(sender As Object, e As EventArgs) Handles txtcif.LostFocus
            Dim cn As New connabog
            ' Only document types D, E and N are checked. ValidateNif returns a string, and only
            ' the exact text False triggers the warning. Focus still leaves the field and the
            ' value stays.
            If combotipodoc.SelectedValue.ToString = "D" Or combotipodoc.SelectedValue.ToString = "E" Or combotipodoc.SelectedValue.ToString = "N" Then
                Dim miconfirm As String = cn.ValidateNif(txtcif.Text.ToUpper)
                If miconfirm = "False" Then
                    MsgBox("DNI/NIE/NIF - Erroneo")

                End If
            End If


        End Sub

        Private Sub txtape2_LostFocus(sender As Object, e As EventArgs) Handles txtape2.LostFocus
            If Len(txtape2.Text) > 0 Then
                ' The label is "APE1 APE2, NOMBRE", upper-cased and trimmed, rebuilt from all
                ' three fields: "a", "b ", "c" gives "A B, C"; with this field empty, "A, C".
                lblnombre.Text = Txtape1.Text.ToUpper.Trim & " " & txtape2.Text.ToUpper.Trim & ", " & txtnombre1.Text.ToUpper.Trim
                lblnombre.Refresh()
            Else
                lblnombre.Text = Txtape1.Text.ToUpper.Trim & ", " & txtnombre1.Text.ToUpper.Trim
            End If
        End Sub

        Private Sub txtnombre1_LostFocus(sender As Object, e As EventArgs) Handles txtnombre1.LostFocus

            If Len(txtnombre1.Text) > 0 Then
                ' With txtape2 empty this yields "A , C", with a space before the comma, whereas
                ' txtape2_LostFocus drops that space.
                lblnombre.Text = Txtape1.Text.ToUpper.Trim & " " & txtape2.Text.ToUpper.Trim & ", " & txtnombre1.Text.ToUpper.Trim
                lblnombre.Refresh()
            End If
        End Sub

        Private Sub txtcp_LostFocus(sender As Object, e As EventArgs) Handles txtcp.LostFocus
            If Len(txtcp.Text) > 1 Then
                ' Needs at least two characters. The full code is looked up first; POB_DES fills
                ' the town, and the two code columns go to the labels.
                Dim sql As String = "Select  POB_DES,CODIGOINE,CODPROV from FMPPOB  where POB_COD='" & Replace(txtcp.Text, "'", "''") & "'"
                Dim cn As New connabog
                Dim dt As New DataSet
                dt = cn.createdatasetdeleg(sql)
                ' The Try covers only reading the rows; an exception from createdatasetdeleg
                ' itself is raised outside it.
                Try

                    If dt.Tables(0).Rows.Count > 0 Then
                        txtpobla.Text = dt.Tables(0).Rows(0).Item(0)
                        LblMunicipio.Text = dt.Tables(0).Rows(0).Item("CODIGOINE")
                        LblCodigoINE.Text = dt.Tables(0).Rows(0).Item("CODPROV")
                        ' The first two characters of the same code are then looked up in the same
                        ' table to get the province name, so 28001 looks up 28. This runs only
                        ' when the first lookup found a row.
                        Dim sql1 As String = "Select POB_DES,CODIGOINE,CODPROV from FMPPOB where pob_cod='" & Replace(Strings.Left(txtcp.Text, 2), "'", "''") & "'"

                        Dim dt1 As DataSet = cn.createdatasetdeleg(sql1)

                        If dt1.Tables(0).Rows.Count > 0 Then
                            txtprovi.Text = dt1.Tables(0).Rows(0).Item("POB_DES")
                        End If

                    End If
                Catch ex As Exception

                End Try
            End If
        End Sub

        Private Sub btcp_Click(sender As Object, e As EventArgs) Handles btcp.Click
            Dim bcp As New buscaCP
            Dim respuesta As String
            ' Modal postcode search. Its fields are copied back whatever the dialog returns, and
            ' setting txtcp here does not run the LostFocus lookup.
            respuesta = bcp.ShowDialog(Me)
            txtcp.Text = bcp.codigocp
            txtcp.Refresh()
            txtpobla.Text = bcp.nombrelocal
            txtpobla.Refresh()
            txtprovi.Text = bcp.prov
            txtprovi.Refresh()
            LblMunicipio.Text = bcp.codigoineb
            LblMunicipio.Refresh()
            LblCodigoINE.Text = bcp.muni
            LblCodigoINE.Refresh()

        End Sub

        Private Sub combotipodoc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles combotipodoc.SelectedIndexChanged
            Try
                ' SelectedValue can be Nothing while the list is binding; the empty catch ignores
                ' that and leaves tipod as it was.
                tipod.Text = combotipodoc.SelectedValue.ToString
                tipod.Refresh()
            Catch ex As Exception

            End Try

        End Sub

        Private Sub RadioGroup1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles RadioGroup1.SelectedIndexChanged
            materiac.Items.Clear()
            ' FechaG is enabled only for EditValue P or E. The list is rebuilt from scratch, so
            ' comprobacion's materia check sees only items of the current matter.
            FechaG.Enabled = Me.RadioGroup1.EditValue = "P" Or Me.RadioGroup1.EditValue = "E"
            If Me.RadioGroup1.EditValue = "E" Then
                materiac.Items.Add("Extranjeria")
                materiac.SelectedIndex = 0
            End If
            If Me.RadioGroup1.EditValue = "P" Then
                materiac.Items.Add("P-5")
                materiac.Items.Add("P+5")
                materiac.Items.Add("Penitenciario")
                materiac.Items.Add("Violencia Penal")
                materiac.SelectedIndex = 0
            End If

            If Me.RadioGroup1.EditValue = "C" Then
                materiac.Items.Add("Civil")
                materiac.Items.Add("Social")
                materiac.Items.Add("Violencia Civil")
                materiac.Items.Add("Mercantil")
                materiac.Items.Add("Contencioso")
                materiac.Items.Add("Militar")
                materiac.SelectedIndex = 0
            End If
            ' Selects the first item again even when a branch already did. With an EditValue other
            ' than C, P or E, the list stays empty.
            materiac.SelectedIndex = 0
        End Sub

        Private Sub Buttonjuzga_Click(sender As Object, e As EventArgs) Handles Buttonjuzga.Click
            Dim bju As New buscaJuzgado7
            Dim nombrepartido As String
            Dim ljz As String

            If CBpartido.SelectedItem Is Nothing Then Exit Sub
            ljz = CBpartido.SelectedItem.ToString
            ' Keeps everything after the first comma. "[14, Norte]" (11 characters, comma at 4)
            ' gives " Norte]", which becomes " NORTE" once upper-cased and stripped of "]",
            ' leading space included.
            nombrepartido = Strings.Right(ljz, ljz.Length - InStr(ljz, ","))


            bju.Partido.Text = Replace(nombrepartido.ToUpper, "]", "")

            Dim resp As String = bju.ShowDialog(Me)
            ' Setting Tribunal can fire Tribunal_TextChanged and its name lookup; Texttribu is
            ' then set from the dialog regardless.
            Tribunal.Text = bju.codigo
            Texttribu.Text = bju.nombre
            Texttribu.Visible = True
            Texttribu.Refresh()

        End Sub

        Private Sub Tribunal_TextChanged(sender As Object, e As EventArgs) Handles Tribunal.TextChanged
            ' Runs on every change longer than one character, so each keystroke queries FTRIBUNA.
            ' With no match, Texttribu keeps its previous name.
            If Len(Tribunal.Text) > 1 Then

                Dim cn As New connabog
                Dim sql As String = "Select codigo,nombre FROM FTRIBUNA where codigo='" & Replace(Tribunal.Text, "'", "''") & "'"
                Dim dt As DataSet = cn.createdatasetdeleg(sql)
                Try


                    If dt.Tables(0).Rows.Count > 0 Then
                        Texttribu.Text = dt.Tables(0).Rows(0).Item(1)
                        Texttribu.Refresh()
                    End If
                Catch ex As Exception

                End Try

            End If
        End Sub

        Private Sub naciniso_SelectedIndexChanged(sender As Object, e As EventArgs) Handles naciniso.SelectedIndexChanged
            Try
                ' The selected value is quoted into the query, and the matched row's codigo goes
                ' to niso, which comprobacion compares with ESP. Query errors are ignored and
                ' leave niso unchanged.
                Dim codigo As String = "Select nombrepais,codigo from FPAIS_ISO where codigo='" & Replace(CStr(Me.naciniso.SelectedValue), "'", "''") & "'"

                Dim cn As New connabog
                Dim dtb As DataSet = cn.createdatasetdeleg(codigo)
                If dtb.Tables(0).Rows.Count > 0 Then

                    Me.niso.Text = dtb.Tables(0).Rows(0).Item("codigo")

                End If
            Catch ex As Exception

            End Try
        End Sub

        Private Sub EstCivil_SelectedIndexChanged(sender As Object, e As EventArgs) Handles EstCivil.SelectedIndexChanged
            Try


                ' Values C and H enable the partner button and any other value disables it. An
                ' exception reading SelectedValue leaves the button as it was.
                If Me.EstCivil.SelectedValue.ToString = "C" Or Me.EstCivil.SelectedValue.ToString = "H" Then
                    Butpareja.Enabled = True
                Else
                    Butpareja.Enabled = False
                End If
            Catch ex As Exception

            End Try
        End Sub

        Private Sub Letrado_TextChanged(sender As Object, e As EventArgs) Handles Letrado.TextChanged
            Dim dle As New ServDelegaciones.Delegaciones
            Dim ccert As X509Certificate2
            Dim cn As New connabog
            ' A client certificate for the user in lbldniper is loaded and attached on every
            ' change, before the length test. The service call runs only once more than three
            ' characters are typed.
            ccert = cn.certificado(lbldniper.Text)

            dle.ClientCertificates.Add(ccert)
            If Len(Letrado.Text) > 3 Then

                Textletrado.Text = dle.NombreColegiado(Letrado.Text)
                ' The returned name is stored in Textletrado, but the box is hidden.
                Textletrado.Visible = False
                Textletrado.Refresh()
            End If


        End Sub

        Private Sub Ejec_CheckedChanged(sender As Object, e As EventArgs) Handles Ejec.CheckedChanged
            If Ejec.Checked Then
                ' TextFechaejec, which comprobacion parses, is editable only while Ejec is ticked.
                TextFechaejec.Enabled = True
            Else
                TextFechaejec.Enabled = False
            End If
        End Sub

        Private Sub ComboPrestaciones_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboPrestaciones.SelectedIndexChanged
            LblPrestaciones.Text = ComboPrestaciones.SelectedValue
        End Sub


        Private Sub FillByToolStripButton_Click(sender As Object, e As EventArgs)
            Try
                ' Fills DataLocal.TDNI through the table adapter's FillBy query and shows any
                ' exception's message. No Handles clause ties this to a control here.
                Me.TDNITableAdapter.FillBy(Me.DataLocal.TDNI)
            Catch ex As System.Exception
                System.Windows.Forms.MessageBox.Show(ex.Message)
            End Try

        End Sub

        Private Sub TextProced_TextChanged(sender As Object, e As EventArgs) Handles TextProced.TextChanged

        End Sub

        Private Sub BtnDNI1_Click(sender As Object, e As EventArgs) Handles BtnDNI1.Click
            Dim dnif As New Escanear
            Try


                ' Scanning requires a registration of exactly 11 characters; any other length only
                ' shows a prompt.
                If Me.txtRegistro.Text.Length = 11 Then
                    dnif.lbldniper.Text = Me.lbldniper.Text
                    dnif.lbldeleg.Text = lbldeleg.Text
                    dnif.fichareg.Anio = Date.Now.Year
                    ' ApeNom is "ape1 ape2,nombre", with no space after the comma and no trimming
                    ' or upper-casing, unlike lblnombre.
                    dnif.fichareg.ApeNom = Me.Txtape1.Text & " " & Me.txtape2.Text & "," & Me.txtnombre1.Text
                    ' The fixed codes set on fichareg are passed as they are. BtnDni2_Click sets
                    ' the same values, so both handlers must change together.
                    dnif.fichareg.DepEnt = 17

                    dnif.fichareg.Destino = "T. Oficio"

                    dnif.fichareg.DNI = txtcif.Text
                    ' Fecha keeps only the date; FechaCaptura keeps the time as well.
                    dnif.fichareg.Fecha = Date.Now.Date
                    dnif.fichareg.FechaCaptura = CDate(Date.Now())

                    ' Val accepts leading digits, so "12x" gives 12, but CInt then throws. The
                    ' catch shows it and no dialog opens. When a number is given, Destino
                    ' changes from "T. Oficio" to 3.
                    If Val(Me.Letrado.Text) > 0 Then
                        dnif.fichareg.Ncoleg = CInt(Me.Letrado.Text)
                        dnif.fichareg.Destino = 3
                    End If


                    dnif.fichareg.NEXPNIE = Me.txtRegistro.Text

                    dnif.fichareg.OficinaEnt = Me.lbldeleg.Text


                    dnif.fichareg.Origen = 2


                    dnif.fichareg.ProgEntrada = "REG Deleg.N"

                    dnif.fichareg.Resumen = "DNI DEFENDIDO - " & Me.txtRegistro.Text

                    dnif.fichareg.Seguridad = 3


                    dnif.fichareg.TipoDocumento = 16


                    dnif.fichareg.TipoFichero = 1
                    dnif.fichareg.TipoOrigen = 1

                    dnif.fichareg.TipoRemitente = 2

                    dnif.fichareg.USER_REG = Me.lbldniper.Text

                    dnif.fichareg.EstadoElv = "TD008"
                    dnif.ShowDialog()
                Else
                    MsgBox("Se debe perdi NIE Primero")
                End If

            Catch ex As Exception
                MsgBox("Error" & "-" & ex.ToString)
            Finally
                ' Finally disposes the dialog on every path, including when it was never shown.
                dnif.Dispose()
            End Try


        End Sub

        Private Sub txtcp_TextChanged(sender As Object, e As EventArgs) Handles txtcp.TextChanged

        End Sub

        Private Sub Btrepre_Click(sender As Object, e As EventArgs) Handles Btrepre.Click
            Try
                ' Same flow as Butpareja_Click with tipo T, reachable only while Checkmenor
                ' enables the button.
                If txtRegistro.Text.Substring(0, 2) = "03" Then
                    Dim pdatos As New PedirDatos
                    pdatos.txtNumeroRegistro.Text = txtRegistro.Text
                    pdatos.lbldeleg.Text = Me.lbldeleg.Text
                    pdatos.lbldniper.Text = Me.lbldniper.Text
                    pdatos.tipo = "T"


                    pdatos.ShowDialog()


                Else

                    MsgBox("Primero Pedir NIE")
                End If
            Catch ex As Exception
                MsgBox("Primero Pedir NIE")
            End Try

        End Sub

        Private Sub Txtape1_TextChanged(sender As Object, e As EventArgs) Handles Txtape1.TextChanged
            ' Rebuilds the label on every change to the first surname, in the same format as
            ' txtnombre1_LostFocus.
            If Len(Txtape1.Text) > 0 Then
                lblnombre.Text = Txtape1.Text.ToUpper.Trim & " " & txtape2.Text.ToUpper.Trim & ", " & txtnombre1.Text.ToUpper.Trim
                lblnombre.Refresh()
            End If

        End Sub

        Private Sub BtnDni2_Click(sender As Object, e As EventArgs) Handles BtnDni2.Click
            ' Builds the same fichareg record as BtnDNI1_Click, field for field, and opens the
            ' same scanning dialog under the same length rule.
            Dim dnif As New Escanear
            Try


                If Me.txtRegistro.Text.Length = 11 Then
                    dnif.lbldniper.Text = Me.lbldniper.Text
                    dnif.lbldeleg.Text = lbldeleg.Text
                    dnif.fichareg.Anio = Date.Now.Year
                    dnif.fichareg.ApeNom = Me.Txtape1.Text & " " & Me.txtape2.Text & "," & Me.txtnombre1.Text
                    dnif.fichareg.DepEnt = 17

                    dnif.fichareg.Destino = "T. Oficio"

                    dnif.fichareg.DNI = txtcif.Text
                    dnif.fichareg.Fecha = Date.Now.Date
                    dnif.fichareg.FechaCaptura = CDate(Date.Now())

                    If Val(Me.Letrado.Text) > 0 Then
                        dnif.fichareg.Ncoleg = CInt(Me.Letrado.Text)
                        dnif.fichareg.Destino = 3
                    End If


                    dnif.fichareg.NEXPNIE = Me.txtRegistro.Text

                    dnif.fichareg.OficinaEnt = Me.lbldeleg.Text


                    dnif.fichareg.Origen = 2


                    dnif.fichareg.ProgEntrada = "REG Deleg.N"

                    dnif.fichareg.Resumen = "DNI DEFENDIDO - " & Me.txtRegistro.Text

                    dnif.fichareg.Seguridad = 3


                    dnif.fichareg.TipoDocumento = 16


                    dnif.fichareg.TipoFichero = 1
                    dnif.fichareg.TipoOrigen = 1

                    dnif.fichareg.TipoRemitente = 2

                    dnif.fichareg.USER_REG = Me.lbldniper.Text

                    dnif.fichareg.EstadoElv = "TD008"
                    dnif.ShowDialog()
                Else
                    MsgBox("Se debe perdi NIE Primero")
                End If

            Catch ex As Exception
                MsgBox("Error" & "-" & ex.ToString)
            Finally
                dnif.Dispose()
            End Try

        End Sub
    End Class
End Namespace
