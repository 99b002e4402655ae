' Defines the records exchanged with an XML web service and the argument types that deliver the
' results of its asynchronous calls. The two record classes are plain property bags that
' XmlSerializer turns into XML elements and back, in the namespace given by their XmlType
' attribute. Each public property maps to an element with the same name. Each completed-args class
' is built inside this assembly from the boxed results array of one finished call. Its typed
' properties unbox slots of that array only after the base class has checked for an error or a
' cancellation. The two delegates give the handler signature for two of those completion events.
Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Delegacionesv2.ServDelegaciones
    
    ''' <summary>
    ''' Record in which every private field backs a same-named public read/write property with no
    ''' validation, so any value set by a caller or by the deserializer is kept as is. Integer and
    ''' Date members are value types: if never set they hold 0 and Date.MinValue, and XmlSerializer
    ''' still writes them, so the receiver cannot tell "unset" from a real zero. String members left
    ''' as Nothing are left out of the XML altogether.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://servicio.example/")>  _
    Public Class FASIGNA
        
        ''' <summary>
        ''' Backing store only; XmlSerializer handles public members, so it reads and writes
        ''' CLAVEUNICA through the property, never through this private field.
        ''' </summary>
        Private cLAVEUNICAField As Integer
        
        Private nUMEROField As Integer
        
        ''' <summary>
        ''' A Date is serialized as an xs:dateTime with its time-of-day part. A value whose Kind is
        ''' Unspecified goes out with no time-zone offset, so the receiver has to assume one.
        ''' </summary>
        Private fECHAField As Date
        
        Private pARTIDOField As String
        
        Private mATERIAField As String
        
        Private tRIBUNALField As String
        
        Private nUMEROPROCField As String
        
        ''' <summary>
        ''' Integer rather than String, so text that does not parse as a whole number makes
        ''' deserialization of the whole record fail with InvalidOperationException, and no partial
        ''' object is returned.
        ''' </summary>
        Private lETRADO1Field As Integer
        
        Private cODIGOPROCField As String
        
        Private pROCEDIMIEField As String
        
        Private dEFENDIDOField As String
        
        Private dEFENDIDODField As String
        
        Private dEFENDIDOCPField As String
        
        Private dEFENDIDOPField As String
        
        ''' <summary>
        ''' Second Date member. Like FECHA it defaults to Date.MinValue, and that value is sent
        ''' whenever the caller forgets to set it.
        ''' </summary>
        Private fECHA_ENTField As Date
        
        Private rEGISTROField As String
        
        Private cIVILPENALField As String
        
        Private vIOLENCIAField As String
        
        Private oBSERVAINTField As String
        
        Private sITUACIONField As String
        
        ''' <summary>
        ''' Third Date member, with the same MinValue default and the same serialization behavior as
        ''' the other Date fields.
        ''' </summary>
        Private fECHASITUACIONField As Date
        
        Private dEFENDIDONIFField As String
        
        Private dEFENDIDOFIJOField As String
        
        Private dEFENDIDOMOVILField As String
        
        Private pAISField As String
        
        ''' <summary>
        ''' Integer member among the String ones; its default of 0 is always emitted.
        ''' </summary>
        Private iDEXPField As Integer
        
        Private dEFENDIDONOMBRE1Field As String
        
        Private dEFENDIDOAPE1Field As String
        
        Private dEFENDIDOAPE2Field As String
        
        Private jURISDICCIONField As String
        
        Private tIPOPROCEDIMIENTOField As String
        
        Private nUMEROAUTOSField As String
        
        Private dEMANDANTEField As String
        
        Private pRETENSIONField As String
        
        Private sOCIEDADMERCANTILField As String
        
        Private mENORField As String
        
        Private sEXOField As String
        
        Private nACIONALIDADField As String
        
        Private eSTADOCIVILField As String
        
        Private rEGIMENECONOMICOField As String
        
        Private aUTORIZACIONField As String
        
        Private dEFENDIDOTIPODOCField As String
        
        Private dEFENDIDOAUTORIZACIONField As String
        
        Private dEFENDIDOPROVIField As String
        
        Private nIGField As String
        
        Private dEFENEMAILField As String
        
        Private tIPOENVIOField As String
        
        ''' <summary>
        ''' Integer member, also sent as 0 when never assigned, because XmlSerializer has no way to
        ''' leave out a value type here.
        ''' </summary>
        Private fASINTENDEFCLAVEUNICAField As Integer
        
        Private tIPOVIAField As String
        
        ''' <summary>
        ''' Of the address parts, NUMEROCALLE, ESCALERA and PISO are Integer while LETRA and PUERTA
        ''' are String. A non-numeric value in any of the three Integer members cannot be held by
        ''' this class, and reading such XML throws during deserialization.
        ''' </summary>
        Private nUMEROCALLEField As Integer
        
        Private lETRAField As String
        
        Private eSCALERAField As Integer
        
        Private pISOField As Integer
        
        Private pUERTAField As String
        
        Private oTROSField As String
        
        Private pROVINCIAINEField As String
        
        Private mUNICIPIOINEField As String
        
        ''' <summary>
        ''' This is the only member of the class with a mixed-case name. XML element names are
        ''' case-sensitive and come from the property name, so the element on the wire is exactly
        ''' EnvioComision.
        ''' </summary>
        Private envioComisionField As String
        
        Private nOMBREVIAField As String
        
        Private pRESTACIONESTIPOField As String
        
        Private oBSERVAField As String
        
        ''' <summary>
        ''' With no XmlElement attribute on any property, each element name is the property name
        ''' verbatim. Renaming or re-casing a property here changes the message format the service
        ''' receives.
        ''' </summary>
        Public Property CLAVEUNICA() As Integer
            Get
                Return Me.cLAVEUNICAField
            End Get
            Set
                Me.cLAVEUNICAField = value
            End Set
        End Property
        
        Public Property NUMERO() As Integer
            Get
                Return Me.nUMEROField
            End Get
            Set
                Me.nUMEROField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reading returns whatever was last assigned or deserialized, including Date.MinValue when
        ''' the element carried that value or the property was never set.
        ''' </summary>
        Public Property FECHA() As Date
            Get
                Return Me.fECHAField
            End Get
            Set
                Me.fECHAField = value
            End Set
        End Property
        
        Public Property PARTIDO() As String
            Get
                Return Me.pARTIDOField
            End Get
            Set
                Me.pARTIDOField = value
            End Set
        End Property
        
        Public Property MATERIA() As String
            Get
                Return Me.mATERIAField
            End Get
            Set
                Me.mATERIAField = value
            End Set
        End Property
        
        Public Property TRIBUNAL() As String
            Get
                Return Me.tRIBUNALField
            End Get
            Set
                Me.tRIBUNALField = value
            End Set
        End Property
        
        Public Property NUMEROPROC() As String
            Get
                Return Me.nUMEROPROCField
            End Get
            Set
                Me.nUMEROPROCField = value
            End Set
        End Property
        
        Public Property LETRADO1() As Integer
            Get
                Return Me.lETRADO1Field
            End Get
            Set
                Me.lETRADO1Field = value
            End Set
        End Property
        
        Public Property CODIGOPROC() As String
            Get
                Return Me.cODIGOPROCField
            End Get
            Set
                Me.cODIGOPROCField = value
            End Set
        End Property
        
        Public Property PROCEDIMIE() As String
            Get
                Return Me.pROCEDIMIEField
            End Get
            Set
                Me.pROCEDIMIEField = value
            End Set
        End Property
        
        Public Property DEFENDIDO() As String
            Get
                Return Me.dEFENDIDOField
            End Get
            Set
                Me.dEFENDIDOField = value
            End Set
        End Property
        
        Public Property DEFENDIDOD() As String
            Get
                Return Me.dEFENDIDODField
            End Get
            Set
                Me.dEFENDIDODField = value
            End Set
        End Property
        
        Public Property DEFENDIDOCP() As String
            Get
                Return Me.dEFENDIDOCPField
            End Get
            Set
                Me.dEFENDIDOCPField = value
            End Set
        End Property
        
        Public Property DEFENDIDOP() As String
            Get
                Return Me.dEFENDIDOPField
            End Get
            Set
                Me.dEFENDIDOPField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The underscore is part of the name, so the XML element is FECHA_ENT as written.
        ''' </summary>
        Public Property FECHA_ENT() As Date
            Get
                Return Me.fECHA_ENTField
            End Get
            Set
                Me.fECHA_ENTField = value
            End Set
        End Property
        
        Public Property REGISTRO() As String
            Get
                Return Me.rEGISTROField
            End Get
            Set
                Me.rEGISTROField = value
            End Set
        End Property
        
        Public Property CIVILPENAL() As String
            Get
                Return Me.cIVILPENALField
            End Get
            Set
                Me.cIVILPENALField = value
            End Set
        End Property
        
        Public Property VIOLENCIA() As String
            Get
                Return Me.vIOLENCIAField
            End Get
            Set
                Me.vIOLENCIAField = value
            End Set
        End Property
        
        Public Property OBSERVAINT() As String
            Get
                Return Me.oBSERVAINTField
            End Get
            Set
                Me.oBSERVAINTField = value
            End Set
        End Property
        
        Public Property SITUACION() As String
            Get
                Return Me.sITUACIONField
            End Get
            Set
                Me.sITUACIONField = value
            End Set
        End Property
        
        Public Property FECHASITUACION() As Date
            Get
                Return Me.fECHASITUACIONField
            End Get
            Set
                Me.fECHASITUACIONField = value
            End Set
        End Property
        
        Public Property DEFENDIDONIF() As String
            Get
                Return Me.dEFENDIDONIFField
            End Get
            Set
                Me.dEFENDIDONIFField = value
            End Set
        End Property
        
        Public Property DEFENDIDOFIJO() As String
            Get
                Return Me.dEFENDIDOFIJOField
            End Get
            Set
                Me.dEFENDIDOFIJOField = value
            End Set
        End Property
        
        Public Property DEFENDIDOMOVIL() As String
            Get
                Return Me.dEFENDIDOMOVILField
            End Get
            Set
                Me.dEFENDIDOMOVILField = value
            End Set
        End Property
        
        Public Property PAIS() As String
            Get
                Return Me.pAISField
            End Get
            Set
                Me.pAISField = value
            End Set
        End Property
        
        Public Property IDEXP() As Integer
            Get
                Return Me.iDEXPField
            End Get
            Set
                Me.iDEXPField = value
            End Set
        End Property
        
        Public Property DEFENDIDONOMBRE1() As String
            Get
                Return Me.dEFENDIDONOMBRE1Field
            End Get
            Set
                Me.dEFENDIDONOMBRE1Field = value
            End Set
        End Property
        
        Public Property DEFENDIDOAPE1() As String
            Get
                Return Me.dEFENDIDOAPE1Field
            End Get
            Set
                Me.dEFENDIDOAPE1Field = value
            End Set
        End Property
        
        Public Property DEFENDIDOAPE2() As String
            Get
                Return Me.dEFENDIDOAPE2Field
            End Get
            Set
                Me.dEFENDIDOAPE2Field = value
            End Set
        End Property
        
        Public Property JURISDICCION() As String
            Get
                Return Me.jURISDICCIONField
            End Get
            Set
                Me.jURISDICCIONField = value
            End Set
        End Property
        
        Public Property TIPOPROCEDIMIENTO() As String
            Get
                Return Me.tIPOPROCEDIMIENTOField
            End Get
            Set
                Me.tIPOPROCEDIMIENTOField = value
            End Set
        End Property
        
        Public Property NUMEROAUTOS() As String
            Get
                Return Me.nUMEROAUTOSField
            End Get
            Set
                Me.nUMEROAUTOSField = value
            End Set
        End Property
        
        Public Property DEMANDANTE() As String
            Get
                Return Me.dEMANDANTEField
            End Get
            Set
                Me.dEMANDANTEField = value
            End Set
        End Property
        
        Public Property PRETENSION() As String
            Get
                Return Me.pRETENSIONField
            End Get
            Set
                Me.pRETENSIONField = value
            End Set
        End Property
        
        Public Property SOCIEDADMERCANTIL() As String
            Get
                Return Me.sOCIEDADMERCANTILField
            End Get
            Set
                Me.sOCIEDADMERCANTILField = value
            End Set
        End Property
        
        Public Property MENOR() As String
            Get
                Return Me.mENORField
            End Get
            Set
                Me.mENORField = value
            End Set
        End Property
        
        Public Property SEXO() As String
            Get
                Return Me.sEXOField
            End Get
            Set
                Me.sEXOField = value
            End Set
        End Property
        
        Public Property NACIONALIDAD() As String
            Get
                Return Me.nACIONALIDADField
            End Get
            Set
                Me.nACIONALIDADField = value
            End Set
        End Property
        
        Public Property ESTADOCIVIL() As String
            Get
                Return Me.eSTADOCIVILField
            End Get
            Set
                Me.eSTADOCIVILField = value
            End Set
        End Property
        
        Public Property REGIMENECONOMICO() As String
            Get
                Return Me.rEGIMENECONOMICOField
            End Get
            Set
                Me.rEGIMENECONOMICOField = value
            End Set
        End Property
        
        Public Property AUTORIZACION() As String
            Get
                Return Me.aUTORIZACIONField
            End Get
            Set
                Me.aUTORIZACIONField = value
            End Set
        End Property
        
        Public Property DEFENDIDOTIPODOC() As String
            Get
                Return Me.dEFENDIDOTIPODOCField
            End Get
            Set
                Me.dEFENDIDOTIPODOCField = value
            End Set
        End Property
        
        Public Property DEFENDIDOAUTORIZACION() As String
            Get
                Return Me.dEFENDIDOAUTORIZACIONField
            End Get
            Set
                Me.dEFENDIDOAUTORIZACIONField = value
            End Set
        End Property
        
        Public Property DEFENDIDOPROVI() As String
            Get
                Return Me.dEFENDIDOPROVIField
            End Get
            Set
                Me.dEFENDIDOPROVIField = value
            End Set
        End Property
        
        Public Property NIG() As String
            Get
                Return Me.nIGField
            End Get
            Set
                Me.nIGField = value
            End Set
        End Property
        
        Public Property DEFENEMAIL() As String
            Get
                Return Me.dEFENEMAILField
            End Get
            Set
                Me.dEFENEMAILField = value
            End Set
        End Property
        
        Public Property TIPOENVIO() As String
            Get
                Return Me.tIPOENVIOField
            End Get
            Set
                Me.tIPOENVIOField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Integer member whose name contains CLAVEUNICA, but nothing in this class links its value
        ''' to the CLAVEUNICA property or checks the two against each other.
        ''' </summary>
        Public Property FASINTENDEFCLAVEUNICA() As Integer
            Get
                Return Me.fASINTENDEFCLAVEUNICAField
            End Get
            Set
                Me.fASINTENDEFCLAVEUNICAField = value
            End Set
        End Property
        
        Public Property TIPOVIA() As String
            Get
                Return Me.tIPOVIAField
            End Get
            Set
                Me.tIPOVIAField = value
            End Set
        End Property
        
        Public Property NUMEROCALLE() As Integer
            Get
                Return Me.nUMEROCALLEField
            End Get
            Set
                Me.nUMEROCALLEField = value
            End Set
        End Property
        
        Public Property LETRA() As String
            Get
                Return Me.lETRAField
            End Get
            Set
                Me.lETRAField = value
            End Set
        End Property
        
        Public Property ESCALERA() As Integer
            Get
                Return Me.eSCALERAField
            End Get
            Set
                Me.eSCALERAField = value
            End Set
        End Property
        
        Public Property PISO() As Integer
            Get
                Return Me.pISOField
            End Get
            Set
                Me.pISOField = value
            End Set
        End Property
        
        Public Property PUERTA() As String
            Get
                Return Me.pUERTAField
            End Get
            Set
                Me.pUERTAField = value
            End Set
        End Property
        
        Public Property OTROS() As String
            Get
                Return Me.oTROSField
            End Get
            Set
                Me.oTROSField = value
            End Set
        End Property
        
        Public Property PROVINCIAINE() As String
            Get
                Return Me.pROVINCIAINEField
            End Get
            Set
                Me.pROVINCIAINEField = value
            End Set
        End Property
        
        Public Property MUNICIPIOINE() As String
            Get
                Return Me.mUNICIPIOINEField
            End Get
            Set
                Me.mUNICIPIOINEField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Setting this keeps the exact element casing EnvioComision. A service expecting an
        ''' all-capitals name would not match it.
        ''' </summary>
        Public Property EnvioComision() As String
            Get
                Return Me.envioComisionField
            End Get
            Set
                Me.envioComisionField = value
            End Set
        End Property
        
        Public Property NOMBREVIA() As String
            Get
                Return Me.nOMBREVIAField
            End Get
            Set
                Me.nOMBREVIAField = value
            End Set
        End Property
        
        Public Property PRESTACIONESTIPO() As String
            Get
                Return Me.pRESTACIONESTIPOField
            End Get
            Set
                Me.pRESTACIONESTIPOField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Free-text String with no length or content check in this class. Nothing assigned here is
        ''' trimmed or changed before serialization.
        ''' </summary>
        Public Property OBSERVA() As String
            Get
                Return Me.oBSERVAField
            End Get
            Set
                Me.oBSERVAField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Second record with the same property-bag pattern and the same default-value behavior as
    ''' FASIGNA, but with mixed-case property names, so its XML elements are mixed-case too. Its
    ''' CLAVEUNICA belongs to this type alone; no code here relates it to FASIGNA.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://servicio.example/")>  _
    Public Class RegistroEntradaFicha
        
        ''' <summary>
        ''' Backing store for the Integer CLAVEUNICA of this record. Like every field here, it is
        ''' only reachable through its public property.
        ''' </summary>
        Private cLAVEUNICAField As Integer
        
        Private numeroRegistroField As String
        
        ''' <summary>
        ''' Held as a String, unlike fechaField, so the text is sent verbatim with no date parsing
        ''' or format check. A malformed value surfaces only where it is later interpreted.
        ''' </summary>
        Private fechaCapturaField As String
        
        ''' <summary>
        ''' Start of a run of Integer members. Each defaults to 0 and is always emitted, so a caller
        ''' must set every one that matters before the record is sent.
        ''' </summary>
        Private oficinaEntField As Integer
        
        Private depEntField As Integer
        
        Private tipoDocumentoField As Integer
        
        Private origenField As Integer
        
        Private estadoElvField As String
        
        Private seguridadField As Integer
        
        Private tipoOrigenField As Integer
        
        Private tipoFicheroField As Integer
        
        Private tipoRemitenteField As Integer
        
        ''' <summary>
        ''' String members such as this one are omitted from the XML when left as Nothing but are
        ''' sent as an empty element when set to an empty string, so Nothing and "" reach the
        ''' receiver differently.
        ''' </summary>
        Private destinoField As String
        
        Private ncolegField As Integer
        
        Private dNIField As String
        
        Private nEXPNIEField As String
        
        Private apeNomField As String
        
        Private organoEntField As String
        
        Private nombreOrganoField As String
        
        ''' <summary>
        ''' A true Date, serialized as xs:dateTime and defaulting to Date.MinValue. It is
        ''' independent of the text held in fechaCapturaField.
        ''' </summary>
        Private fechaField As Date
        
        Private ficheroField As String
        
        Private resumenField As String
        
        ''' <summary>
        ''' Integer, so it holds only whole numbers, and 0 stands for both "not set" and an actual
        ''' zero.
        ''' </summary>
        Private anioField As Integer
        
        Private progEntradaField As String
        
        ''' <summary>
        ''' The underscore and capitals are kept in the element name USER_REG.
        ''' </summary>
        Private uSER_REGField As String
        
        Public Property CLAVEUNICA() As Integer
            Get
                Return Me.cLAVEUNICAField
            End Get
            Set
                Me.cLAVEUNICAField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Element names follow this mixed casing exactly, for example NumeroRegistro, not
        ''' NUMEROREGISTRO.
        ''' </summary>
        Public Property NumeroRegistro() As String
            Get
                Return Me.numeroRegistroField
            End Get
            Set
                Me.numeroRegistroField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Accepts any text, including an empty string. No conversion to Date happens on either get
        ''' or set.
        ''' </summary>
        Public Property FechaCaptura() As String
            Get
                Return Me.fechaCapturaField
            End Get
            Set
                Me.fechaCapturaField = value
            End Set
        End Property
        
        Public Property OficinaEnt() As Integer
            Get
                Return Me.oficinaEntField
            End Get
            Set
                Me.oficinaEntField = value
            End Set
        End Property
        
        Public Property DepEnt() As Integer
            Get
                Return Me.depEntField
            End Get
            Set
                Me.depEntField = value
            End Set
        End Property
        
        Public Property TipoDocumento() As Integer
            Get
                Return Me.tipoDocumentoField
            End Get
            Set
                Me.tipoDocumentoField = value
            End Set
        End Property
        
        Public Property Origen() As Integer
            Get
                Return Me.origenField
            End Get
            Set
                Me.origenField = value
            End Set
        End Property
        
        Public Property EstadoElv() As String
            Get
                Return Me.estadoElvField
            End Get
            Set
                Me.estadoElvField = value
            End Set
        End Property
        
        Public Property Seguridad() As Integer
            Get
                Return Me.seguridadField
            End Get
            Set
                Me.seguridadField = value
            End Set
        End Property
        
        Public Property TipoOrigen() As Integer
            Get
                Return Me.tipoOrigenField
            End Get
            Set
                Me.tipoOrigenField = value
            End Set
        End Property
        
        Public Property TipoFichero() As Integer
            Get
                Return Me.tipoFicheroField
            End Get
            Set
                Me.tipoFicheroField = value
            End Set
        End Property
        
        Public Property TipoRemitente() As Integer
            Get
                Return Me.tipoRemitenteField
            End Get
            Set
                Me.tipoRemitenteField = value
            End Set
        End Property
        
        Public Property Destino() As String
            Get
                Return Me.destinoField
            End Get
            Set
                Me.destinoField = value
            End Set
        End Property
        
        Public Property Ncoleg() As Integer
            Get
                Return Me.ncolegField
            End Get
            Set
                Me.ncolegField = value
            End Set
        End Property
        
        Public Property DNI() As String
            Get
                Return Me.dNIField
            End Get
            Set
                Me.dNIField = value
            End Set
        End Property
        
        Public Property NEXPNIE() As String
            Get
                Return Me.nEXPNIEField
            End Get
            Set
                Me.nEXPNIEField = value
            End Set
        End Property
        
        Public Property ApeNom() As String
            Get
                Return Me.apeNomField
            End Get
            Set
                Me.apeNomField = value
            End Set
        End Property
        
        Public Property OrganoEnt() As String
            Get
                Return Me.organoEntField
            End Get
            Set
                Me.organoEntField = value
            End Set
        End Property
        
        Public Property NombreOrgano() As String
            Get
                Return Me.nombreOrganoField
            End Get
            Set
                Me.nombreOrganoField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The only Date property of this record; reading it never fails, and it returns
        ''' Date.MinValue until a value is assigned.
        ''' </summary>
        Public Property Fecha() As Date
            Get
                Return Me.fechaField
            End Get
            Set
                Me.fechaField = value
            End Set
        End Property
        
        Public Property Fichero() As String
            Get
                Return Me.ficheroField
            End Get
            Set
                Me.ficheroField = value
            End Set
        End Property
        
        Public Property Resumen() As String
            Get
                Return Me.resumenField
            End Get
            Set
                Me.resumenField = value
            End Set
        End Property
        
        Public Property Anio() As Integer
            Get
                Return Me.anioField
            End Get
            Set
                Me.anioField = value
            End Set
        End Property
        
        Public Property ProgEntrada() As String
            Get
                Return Me.progEntradaField
            End Get
            Set
                Me.progEntradaField = value
            End Set
        End Property
        
        Public Property USER_REG() As String
            Get
                Return Me.uSER_REGField
            End Get
            Set
                Me.uSER_REGField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signature for the completion event of the ActualizaTablas call. The handler receives
    ''' the args object below, and reading its Result throws instead of returning if that call
    ''' failed or was cancelled.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub ActualizaTablasCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizaTablasCompletedEventArgs)
    
    ''' <summary>
    ''' Carries the outcome of one finished ActualizaTablas call: a DataSet in the first slot of the
    ''' results array, plus the error, cancellation flag and caller state held by the base class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ActualizaTablasCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Boxed values of the finished call, in the order they were packed. The array reference is
        ''' stored as passed in, so any later change to that array by its creator is visible through
        ''' Result.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Friend, so only code in this assembly can create these objects. The exception, cancelled
        ''' and userState arguments go to AsyncCompletedEventArgs, which exposes them as Error,
        ''' Cancelled and UserState.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Data.DataSet
            Get
                ' Throws TargetInvocationException wrapping Error when a failure was recorded, or
                ' InvalidOperationException when Cancelled is True. In either case the results
                ' array is never indexed.
                Me.RaiseExceptionIfNecessary
                ' Reference cast. Nothing in slot 0 comes back as Nothing, an object of any other
                ' type throws InvalidCastException, and an empty array throws
                ' IndexOutOfRangeException.
                Return CType(Me.results(0),Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Handler signature for the completion event of the Actualizar call. Its args expose two
    ''' String values taken from the first two slots of the results array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0")>  _
    Public Delegate Sub ActualizarCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizarCompletedEventArgs)
    
    ''' <summary>
    ''' Outcome of one finished Actualizar call, with two String slots. Example: results = {"A",
    ''' "B"} gives Result "A" and numero "B".
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ActualizarCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' CType to String turns a Nothing slot into Nothing. Any other boxed value goes through
        ''' the Visual Basic runtime's conversion to String rather than a plain reference cast.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        ''' <summary>
        ''' Reads the second slot, so the array must hold at least two elements. With results =
        ''' {"A"}, this property throws IndexOutOfRangeException even though Result works.
        ''' </summary>
        Public ReadOnly Property numero() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Outcome of one finished datosdoc call. Only slot 0 is read, as a DataSet, and any further
    ''' elements in the array are ignored.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class datosdocCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Goes through the same error and cancellation check as every Result here before casting
        ''' slot 0 to DataSet.
        ''' </summary>
        Public ReadOnly Property Result() As Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Outcome of one finished exitenie call: an Integer in slot 0 and a String in slot 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class exitenieCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' CType from Object to Integer uses the Visual Basic runtime conversion. A boxed 5 gives
        ''' 5, Nothing gives 0, the string "5" also gives 5, and the string "x" throws
        ''' InvalidCastException.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Integer)
            End Get
        End Property
        
        ''' <summary>
        ''' Second slot read as String. It is available only when the first slot also came from a
        ''' completed, uncancelled call, because the same check guards both properties.
        ''' </summary>
        Public ReadOnly Property numero() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Outcome of one finished bajarfichero call, whose only value is a byte array in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class bajarficheroCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Returns the same array instance each time it is read, so a handler that changes its
        ''' bytes changes them for every other reader of this args object.
        ''' </summary>
        Public ReadOnly Property Result() As Byte()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Byte())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Outcome of one finished UploadFileEntcadena call, holding a single String in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadFileEntcadenaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Nothing in slot 0 gives Nothing, so callers must allow for a missing string as well as
        ''' an empty one.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Outcome of one finished UploadFileEntContratoCol call, with the same single-String shape as
    ''' the other upload results.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadFileEntContratoColCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Outcome of one finished dnideleg call, with a single String in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class dnidelegCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Reading this after a cancelled call throws InvalidOperationException rather than
        ''' returning Nothing, so a handler should check Cancelled and Error first if it must not
        ''' throw.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Outcome of one finished AltaFasigna call, with two String slots. Example: results = {"R",
    ''' "D"} gives Result "R" and dnipersonal "D".
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class AltaFasignaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        ''' <summary>
        ''' Second slot as String. Like the other second-slot readers, it needs an array of at least
        ''' two elements.
        ''' </summary>
        Public ReadOnly Property dnipersonal() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Outcome of one finished NombreColegiado call: a String in slot 0 and an Integer in slot 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class NombreColegiadoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
        
        ''' <summary>
        ''' Integer read through the runtime conversion. A Nothing slot gives 0, which is
        ''' indistinguishable from a real 0.
        ''' </summary>
        Public ReadOnly Property numero() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Outcome of one finished colegiadosbusca call: a DataSet in slot 0 and a String in slot 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class colegiadosbuscaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Data.DataSet)
            End Get
        End Property
        
        ''' <summary>
        ''' Reads slot 1 independently of Result. Either property can be read first, and each one
        ''' repeats the error and cancellation check.
        ''' </summary>
        Public ReadOnly Property apellidos() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Outcome of one finished UploadFileEntContrato call, holding a single String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class UploadFileEntContratoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Outcome of one finished recuperaptutor call, whose only value is a DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class recuperaptutorCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The DataSet is returned by reference, not copied. Changes a handler makes to its tables
        ''' are seen by anyone else holding this args object.
        ''' </summary>
        Public ReadOnly Property Result() As Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Outcome of one finished altapeticion call, holding a single String in slot 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class altapeticionCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Outcome of one finished recuperafamilia call, holding a single DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class recuperafamiliaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Outcome of one finished recuperaPareja call, holding a single DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class recuperaParejaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Outcome of one finished getParametro call, holding a single String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getParametroCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Outcome of one finished recuperapeticiones call, holding a single DataSet.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class recuperapeticionesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Data.DataSet)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Outcome of one finished existereg call: a Boolean in slot 0 and a String in slot 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class existeregCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' CType from Object to Boolean uses the runtime conversion. A boxed True gives True,
        ''' Nothing gives False, the string "True" gives True, and text that is neither a Boolean
        ''' nor a number throws InvalidCastException.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
        
        ''' <summary>
        ''' Second slot as String. It is guarded by the same check as Result, so it is readable only
        ''' after a successful call.
        ''' </summary>
        Public ReadOnly Property nie() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Outcome of one finished datosfasigna call: a DataSet in slot 0 and a String in slot 1.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class datosfasignaCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Data.DataSet)
            End Get
        End Property
        
        ''' <summary>
        ''' With results = {ds, "N"}, Result returns ds and this property returns "N". A one-element
        ''' array makes this property throw IndexOutOfRangeException.
        ''' </summary>
        Public ReadOnly Property numero() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(1),String)
            End Get
        End Property
    End Class
End Namespace
