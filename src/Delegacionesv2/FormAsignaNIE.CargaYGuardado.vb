' Loads the lookup tables and delegation-specific defaults into the NIE assignment form, and saves
' the form as one FASIGNA row plus its family, partner and legal-representative rows. On load, the
' delegation number shown in lbldeleg chooses the Tribunal code and the party list bound to
' CBpartido. Saving starts in guardar. It picks a new record number or reuses the current one,
' deletes the old rows for a reused number, and calls altareg to build and insert the main row.
' Only after that does it insert the child rows from dtfamiliares, dtpareja and dtrepresentante.
' Values typed into the form are passed through sqltexto before they are joined into the SQL text.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Delegacionesv2.ServDelegaciones
Imports DevExpress.XtraEditors


Namespace Delegacionesv2
Partial Public Class FormAsignaNIE
    Inherits Formbase


    Private Sub FormAsignaNIE_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Countries are loaded here, so naciniso can have "ESP" selected at the end of Load.
        Me.FPAIS_ISOTableAdapter1.Fill(Me.DelegacionesDataSet.FPAIS_ISO)


        ' Fills the local lookup tables for street types, document types, benefits, economic
        ' regime and civil status into DataLocal.
        Me.FTipoViaTableAdapter.Fill(Me.DataLocal.FTipoVia)
        Me.TDNITableAdapter.Fill(Me.DataLocal.TDNI)
        Me.FprestacionesTableAdapter.Fill(Me.DataLocal.Fprestaciones)
        Me.FREGIMENECOTableAdapter.Fill(Me.DataLocal.FREGIMENECO)
        Me.FECIVILTableAdapter.Fill(Me.DataLocal.FECIVIL)
        ' The delegation number is kept as label text, and every branch below compares it as a
        ' string, such as "1" or "11".
        lbldniper.Text = DelegacionesUSer.DNIUsusaio
        lbldeleg.Text = DelegacionesUSer.NumDelegacion
        txtfecha.Text = Date.Now.ToShortDateString
        Dim lcconeccion As New connabog
        Dim lcsql1 As String
        Dim dset As DataSet
        ' REgEco is bound to rows from the delegation database, newest claveunica first. Column 1
        ' (texto) is displayed and column 0 (codigo) is the value, so REgEco.SelectedValue in
        ' altareg returns codigo.
        lcsql1 = "select codigo,texto from FREGIMENECO order by claveunica desc"
        dset = lcconeccion.createdatasetdeleg(lcsql1)
        REgEco.DataSource = dset.Tables(0)
        REgEco.DisplayMember = dset.Tables(0).Columns(1).ToString()
        REgEco.ValueMember = dset.Tables(0).Columns(0).ToString()
        ' Each delegation number sets its own Tribunal code. For example, "11" sets "V111" and
        ' "14" sets "V70".
        If lbldeleg.Text = "1" Then
            Tribunal.Text = "V10"
        End If


        If lbldeleg.Text = "11" Then
            Tribunal.Text = "V111"

        End If
        ' Delegations 1 and 11 share one two-entry party list. The Dictionary is wrapped in a
        ' BindingSource, so CBpartido shows each Value and returns the Key. For example, choosing
        ' Ubrique makes SelectedValue "11", which altareg stores in PARTIDO.
        If lbldeleg.Text = "1" Or lbldeleg.Text = "11" Then
            Dim PARTIDOS As New Dictionary(Of String, String)()
            PARTIDOS.Add("1", "Arcos")
            PARTIDOS.Add("11", "Ubrique")
            CBpartido.Items.Clear()
            Dim source1 As New BindingSource(PARTIDOS, Nothing)
            CBpartido.DataSource = source1
            CBpartido.DisplayMember = "Value"
            CBpartido.ValueMember = "Key"
        End If


        If lbldeleg.Text = "14" Then
            Tribunal.Text = "V70"

        End If

        If lbldeleg.Text = "7" Then
            Tribunal.Text = "V80"

        End If
        ' Delegations 14 and 7 share the San Roque / La Linea list, bound the same way as above.
        If lbldeleg.Text = "14" Or lbldeleg.Text = "7" Then
            Dim PARTIDOS As New Dictionary(Of String, String)()
            PARTIDOS.Add("7", "San Roque")
            PARTIDOS.Add("14", "La Linea")
            CBpartido.Items.Clear()
            Dim source1 As New BindingSource(PARTIDOS, Nothing)
            CBpartido.DataSource = source1
            CBpartido.DisplayMember = "Value"
            CBpartido.ValueMember = "Key"
        End If

        If lbldeleg.Text = "2" Then
            Tribunal.Text = "V20"
        End If

        If lbldeleg.Text = "12" Then
            Tribunal.Text = "V120"
        End If

        If lbldeleg.Text = "2" Or lbldeleg.Text = "12" Then

            Dim PARTIDOS As New Dictionary(Of String, String)()
            PARTIDOS.Add("2", "Chiclana")
            PARTIDOS.Add("12", "BArbate")
            CBpartido.Items.Clear()
            Dim source1 As New BindingSource(PARTIDOS, Nothing)
            CBpartido.DataSource = source1
            CBpartido.DisplayMember = "Value"
            CBpartido.ValueMember = "Key"
        End If


        ' Delegation 3 gets a list with its single party, so the only value it can save in PARTIDO
        ' is "3".
        If lbldeleg.Text = "3" Then
            Dim PARTIDOS As New Dictionary(Of String, String)()
            PARTIDOS.Add("3", "Pto Sta Maria")
            Tribunal.Text = "V30"
            CBpartido.Items.Clear()
            Dim source1 As New BindingSource(PARTIDOS, Nothing)
            CBpartido.DataSource = source1
            CBpartido.DisplayMember = "Value"
            CBpartido.ValueMember = "Key"

        End If
        ' Delegations 4 and 5 both offer Rota and Sanlucar. Each one adds its own party first.
        If lbldeleg.Text = "4" Then
            Dim PARTIDOS As New Dictionary(Of String, String)()
            PARTIDOS.Add("4", "Rota")
            PARTIDOS.Add("5", "Sanlucar")
            Tribunal.Text = "V40"
            CBpartido.Items.Clear()
            Dim source1 As New BindingSource(PARTIDOS, Nothing)
            CBpartido.DataSource = source1
            CBpartido.DisplayMember = "Value"
            CBpartido.ValueMember = "Key"
        End If
        If lbldeleg.Text = "5" Then
            Dim PARTIDOS As New Dictionary(Of String, String)()
            PARTIDOS.Add("5", "Sanlucar")
            PARTIDOS.Add("4", "Rota")
            Tribunal.Text = "V50"
            CBpartido.Items.Clear()
            Dim source1 As New BindingSource(PARTIDOS, Nothing)
            CBpartido.DataSource = source1
            CBpartido.DisplayMember = "Value"
            CBpartido.ValueMember = "Key"
        End If
        If lbldeleg.Text = "6" Then
            Dim PARTIDOS As New Dictionary(Of String, String)()
            PARTIDOS.Add("6", "San Fernando")

            Tribunal.Text = "V60"
            CBpartido.Items.Clear()
            Dim source1 As New BindingSource(PARTIDOS, Nothing)
            CBpartido.DataSource = source1
            CBpartido.DisplayMember = "Value"
            CBpartido.ValueMember = "Key"
        End If
        If lbldeleg.Text = "9" Then
            Dim PARTIDOS As New Dictionary(Of String, String)()
            PARTIDOS.Add("9", "Algeciras")

            Tribunal.Text = "V90"
            CBpartido.Items.Clear()
            Dim source1 As New BindingSource(PARTIDOS, Nothing)
            CBpartido.DataSource = source1
            CBpartido.DisplayMember = "Value"
            CBpartido.ValueMember = "Key"
        End If
        ' A delegation number that matches none of these branches keeps the Tribunal and CBpartido
        ' contents the form was designed with.
        If lbldeleg.Text = "10" Then
            Dim PARTIDOS As New Dictionary(Of String, String)()
            PARTIDOS.Add("10", "Pto Real")
            Tribunal.Text = "V100"
            CBpartido.Items.Clear()
            Dim source1 As New BindingSource(PARTIDOS, Nothing)
            CBpartido.DataSource = source1
            CBpartido.DisplayMember = "Value"
            CBpartido.ValueMember = "Key"
        End If


        ' A new entry starts with 0 in Numeroant, so guardar gives it a new number instead of
        ' replacing an existing record.
        Numeroant.Text = 0
        naciniso.SelectedValue = "ESP"

    End Sub

    ''' <summary>
    ''' Saves the whole form under one numero shared by the FASIGNA row and all of its child rows,
    ''' replacing earlier rows when an existing record is being edited.
    ''' </summary>
    Private Sub guardar()
        Dim lcsql1 As String
        Dim dset As DataSet
        ' Numbers are sorted highest first, so row 0 holds the current maximum used to number a
        ' new record.
        lcsql1 = "Select numero from FASIGNA order by numero desc"
        Dim lcconeccion As New connabog
        dset = lcconeccion.createdatasetdeleg(lcsql1)
        ' Numeroant holds the number of the record being edited, or 0 for a new one as set in
        ' Load. Its text must convert to an Integer.
        Dim numero As Integer = Numeroant.Text
        ' When editing an existing record, its main row and the rows in all three child tables are
        ' deleted first. They are then inserted again under the same number.
        If numero > 0 Then
            Dim sql2 As String
            sql2 = "delete FROM FASIGNA where numero=" & numero
            lcconeccion.ExecSqldeleg(sql2)
            sql2 = "delete FROM FASIGNAFAMILIARES where numero=" & numero
            lcconeccion.ExecSqldeleg(sql2)
            sql2 = "delete FROM FASIGNAPAREJA where numero=" & numero
            lcconeccion.ExecSqldeleg(sql2)
            sql2 = "delete FROM FASIGNAREPRESENTANTELEGAL where numero=" & numero
            lcconeccion.ExecSqldeleg(sql2)
        Else
            ' A new record takes the maximum plus one, so a highest number of 41 gives 42. On an
            ' empty table, Rows(0) throws and numbering starts at 1.
            Try
                numero = dset.Tables(0).Rows(0)("NUMERO") + 1
            Catch ex As Exception
                numero = 1
            End Try

        End If
        ' altareg receives numero ByRef and sets it to 0 if its INSERT fails. The check below then
        ' stops child rows from being written without a main row.
        altareg(numero)
        If numero = 0 Then
            Exit Sub
        End If

        ' Each family row is inserted with the same numero. Passing through sqltexto turns DBNull
        ' cells into empty strings and doubles apostrophes.
        If dtfamiliares.Rows.Count > 0 Then
            For w As Integer = 0 To dtfamiliares.Rows.Count - 1
                Dim strsql5 As String
                strsql5 = "INSERT INTO FASIGNAFAMILIARES(numero,tdni,dni,ape1,ape2,nombre,parentesco) values( "
                strsql5 = strsql5 & numero & ",'" & sqltexto(dtfamiliares.Rows(w)("tdni")) & "','" & sqltexto(dtfamiliares.Rows(w)("dni"))
                strsql5 = strsql5 & "','" & sqltexto(dtfamiliares.Rows(w)("ape1")) & "','" & sqltexto(dtfamiliares.Rows(w)("ape2"))
                strsql5 = strsql5 & "','" & sqltexto(dtfamiliares.Rows(w)("nombre")) & "','" & sqltexto(dtfamiliares.Rows(w)("parentesco")) & "')"

                lcconeccion.ExecSqldeleg(strsql5)

            Next

        End If
        ' Partner rows use the same column set as family rows, including parentesco.
        If dtpareja.Rows.Count > 0 Then
            For w As Integer = 0 To dtpareja.Rows.Count - 1
                Dim strsql5 As String
                strsql5 = "INSERT INTO FASIGNAPAREJA(numero,tdni,dni,ape1,ape2,nombre,parentesco) values( "
                strsql5 = strsql5 & numero & ",'" & sqltexto(dtpareja.Rows(w)("tdni")) & "','" & sqltexto(dtpareja.Rows(w)("dni"))
                strsql5 = strsql5 & "','" & sqltexto(dtpareja.Rows(w)("ape1")) & "','" & sqltexto(dtpareja.Rows(w)("ape2"))
                strsql5 = strsql5 & "','" & sqltexto(dtpareja.Rows(w)("nombre")) & "','" & sqltexto(dtpareja.Rows(w)("parentesco")) & "')"

                lcconeccion.ExecSqldeleg(strsql5)

            Next

        End If
        ' Legal-representative rows follow the same pattern and go to FASIGNAREPRESENTANTELEGAL.
        If dtrepresentante.Rows.Count > 0 Then
            For w As Integer = 0 To dtrepresentante.Rows.Count - 1
                Dim strsql5 As String
                strsql5 = "INSERT INTO FASIGNAREPRESENTANTELEGAL (numero,tdni,dni,ape1,ape2,nombre,parentesco) values( "
                strsql5 = strsql5 & numero & ",'" & sqltexto(dtrepresentante.Rows(w)("tdni")) & "','" & sqltexto(dtrepresentante.Rows(w)("dni"))
                strsql5 = strsql5 & "','" & sqltexto(dtrepresentante.Rows(w)("ape1")) & "','" & sqltexto(dtrepresentante.Rows(w)("ape2"))
                strsql5 = strsql5 & "','" & sqltexto(dtrepresentante.Rows(w)("nombre")) & "','" & sqltexto(dtrepresentante.Rows(w)("parentesco")) & "')"

                lcconeccion.ExecSqldeleg(strsql5)

            Next

        End If
    End Sub

    ''' <summary>
    ''' Copies the form's controls into a FASIGNA object and writes it as a single FASIGNA row
    ''' numbered numero. On failure, it reports the error and sets numero to 0 for the caller.
    ''' </summary>
    Private Sub altareg(ByRef numero As Integer)
        Dim rdoc As New FASIGNA
        rdoc.FECHA = txtfecha.Text
        rdoc.PARTIDO = CBpartido.SelectedValue
        rdoc.CIVILPENAL = RadioGroup1.EditValue
        rdoc.DEFENDIDOAPE1 = Txtape1.Text
        ' Each of these Try blocks stores an empty string when reading or assigning the control's
        ' text throws.
        Try
            rdoc.DEFENDIDOAPE2 = txtape2.Text
        Catch ex As Exception
            rdoc.DEFENDIDOAPE2 = ""
        End Try


        rdoc.DEFENDIDONOMBRE1 = txtnombre1.Text

        rdoc.DEFENDIDO = lblnombre.Text
        Try
            rdoc.DEFENDIDOD = txtdomicilio.Text
        Catch ex As Exception
            rdoc.DEFENDIDOD = ""
        End Try
        Try
            rdoc.DEFENDIDOCP = txtcp.Text
        Catch ex As Exception
            rdoc.DEFENDIDOCP = ""
        End Try

        Try
            rdoc.DEFENDIDOPROVI = txtprovi.Text
        Catch ex As Exception
            rdoc.DEFENDIDOPROVI = ""
        End Try
        Try
            rdoc.DEFENDIDOFIJO = txtfijo.Text
        Catch ex As Exception
            rdoc.DEFENDIDOFIJO = ""
        End Try
        Try
            rdoc.DEFENDIDOMOVIL = txtmovil.Text
        Catch ex As Exception
            rdoc.DEFENDIDOMOVIL = ""
        End Try

        Try
            rdoc.DEFENEMAIL = txtemail.Text
        Catch ex As Exception
            rdoc.DEFENEMAIL = ""
        End Try

        rdoc.TIPOENVIO = RadioGroup2.EditValue

        ' If the document type cannot be read, it defaults to "S". A failure reading the NIF also
        ' clears the NIF and forces the type back to "S".
        Try
            rdoc.DEFENDIDOTIPODOC = tipod.Text
        Catch ex As Exception
            rdoc.DEFENDIDOTIPODOC = "S"
        End Try

        Try
            rdoc.DEFENDIDONIF = txtcif.Text
        Catch ex As Exception
            rdoc.DEFENDIDONIF = ""
            rdoc.DEFENDIDOTIPODOC = "S"
        End Try

        ' Any value other than "H", including no selection, is stored as "M".
        If RadioGroup3.EditValue = "H" Then
            rdoc.SEXO = "H"

        Else rdoc.SEXO = "M"
        End If

        Dim LCcomisaria As String
        Dim LCTIPO As String
        Dim vmateria As String

        LCcomisaria = ""
        LCTIPO = ""
        ' The text chosen in materiac maps to two codes: LCcomisaria goes to MATERIA and LCTIPO
        ' goes to JURISDICCION. Text that matches no Case leaves both empty.
        vmateria = materiac.SelectedItem
        If violencia.Checked Then
            rdoc.VIOLENCIA = "S"
        Else
            rdoc.VIOLENCIA = "N"
        End If
        Select Case vmateria
            Case "Extranjeria"
                LCcomisaria = "E"
                LCTIPO = "E"
            Case "P-5"
                ' With violencia checked, "P-5" and "P+5" store MATERIA "G" but keep JURISDICCION
                ' "P". For example, "P+5" gives G/P when checked and P+5/P when not checked.
                If rdoc.VIOLENCIA = "S" Then
                    LCcomisaria = "G"
                Else : LCcomisaria = "P-5"
                End If

                LCTIPO = "P"
            Case "P+5"
                If rdoc.VIOLENCIA = "S" Then
                    LCcomisaria = "G"
                Else : LCcomisaria = "P+5"
                End If

                LCTIPO = "P"
            Case "PE", "Penitenciario"
                LCcomisaria = "E"
                LCTIPO = "P"
            Case "Violencia Penal"
                LCTIPO = "G"
                LCcomisaria = "G"
            ' The assignment after the If always leaves MATERIA as "C", so "Civil" is saved as C/C
            ' whether or not violencia is checked.
            Case "Civil"
                LCTIPO = "C"
                If rdoc.VIOLENCIA = "S" Then
                    LCcomisaria = "V"
                Else
                    LCcomisaria = "C"
                End If
                LCcomisaria = "C"
            Case "Social"
                LCcomisaria = "S"
                LCTIPO = "S"
            Case "Violencia Civil"
                LCcomisaria = "V"
                LCTIPO = "V"
            ' The "M" code means different things in the two fields. MATERIA "M" comes from
            ' Militar, while JURISDICCION "M" comes from Mercantil, whose MATERIA is "MER".
            Case "Mercantil"
                LCcomisaria = "MER"
                LCTIPO = "M"
            Case "Contencioso"
                LCcomisaria = "O"
                LCTIPO = "O"
            Case "Militar"
                LCcomisaria = "M"
                LCTIPO = "I"
            Case Else
        End Select



        rdoc.MATERIA = LCcomisaria
        rdoc.JURISDICCION = LCTIPO

        Try
            rdoc.TRIBUNAL = Tribunal.Text
        Catch ex As Exception
            rdoc.TRIBUNAL = ""
        End Try

        Try
            rdoc.NUMEROPROC = TextNumproced.Text
        Catch ex As Exception
            rdoc.NUMEROPROC = ""
        End Try

        Try
            ' Blank or non-numeric text makes CLng throw, so LETRADO1 is stored as 0.
            rdoc.LETRADO1 = CLng(Letrado.Text)
        Catch ex As Exception
            rdoc.LETRADO1 = 0
        End Try

        rdoc.DEFENDIDO = lblnombre.Text

        Try
            rdoc.NIG = txtnig.Text
        Catch ex As Exception
            rdoc.NIG = ""
        End Try

        Try
            rdoc.NUMEROAUTOS = txtautos.Text
        Catch ex As Exception
            rdoc.NUMEROAUTOS = ""
        End Try

        ' PROCEDIMIE and NUMEROPROC both come from TextNumproced, so the two columns always hold
        ' the same text.
        Try
            rdoc.PROCEDIMIE = TextNumproced.Text
        Catch ex As Exception
            rdoc.PROCEDIMIE = ""
        End Try
        ' NACIONALIDAD and PAIS are both taken from niso.Text.
        rdoc.NACIONALIDAD = niso.Text
        If Checkaut.Checked Then
            rdoc.AUTORIZACION = "S"
        Else
            rdoc.AUTORIZACION = "N"
        End If
        rdoc.PAIS = niso.Text

        rdoc.REGIMENECONOMICO = REgEco.SelectedValue


        rdoc.ESTADOCIVIL = EstCivil.SelectedValue

        Try
            ' OBSERVAINT is written to the OBSERVA column in the INSERT below.
            rdoc.OBSERVAINT = TextObserva.Text
        Catch ex As Exception
            rdoc.OBSERVAINT = ""
        End Try
        Try
            rdoc.PRETENSION = TextProced.Text
        Catch ex As Exception
            rdoc.PRETENSION = ""
        End Try
        ' Every save, including a re-save of an existing number, resets SITUACION to "REG".
        rdoc.SITUACION = "REG"
        If Checkmenor.Checked Then
            rdoc.MENOR = "S"
        Else
            rdoc.MENOR = "N"
        End If

        Dim Tconection As New connabog
        Dim sourcestringdelegaciones = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=c:\Delegaciones\Datos\Delegaciones.mdb;Persist Security Info=False"
        Dim connectiondelegaciones As New OleDbConnection(sourcestringdelegaciones)
        Dim Strsql1 As String
        ' The column list and the VALUES list must stay in the same order. Only numero and
        ' LETRADO1 are written without quotes, as numbers. Every other value is a quoted literal.
        Strsql1 = " INSERT INTO FASIGNA ([numero],[AUTORIZACION],[FECHA],[PARTIDO],[CIVILPENAL],[DEFENDIDOAPE1],[DEFENDIDOAPE2]"
        Strsql1 += ",[DEFENDIDONOMBRE1],[DEFENDIDO],DEFENDIDOD,[DEFENDIDOCP],[DEFENDIDOPROVI],[DEFENDIDOFIJO],[DEFENDIDOMOVIL],[DEFENEMAIL],[TIPOENVIO],[DEFENDIDOTIPODOC],[DEFENDIDONIF],[SEXO]"
        Strsql1 += ",[MATERIA],[JURISDICCION],[NUMEROPROC],[LETRADO1],[TRIBUNAL],Pretension,[NIG],NUMEROAUTOS,PROCEDIMIE,REGIMENECONOMICO,ESTADOCIVIL,OBSERVA,SITUACION,MENOR,VIOLENCIA,NACIONALIDAD,PAIS)"
        Strsql1 = Strsql1 & " VALUES(" & numero & ",'" & rdoc.AUTORIZACION & "','" & sqltexto(rdoc.FECHA) & "','" & sqltexto(rdoc.PARTIDO) & "','" & sqltexto(rdoc.CIVILPENAL) & "','" & sqltexto(rdoc.DEFENDIDOAPE1) & "','" & sqltexto(rdoc.DEFENDIDOAPE2)
        Strsql1 = Strsql1 & "','" & sqltexto(rdoc.DEFENDIDONOMBRE1) & "','" & sqltexto(rdoc.DEFENDIDO) & "','" & sqltexto(rdoc.DEFENDIDOD) & "','" & sqltexto(rdoc.DEFENDIDOCP) & "','" & sqltexto(rdoc.DEFENDIDOPROVI) & "','" & sqltexto(rdoc.DEFENDIDOFIJO) & "','" & sqltexto(rdoc.DEFENDIDOMOVIL)
        Strsql1 = Strsql1 & "','" & sqltexto(rdoc.DEFENEMAIL) & "','" & sqltexto(rdoc.TIPOENVIO) & "','" & sqltexto(rdoc.DEFENDIDOTIPODOC) & "','" & sqltexto(rdoc.DEFENDIDONIF) & "','" & rdoc.SEXO
        Strsql1 = Strsql1 & "','" & rdoc.MATERIA & "','" & rdoc.JURISDICCION & "','" & sqltexto(rdoc.NUMEROPROC) & "'," & rdoc.LETRADO1 & ",'" & sqltexto(rdoc.TRIBUNAL)
        Strsql1 = Strsql1 & "','" & sqltexto(rdoc.PRETENSION) & "','" & sqltexto(rdoc.NIG) & "','" & sqltexto(rdoc.NUMEROAUTOS) & "','" & sqltexto(rdoc.PROCEDIMIE) & "','" & sqltexto(rdoc.REGIMENECONOMICO) & "','" & sqltexto(rdoc.ESTADOCIVIL) & "','" & sqltexto(rdoc.OBSERVAINT) & "','" & rdoc.SITUACION
        Strsql1 = Strsql1 & "','" & rdoc.MENOR & "','" & rdoc.VIOLENCIA & "','" & sqltexto(rdoc.NACIONALIDAD) & "','" & sqltexto(rdoc.PAIS) & "')"


        ' A failed INSERT shows its message and sets numero to 0. Because numero is ByRef, guardar
        ' sees the 0 and skips the child inserts.
        Try
            Tconection.ExecSqldeleg(Strsql1)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message)
            numero = 0
        End Try

    End Sub

    ''' <summary>
    ''' Returns an empty string for Nothing or DBNull. Otherwise it doubles every apostrophe so the
    ''' value stays inside a quoted SQL literal, turning O'Neil into O''Neil.
    ''' </summary>
    Private Function sqltexto(valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then
            Return ""
        End If
        Return CStr(valor).Replace("'", "''")
    End Function

End Class
End Namespace
