Namespace Delegacionesv2.DataSetWsTableAdapters
    
    Partial Public Class FASIGNATableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal NUMERO As Integer,  _
                    ByVal FECHA As Global.System.Nullable(Of Date),  _
                    ByVal PARTIDO As String,  _
                    ByVal MATERIA As String,  _
                    ByVal TRIBUNAL As String,  _
                    ByVal NUMEROPROC As String,  _
                    ByVal LETRADO1 As Global.System.Nullable(Of Integer),  _
                    ByVal LETRADO2 As Global.System.Nullable(Of Integer),  _
                    ByVal CODIGOPROC As String,  _
                    ByVal PROCEDIMIE As String,  _
                    ByVal CONTRARIO As String,  _
                    ByVal DEFENDIDO As String,  _
                    ByVal DEFENDIDOD As String,  _
                    ByVal DEFENDIDOCP As String,  _
                    ByVal DEFENDIDOP As String,  _
                    ByVal PENASOLICI As String,  _
                    ByVal TRASPASADO As Global.System.Nullable(Of Short),  _
                    ByVal FECHA_ENT As Global.System.Nullable(Of Date),  _
                    ByVal REGISTRO As String,  _
                    ByVal CIVILPENAL As String,  _
                    ByVal VIOLENCIA As String,  _
                    ByVal OBSERVA As String,  _
                    ByVal SITUACION As String,  _
                    ByVal FECHASITUACION As Global.System.Nullable(Of Date),  _
                    ByVal FECHADESIGNA As Global.System.Nullable(Of Date),  _
                    ByVal FECHAEXPORTAJUNTA As Global.System.Nullable(Of Date),  _
                    ByVal ARCHIVADO As String,  _
                    ByVal FECHAIMPORTACIONJUNTA As Global.System.Nullable(Of Date),  _
                    ByVal APROBADO As String,  _
                    ByVal RESOLUCION As String,  _
                    ByVal FECHARESOLUCION As Global.System.Nullable(Of Date),  _
                    ByVal LISTADO As Global.System.Nullable(Of Integer),  _
                    ByVal DEFENDIDONIF As String,  _
                    ByVal DEFENDIDOFIJO As String,  _
                    ByVal DEFENDIDOMOVIL As String,  _
                    ByVal PAIS As String,  _
                    ByVal NLISTADO As Global.System.Nullable(Of Integer),  _
                    ByVal IDEXP As Global.System.Nullable(Of Integer),  _
                    ByVal DEFENDIDONOMBRE1 As String,  _
                    ByVal DEFENDIDOAPE1 As String,  _
                    ByVal DEFENDIDOAPE2 As String,  _
                    ByVal JURISDICCION As String,  _
                    ByVal LIBREELECCION As String,  _
                    ByVal SEGUNDAOPINION As String,  _
                    ByVal NIEANTERIOR As String,  _
                    ByVal RENUNCIAHONORARIOS As String,  _
                    ByVal TIPOPROCEDIMIENTO As String,  _
                    ByVal NUMEROAUTOS As String,  _
                    ByVal SITUACIONESPECIAL As String,  _
                    ByVal DEMANDANTE As String,  _
                    ByVal PRETENSION As String,  _
                    ByVal SOCIEDADMERCANTIL As String,  _
                    ByVal MENOR As String,  _
                    ByVal SEXO As String,  _
                    ByVal FECHANACIMIENTO As Global.System.Nullable(Of Date),  _
                    ByVal NACIONALIDAD As String,  _
                    ByVal ESTADOCIVIL As String,  _
                    ByVal REGIMENECONOMICO As String,  _
                    ByVal AUTORIZACION As String,  _
                    ByVal ARTICULO5 As String,  _
                    ByVal DEFENDIDOTIPODOC As String,  _
                    ByVal DEFENDIDOAUTORIZACION As String,  _
                    ByVal DEFENDIDOPROVI As String,  _
                    ByVal NIG As String,  _
                    ByVal OBSERVAINT As String,  _
                    ByVal DEFENEMAIL As String,  _
                    ByVal TIPOENVIO As String,  _
                    ByVal FASINTENDEFCLAVEUNICA As Global.System.Nullable(Of Integer),  _
                    ByVal TIPOPROPUESTA As String,  _
                    ByVal TIPOVIA As String,  _
                    ByVal NUMEROCALLE As Global.System.Nullable(Of Integer),  _
                    ByVal LETRA As String,  _
                    ByVal ESCALERA As Global.System.Nullable(Of Integer),  _
                    ByVal PISO As Global.System.Nullable(Of Integer),  _
                    ByVal PUERTA As String,  _
                    ByVal OTROS As String,  _
                    ByVal PROVINCIAINE As String,  _
                    ByVal MUNICIPIOINE As String,  _
                    ByVal EnvioComision As String,  _
                    ByVal NOMBREVIA As String,  _
                    ByVal PRESTACIONESTIPO As String) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(NUMERO,Integer)
            If (FECHA.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(FECHA.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (PARTIDO Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(2).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(PARTIDO,String)
            End If
            If (MATERIA Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(3).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(MATERIA,String)
            End If
            If (TRIBUNAL Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(4).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(4).Value = CType(TRIBUNAL,String)
            End If
            If (NUMEROPROC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(5).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(NUMEROPROC,String)
            End If
            If (LETRADO1.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(LETRADO1.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (LETRADO2.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(LETRADO2.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (CODIGOPROC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(8).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(CODIGOPROC,String)
            End If
            If (PROCEDIMIE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(9).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(PROCEDIMIE,String)
            End If
            If (CONTRARIO Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(10).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(CONTRARIO,String)
            End If
            If (DEFENDIDO Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(11).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(11).Value = CType(DEFENDIDO,String)
            End If
            If (DEFENDIDOD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(12).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(DEFENDIDOD,String)
            End If
            If (DEFENDIDOCP Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(13).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(DEFENDIDOCP,String)
            End If
            If (DEFENDIDOP Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(14).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(DEFENDIDOP,String)
            End If
            If (PENASOLICI Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(15).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(PENASOLICI,String)
            End If
            If (TRASPASADO.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(16).Value = CType(TRASPASADO.Value,Short)
            Else
                Me.Adapter.InsertCommand.Parameters(16).Value = Global.System.DBNull.Value
            End If
            If (FECHA_ENT.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(FECHA_ENT.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = Global.System.DBNull.Value
            End If
            If (REGISTRO Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(18).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(REGISTRO,String)
            End If
            If (CIVILPENAL Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(19).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(19).Value = CType(CIVILPENAL,String)
            End If
            If (VIOLENCIA Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(20).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(20).Value = CType(VIOLENCIA,String)
            End If
            If (OBSERVA Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(21).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(OBSERVA,String)
            End If
            If (SITUACION Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(22).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(22).Value = CType(SITUACION,String)
            End If
            If (FECHASITUACION.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(23).Value = CType(FECHASITUACION.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(23).Value = Global.System.DBNull.Value
            End If
            If (FECHADESIGNA.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(24).Value = CType(FECHADESIGNA.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(24).Value = Global.System.DBNull.Value
            End If
            If (FECHAEXPORTAJUNTA.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(25).Value = CType(FECHAEXPORTAJUNTA.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(25).Value = Global.System.DBNull.Value
            End If
            If (ARCHIVADO Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(26).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(26).Value = CType(ARCHIVADO,String)
            End If
            If (FECHAIMPORTACIONJUNTA.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(27).Value = CType(FECHAIMPORTACIONJUNTA.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (APROBADO Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(28).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(28).Value = CType(APROBADO,String)
            End If
            If (RESOLUCION Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(29).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(29).Value = CType(RESOLUCION,String)
            End If
            If (FECHARESOLUCION.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(FECHARESOLUCION.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (LISTADO.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(LISTADO.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (DEFENDIDONIF Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(32).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(DEFENDIDONIF,String)
            End If
            If (DEFENDIDOFIJO Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(33).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(33).Value = CType(DEFENDIDOFIJO,String)
            End If
            If (DEFENDIDOMOVIL Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(34).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(DEFENDIDOMOVIL,String)
            End If
            If (PAIS Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(35).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(35).Value = CType(PAIS,String)
            End If
            If (NLISTADO.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(36).Value = CType(NLISTADO.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (IDEXP.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(37).Value = CType(IDEXP.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (DEFENDIDONOMBRE1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(38).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(38).Value = CType(DEFENDIDONOMBRE1,String)
            End If
            If (DEFENDIDOAPE1 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(39).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(39).Value = CType(DEFENDIDOAPE1,String)
            End If
            If (DEFENDIDOAPE2 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(40).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(DEFENDIDOAPE2,String)
            End If
            If (JURISDICCION Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(41).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(JURISDICCION,String)
            End If
            If (LIBREELECCION Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(42).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(LIBREELECCION,String)
            End If
            If (SEGUNDAOPINION Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(43).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(SEGUNDAOPINION,String)
            End If
            If (NIEANTERIOR Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(44).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(NIEANTERIOR,String)
            End If
            If (RENUNCIAHONORARIOS Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(45).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(RENUNCIAHONORARIOS,String)
            End If
            If (TIPOPROCEDIMIENTO Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(46).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(TIPOPROCEDIMIENTO,String)
            End If
            If (NUMEROAUTOS Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(47).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(NUMEROAUTOS,String)
            End If
            If (SITUACIONESPECIAL Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(48).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(SITUACIONESPECIAL,String)
            End If
            If (DEMANDANTE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(49).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(49).Value = CType(DEMANDANTE,String)
            End If
            If (PRETENSION Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(50).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(50).Value = CType(PRETENSION,String)
            End If
            If (SOCIEDADMERCANTIL Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(51).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(51).Value = CType(SOCIEDADMERCANTIL,String)
            End If
            If (MENOR Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(52).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(52).Value = CType(MENOR,String)
            End If
            If (SEXO Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(53).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(53).Value = CType(SEXO,String)
            End If
            If (FECHANACIMIENTO.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(54).Value = CType(FECHANACIMIENTO.Value,Date)
            Else
                Me.Adapter.InsertCommand.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (NACIONALIDAD Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(55).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(NACIONALIDAD,String)
            End If
            If (ESTADOCIVIL Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(56).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(ESTADOCIVIL,String)
            End If
            If (REGIMENECONOMICO Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(57).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(57).Value = CType(REGIMENECONOMICO,String)
            End If
            If (AUTORIZACION Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(58).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(58).Value = CType(AUTORIZACION,String)
            End If
            If (ARTICULO5 Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(59).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(59).Value = CType(ARTICULO5,String)
            End If
            If (DEFENDIDOTIPODOC Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(60).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(60).Value = CType(DEFENDIDOTIPODOC,String)
            End If
            If (DEFENDIDOAUTORIZACION Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(61).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(61).Value = CType(DEFENDIDOAUTORIZACION,String)
            End If
            If (DEFENDIDOPROVI Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(62).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(62).Value = CType(DEFENDIDOPROVI,String)
            End If
            If (NIG Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(63).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(63).Value = CType(NIG,String)
            End If
            If (OBSERVAINT Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(64).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(64).Value = CType(OBSERVAINT,String)
            End If
            If (DEFENEMAIL Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(65).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(65).Value = CType(DEFENEMAIL,String)
            End If
            If (TIPOENVIO Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(66).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(66).Value = CType(TIPOENVIO,String)
            End If
            If (FASINTENDEFCLAVEUNICA.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(67).Value = CType(FASINTENDEFCLAVEUNICA.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (TIPOPROPUESTA Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(68).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(68).Value = CType(TIPOPROPUESTA,String)
            End If
            If (TIPOVIA Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(69).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(69).Value = CType(TIPOVIA,String)
            End If
            If (NUMEROCALLE.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(70).Value = CType(NUMEROCALLE.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (LETRA Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(71).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(71).Value = CType(LETRA,String)
            End If
            If (ESCALERA.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(72).Value = CType(ESCALERA.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (PISO.HasValue = true) Then
                Me.Adapter.InsertCommand.Parameters(73).Value = CType(PISO.Value,Integer)
            Else
                Me.Adapter.InsertCommand.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (PUERTA Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(74).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(74).Value = CType(PUERTA,String)
            End If
            If (OTROS Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(75).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(75).Value = CType(OTROS,String)
            End If
            If (PROVINCIAINE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(76).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(76).Value = CType(PROVINCIAINE,String)
            End If
            If (MUNICIPIOINE Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(77).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(77).Value = CType(MUNICIPIOINE,String)
            End If
            If (EnvioComision Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(78).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(78).Value = CType(EnvioComision,String)
            End If
            If (NOMBREVIA Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(79).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(79).Value = CType(NOMBREVIA,String)
            End If
            If (PRESTACIONESTIPO Is Nothing) Then
                Me.Adapter.InsertCommand.Parameters(80).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.InsertCommand.Parameters(80).Value = CType(PRESTACIONESTIPO,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
