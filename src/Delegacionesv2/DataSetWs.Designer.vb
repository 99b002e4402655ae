Namespace Delegacionesv2
Partial Public Class DataSetWs
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FASIGNADataTable
        Inherits Global.System.Data.TypedTableBase(Of FASIGNARow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Friend Overloads Sub InitVars()
            Me.columnCLAVEUNICA = MyBase.Columns("CLAVEUNICA")
            Me.columnNUMERO = MyBase.Columns("NUMERO")
            Me.columnFECHA = MyBase.Columns("FECHA")
            Me.columnPARTIDO = MyBase.Columns("PARTIDO")
            Me.columnMATERIA = MyBase.Columns("MATERIA")
            Me.columnTRIBUNAL = MyBase.Columns("TRIBUNAL")
            Me.columnNUMEROPROC = MyBase.Columns("NUMEROPROC")
            Me.columnLETRADO1 = MyBase.Columns("LETRADO1")
            Me.columnLETRADO2 = MyBase.Columns("LETRADO2")
            Me.columnCODIGOPROC = MyBase.Columns("CODIGOPROC")
            Me.columnPROCEDIMIE = MyBase.Columns("PROCEDIMIE")
            Me.columnCONTRARIO = MyBase.Columns("CONTRARIO")
            Me.columnDEFENDIDO = MyBase.Columns("DEFENDIDO")
            Me.columnDEFENDIDOD = MyBase.Columns("DEFENDIDOD")
            Me.columnDEFENDIDOCP = MyBase.Columns("DEFENDIDOCP")
            Me.columnDEFENDIDOP = MyBase.Columns("DEFENDIDOP")
            Me.columnPENASOLICI = MyBase.Columns("PENASOLICI")
            Me.columnTRASPASADO = MyBase.Columns("TRASPASADO")
            Me.columnFECHA_ENT = MyBase.Columns("FECHA_ENT")
            Me.columnREGISTRO = MyBase.Columns("REGISTRO")
            Me.columnCIVILPENAL = MyBase.Columns("CIVILPENAL")
            Me.columnVIOLENCIA = MyBase.Columns("VIOLENCIA")
            Me.columnOBSERVA = MyBase.Columns("OBSERVA")
            Me.columnSITUACION = MyBase.Columns("SITUACION")
            Me.columnFECHASITUACION = MyBase.Columns("FECHASITUACION")
            Me.columnFECHADESIGNA = MyBase.Columns("FECHADESIGNA")
            Me.columnFECHAEXPORTAJUNTA = MyBase.Columns("FECHAEXPORTAJUNTA")
            Me.columnARCHIVADO = MyBase.Columns("ARCHIVADO")
            Me.columnFECHAIMPORTACIONJUNTA = MyBase.Columns("FECHAIMPORTACIONJUNTA")
            Me.columnAPROBADO = MyBase.Columns("APROBADO")
            Me.columnRESOLUCION = MyBase.Columns("RESOLUCION")
            Me.columnFECHARESOLUCION = MyBase.Columns("FECHARESOLUCION")
            Me.columnLISTADO = MyBase.Columns("LISTADO")
            Me.columnDEFENDIDONIF = MyBase.Columns("DEFENDIDONIF")
            Me.columnDEFENDIDOFIJO = MyBase.Columns("DEFENDIDOFIJO")
            Me.columnDEFENDIDOMOVIL = MyBase.Columns("DEFENDIDOMOVIL")
            Me.columnPAIS = MyBase.Columns("PAIS")
            Me.columnNLISTADO = MyBase.Columns("NLISTADO")
            Me.columnIDEXP = MyBase.Columns("IDEXP")
            Me.columnDEFENDIDONOMBRE1 = MyBase.Columns("DEFENDIDONOMBRE1")
            Me.columnDEFENDIDOAPE1 = MyBase.Columns("DEFENDIDOAPE1")
            Me.columnDEFENDIDOAPE2 = MyBase.Columns("DEFENDIDOAPE2")
            Me.columnJURISDICCION = MyBase.Columns("JURISDICCION")
            Me.columnLIBREELECCION = MyBase.Columns("LIBREELECCION")
            Me.columnSEGUNDAOPINION = MyBase.Columns("SEGUNDAOPINION")
            Me.columnNIEANTERIOR = MyBase.Columns("NIEANTERIOR")
            Me.columnRENUNCIAHONORARIOS = MyBase.Columns("RENUNCIAHONORARIOS")
            Me.columnTIPOPROCEDIMIENTO = MyBase.Columns("TIPOPROCEDIMIENTO")
            Me.columnNUMEROAUTOS = MyBase.Columns("NUMEROAUTOS")
            Me.columnSITUACIONESPECIAL = MyBase.Columns("SITUACIONESPECIAL")
            Me.columnDEMANDANTE = MyBase.Columns("DEMANDANTE")
            Me.columnPRETENSION = MyBase.Columns("PRETENSION")
            Me.columnSOCIEDADMERCANTIL = MyBase.Columns("SOCIEDADMERCANTIL")
            Me.columnMENOR = MyBase.Columns("MENOR")
            Me.columnSEXO = MyBase.Columns("SEXO")
            Me.columnFECHANACIMIENTO = MyBase.Columns("FECHANACIMIENTO")
            Me.columnNACIONALIDAD = MyBase.Columns("NACIONALIDAD")
            Me.columnESTADOCIVIL = MyBase.Columns("ESTADOCIVIL")
            Me.columnREGIMENECONOMICO = MyBase.Columns("REGIMENECONOMICO")
            Me.columnAUTORIZACION = MyBase.Columns("AUTORIZACION")
            Me.columnARTICULO5 = MyBase.Columns("ARTICULO5")
            Me.columnDEFENDIDOTIPODOC = MyBase.Columns("DEFENDIDOTIPODOC")
            Me.columnDEFENDIDOAUTORIZACION = MyBase.Columns("DEFENDIDOAUTORIZACION")
            Me.columnDEFENDIDOPROVI = MyBase.Columns("DEFENDIDOPROVI")
            Me.columnNIG = MyBase.Columns("NIG")
            Me.columnOBSERVAINT = MyBase.Columns("OBSERVAINT")
            Me.columnDEFENEMAIL = MyBase.Columns("DEFENEMAIL")
            Me.columnTIPOENVIO = MyBase.Columns("TIPOENVIO")
            Me.columnFASINTENDEFCLAVEUNICA = MyBase.Columns("FASINTENDEFCLAVEUNICA")
            Me.columnTIPOPROPUESTA = MyBase.Columns("TIPOPROPUESTA")
            Me.columnTIPOVIA = MyBase.Columns("TIPOVIA")
            Me.columnNUMEROCALLE = MyBase.Columns("NUMEROCALLE")
            Me.columnLETRA = MyBase.Columns("LETRA")
            Me.columnESCALERA = MyBase.Columns("ESCALERA")
            Me.columnPISO = MyBase.Columns("PISO")
            Me.columnPUERTA = MyBase.Columns("PUERTA")
            Me.columnOTROS = MyBase.Columns("OTROS")
            Me.columnPROVINCIAINE = MyBase.Columns("PROVINCIAINE")
            Me.columnMUNICIPIOINE = MyBase.Columns("MUNICIPIOINE")
            Me.columnEnvioComision = MyBase.Columns("EnvioComision")
            Me.columnNOMBREVIA = MyBase.Columns("NOMBREVIA")
            Me.columnPRESTACIONESTIPO = MyBase.Columns("PRESTACIONESTIPO")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCLAVEUNICA = New Global.System.Data.DataColumn("CLAVEUNICA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCLAVEUNICA)
            Me.columnNUMERO = New Global.System.Data.DataColumn("NUMERO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMERO)
            Me.columnFECHA = New Global.System.Data.DataColumn("FECHA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFECHA)
            Me.columnPARTIDO = New Global.System.Data.DataColumn("PARTIDO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPARTIDO)
            Me.columnMATERIA = New Global.System.Data.DataColumn("MATERIA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMATERIA)
            Me.columnTRIBUNAL = New Global.System.Data.DataColumn("TRIBUNAL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRIBUNAL)
            Me.columnNUMEROPROC = New Global.System.Data.DataColumn("NUMEROPROC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMEROPROC)
            Me.columnLETRADO1 = New Global.System.Data.DataColumn("LETRADO1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLETRADO1)
            Me.columnLETRADO2 = New Global.System.Data.DataColumn("LETRADO2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLETRADO2)
            Me.columnCODIGOPROC = New Global.System.Data.DataColumn("CODIGOPROC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCODIGOPROC)
            Me.columnPROCEDIMIE = New Global.System.Data.DataColumn("PROCEDIMIE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROCEDIMIE)
            Me.columnCONTRARIO = New Global.System.Data.DataColumn("CONTRARIO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONTRARIO)
            Me.columnDEFENDIDO = New Global.System.Data.DataColumn("DEFENDIDO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEFENDIDO)
            Me.columnDEFENDIDOD = New Global.System.Data.DataColumn("DEFENDIDOD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEFENDIDOD)
            Me.columnDEFENDIDOCP = New Global.System.Data.DataColumn("DEFENDIDOCP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEFENDIDOCP)
            Me.columnDEFENDIDOP = New Global.System.Data.DataColumn("DEFENDIDOP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEFENDIDOP)
            Me.columnPENASOLICI = New Global.System.Data.DataColumn("PENASOLICI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPENASOLICI)
            Me.columnTRASPASADO = New Global.System.Data.DataColumn("TRASPASADO", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRASPASADO)
            Me.columnFECHA_ENT = New Global.System.Data.DataColumn("FECHA_ENT", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFECHA_ENT)
            Me.columnREGISTRO = New Global.System.Data.DataColumn("REGISTRO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREGISTRO)
            Me.columnCIVILPENAL = New Global.System.Data.DataColumn("CIVILPENAL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCIVILPENAL)
            Me.columnVIOLENCIA = New Global.System.Data.DataColumn("VIOLENCIA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVIOLENCIA)
            Me.columnOBSERVA = New Global.System.Data.DataColumn("OBSERVA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBSERVA)
            Me.columnSITUACION = New Global.System.Data.DataColumn("SITUACION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSITUACION)
            Me.columnFECHASITUACION = New Global.System.Data.DataColumn("FECHASITUACION", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFECHASITUACION)
            Me.columnFECHADESIGNA = New Global.System.Data.DataColumn("FECHADESIGNA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFECHADESIGNA)
            Me.columnFECHAEXPORTAJUNTA = New Global.System.Data.DataColumn("FECHAEXPORTAJUNTA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFECHAEXPORTAJUNTA)
            Me.columnARCHIVADO = New Global.System.Data.DataColumn("ARCHIVADO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnARCHIVADO)
            Me.columnFECHAIMPORTACIONJUNTA = New Global.System.Data.DataColumn("FECHAIMPORTACIONJUNTA", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFECHAIMPORTACIONJUNTA)
            Me.columnAPROBADO = New Global.System.Data.DataColumn("APROBADO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAPROBADO)
            Me.columnRESOLUCION = New Global.System.Data.DataColumn("RESOLUCION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRESOLUCION)
            Me.columnFECHARESOLUCION = New Global.System.Data.DataColumn("FECHARESOLUCION", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFECHARESOLUCION)
            Me.columnLISTADO = New Global.System.Data.DataColumn("LISTADO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLISTADO)
            Me.columnDEFENDIDONIF = New Global.System.Data.DataColumn("DEFENDIDONIF", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEFENDIDONIF)
            Me.columnDEFENDIDOFIJO = New Global.System.Data.DataColumn("DEFENDIDOFIJO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEFENDIDOFIJO)
            Me.columnDEFENDIDOMOVIL = New Global.System.Data.DataColumn("DEFENDIDOMOVIL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEFENDIDOMOVIL)
            Me.columnPAIS = New Global.System.Data.DataColumn("PAIS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPAIS)
            Me.columnNLISTADO = New Global.System.Data.DataColumn("NLISTADO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNLISTADO)
            Me.columnIDEXP = New Global.System.Data.DataColumn("IDEXP", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDEXP)
            Me.columnDEFENDIDONOMBRE1 = New Global.System.Data.DataColumn("DEFENDIDONOMBRE1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEFENDIDONOMBRE1)
            Me.columnDEFENDIDOAPE1 = New Global.System.Data.DataColumn("DEFENDIDOAPE1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEFENDIDOAPE1)
            Me.columnDEFENDIDOAPE2 = New Global.System.Data.DataColumn("DEFENDIDOAPE2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEFENDIDOAPE2)
            Me.columnJURISDICCION = New Global.System.Data.DataColumn("JURISDICCION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJURISDICCION)
            Me.columnLIBREELECCION = New Global.System.Data.DataColumn("LIBREELECCION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLIBREELECCION)
            Me.columnSEGUNDAOPINION = New Global.System.Data.DataColumn("SEGUNDAOPINION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSEGUNDAOPINION)
            Me.columnNIEANTERIOR = New Global.System.Data.DataColumn("NIEANTERIOR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNIEANTERIOR)
            Me.columnRENUNCIAHONORARIOS = New Global.System.Data.DataColumn("RENUNCIAHONORARIOS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRENUNCIAHONORARIOS)
            Me.columnTIPOPROCEDIMIENTO = New Global.System.Data.DataColumn("TIPOPROCEDIMIENTO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIPOPROCEDIMIENTO)
            Me.columnNUMEROAUTOS = New Global.System.Data.DataColumn("NUMEROAUTOS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMEROAUTOS)
            Me.columnSITUACIONESPECIAL = New Global.System.Data.DataColumn("SITUACIONESPECIAL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSITUACIONESPECIAL)
            Me.columnDEMANDANTE = New Global.System.Data.DataColumn("DEMANDANTE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEMANDANTE)
            Me.columnPRETENSION = New Global.System.Data.DataColumn("PRETENSION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRETENSION)
            Me.columnSOCIEDADMERCANTIL = New Global.System.Data.DataColumn("SOCIEDADMERCANTIL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOCIEDADMERCANTIL)
            Me.columnMENOR = New Global.System.Data.DataColumn("MENOR", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMENOR)
            Me.columnSEXO = New Global.System.Data.DataColumn("SEXO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSEXO)
            Me.columnFECHANACIMIENTO = New Global.System.Data.DataColumn("FECHANACIMIENTO", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFECHANACIMIENTO)
            Me.columnNACIONALIDAD = New Global.System.Data.DataColumn("NACIONALIDAD", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNACIONALIDAD)
            Me.columnESTADOCIVIL = New Global.System.Data.DataColumn("ESTADOCIVIL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnESTADOCIVIL)
            Me.columnREGIMENECONOMICO = New Global.System.Data.DataColumn("REGIMENECONOMICO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREGIMENECONOMICO)
            Me.columnAUTORIZACION = New Global.System.Data.DataColumn("AUTORIZACION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAUTORIZACION)
            Me.columnARTICULO5 = New Global.System.Data.DataColumn("ARTICULO5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnARTICULO5)
            Me.columnDEFENDIDOTIPODOC = New Global.System.Data.DataColumn("DEFENDIDOTIPODOC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEFENDIDOTIPODOC)
            Me.columnDEFENDIDOAUTORIZACION = New Global.System.Data.DataColumn("DEFENDIDOAUTORIZACION", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEFENDIDOAUTORIZACION)
            Me.columnDEFENDIDOPROVI = New Global.System.Data.DataColumn("DEFENDIDOPROVI", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEFENDIDOPROVI)
            Me.columnNIG = New Global.System.Data.DataColumn("NIG", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNIG)
            Me.columnOBSERVAINT = New Global.System.Data.DataColumn("OBSERVAINT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOBSERVAINT)
            Me.columnDEFENEMAIL = New Global.System.Data.DataColumn("DEFENEMAIL", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDEFENEMAIL)
            Me.columnTIPOENVIO = New Global.System.Data.DataColumn("TIPOENVIO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIPOENVIO)
            Me.columnFASINTENDEFCLAVEUNICA = New Global.System.Data.DataColumn("FASINTENDEFCLAVEUNICA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFASINTENDEFCLAVEUNICA)
            Me.columnTIPOPROPUESTA = New Global.System.Data.DataColumn("TIPOPROPUESTA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIPOPROPUESTA)
            Me.columnTIPOVIA = New Global.System.Data.DataColumn("TIPOVIA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTIPOVIA)
            Me.columnNUMEROCALLE = New Global.System.Data.DataColumn("NUMEROCALLE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUMEROCALLE)
            Me.columnLETRA = New Global.System.Data.DataColumn("LETRA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLETRA)
            Me.columnESCALERA = New Global.System.Data.DataColumn("ESCALERA", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnESCALERA)
            Me.columnPISO = New Global.System.Data.DataColumn("PISO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPISO)
            Me.columnPUERTA = New Global.System.Data.DataColumn("PUERTA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPUERTA)
            Me.columnOTROS = New Global.System.Data.DataColumn("OTROS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTROS)
            Me.columnPROVINCIAINE = New Global.System.Data.DataColumn("PROVINCIAINE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROVINCIAINE)
            Me.columnMUNICIPIOINE = New Global.System.Data.DataColumn("MUNICIPIOINE", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMUNICIPIOINE)
            Me.columnEnvioComision = New Global.System.Data.DataColumn("EnvioComision", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnvioComision)
            Me.columnNOMBREVIA = New Global.System.Data.DataColumn("NOMBREVIA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNOMBREVIA)
            Me.columnPRESTACIONESTIPO = New Global.System.Data.DataColumn("PRESTACIONESTIPO", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPRESTACIONESTIPO)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCLAVEUNICA}, true))
            Me.columnCLAVEUNICA.AutoIncrement = true
            Me.columnCLAVEUNICA.AutoIncrementSeed = -1
            Me.columnCLAVEUNICA.AutoIncrementStep = -1
            Me.columnCLAVEUNICA.AllowDBNull = false
            Me.columnCLAVEUNICA.ReadOnly = true
            Me.columnCLAVEUNICA.Unique = true
            Me.columnNUMERO.AllowDBNull = false
            Me.columnPARTIDO.MaxLength = 5
            Me.columnMATERIA.MaxLength = 5
            Me.columnTRIBUNAL.MaxLength = 5
            Me.columnNUMEROPROC.MaxLength = 15
            Me.columnCODIGOPROC.MaxLength = 4
            Me.columnPROCEDIMIE.MaxLength = 40
            Me.columnCONTRARIO.MaxLength = 50
            Me.columnDEFENDIDO.MaxLength = 75
            Me.columnDEFENDIDOD.MaxLength = 75
            Me.columnDEFENDIDOCP.MaxLength = 5
            Me.columnDEFENDIDOP.MaxLength = 30
            Me.columnPENASOLICI.MaxLength = 50
            Me.columnREGISTRO.MaxLength = 11
            Me.columnCIVILPENAL.MaxLength = 1
            Me.columnVIOLENCIA.MaxLength = 5
            Me.columnOBSERVA.MaxLength = 2147483647
            Me.columnSITUACION.MaxLength = 5
            Me.columnARCHIVADO.MaxLength = 1
            Me.columnAPROBADO.MaxLength = 1
            Me.columnRESOLUCION.MaxLength = 50
            Me.columnDEFENDIDONIF.MaxLength = 15
            Me.columnDEFENDIDOFIJO.MaxLength = 20
            Me.columnDEFENDIDOMOVIL.MaxLength = 20
            Me.columnPAIS.MaxLength = 5
            Me.columnDEFENDIDONOMBRE1.MaxLength = 25
            Me.columnDEFENDIDOAPE1.MaxLength = 25
            Me.columnDEFENDIDOAPE2.MaxLength = 25
            Me.columnJURISDICCION.MaxLength = 5
            Me.columnLIBREELECCION.MaxLength = 1
            Me.columnSEGUNDAOPINION.MaxLength = 1
            Me.columnNIEANTERIOR.MaxLength = 15
            Me.columnRENUNCIAHONORARIOS.MaxLength = 1
            Me.columnTIPOPROCEDIMIENTO.MaxLength = 20
            Me.columnNUMEROAUTOS.MaxLength = 25
            Me.columnSITUACIONESPECIAL.MaxLength = 2
            Me.columnDEMANDANTE.MaxLength = 1
            Me.columnPRETENSION.MaxLength = 100
            Me.columnSOCIEDADMERCANTIL.MaxLength = 1
            Me.columnMENOR.MaxLength = 1
            Me.columnSEXO.MaxLength = 1
            Me.columnNACIONALIDAD.MaxLength = 3
            Me.columnESTADOCIVIL.MaxLength = 2
            Me.columnREGIMENECONOMICO.MaxLength = 2
            Me.columnAUTORIZACION.MaxLength = 1
            Me.columnARTICULO5.MaxLength = 2
            Me.columnDEFENDIDOTIPODOC.MaxLength = 2
            Me.columnDEFENDIDOAUTORIZACION.MaxLength = 1
            Me.columnDEFENDIDOPROVI.MaxLength = 40
            Me.columnNIG.MaxLength = 25
            Me.columnOBSERVAINT.MaxLength = 2147483647
            Me.columnDEFENEMAIL.MaxLength = 70
            Me.columnTIPOENVIO.MaxLength = 1
            Me.columnTIPOPROPUESTA.MaxLength = 1
            Me.columnTIPOVIA.MaxLength = 15
            Me.columnLETRA.MaxLength = 1
            Me.columnPUERTA.MaxLength = 1
            Me.columnOTROS.MaxLength = 30
            Me.columnPROVINCIAINE.MaxLength = 2
            Me.columnMUNICIPIOINE.MaxLength = 5
            Me.columnEnvioComision.MaxLength = 1
            Me.columnNOMBREVIA.MaxLength = 65
            Me.columnPRESTACIONESTIPO.MaxLength = 2
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Function NewFASIGNARow() As FASIGNARow
            Return CType(Me.NewRow,FASIGNARow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FASIGNARow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FASIGNARow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent FASIGNARowChanged(Me, New FASIGNARowChangeEvent(CType(e.Row,FASIGNARow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent FASIGNARowChanging(Me, New FASIGNARowChangeEvent(CType(e.Row,FASIGNARow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent FASIGNARowDeleted(Me, New FASIGNARowChangeEvent(CType(e.Row,FASIGNARow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent FASIGNARowDeleting(Me, New FASIGNARowChangeEvent(CType(e.Row,FASIGNARow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "15.0.0.0")>  _
        Public Sub RemoveFASIGNARow(ByVal row As FASIGNARow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
End Namespace
