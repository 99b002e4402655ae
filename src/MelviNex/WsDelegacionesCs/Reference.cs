// Client of the C# part's delegation service (document/literal, namespace http://bralenor.es/,
// SOAPAction = namespace + method name). URL: appSettings key WsDelegacionesCs. Contracts:
//   seleccionar(strSQL)                  DataSet: the rows of the SELECT (unprefixed tables: CABOGADOS)
//   CretedatasetWS(query)                DataSet: the rows of the SELECT
//   ExecSqlWs(query)                     void: runs the INSERT/UPDATE/DELETE (unprefixed tables: PROCAC)
//   EnviarArichivoPdf(clave, tipo)       string: Base64 of the FICHERO file of REGES RegistroEntradaFicha ("E")
//                                        or RegistroSalidaFicha ("S") with CLAVEUNICA = clave; "" when none
//   CargaFoto(numero)                    byte[]: the member's photo (image file); empty when none
//   Concatena(ficheros)                  byte[]: one PDF joining the stored PDF files named (FICHERO values)
//   Docastream(documento, nie, ficha)    byte[]: the PDF of letter `documento` made from case nie's data;
//                                        stores it and registers it in REGES RegistroSalidaFicha from ficha
//   registrardoc(ficha, nie, ficherodoc, palabra)  byte[]: the same for the document file ficherodoc
//   NiePDF(clave, nie)                   byte[]: the PDF of NIE nie (request CLAVEUNICA clave)
//   ObtenerNIEyNumero(idGuardiasAsistencias)  GuardiasAsistenciaInfo: the NIE (strNIE) and FASIGNA number (numero)
//                                        already given to the assistance (PROCAC tblGuardiasAsistenciasNIE); null when none
//   bajarfichero(FilePath)               byte[]: the stored file; empty when none
//   enviarsmsBrevo(movil, colegiado, nie, texto)  string: the gateway's answer (message to the outbox)
//   EnviarSMS(texto, colegiado)          string: the gateway's answer (message to the outbox)
//   EnviarEMail(colegiado, texto, tipo)  string: the gateway's answer (mail to the member's address, outbox)
namespace MelviNex.WsDelegacionesCs
{
    using System;
    using System.Configuration;
    using System.Data;
    using System.Web.Services;
    using System.Web.Services.Description;
    using System.Web.Services.Protocols;
    using System.Xml.Serialization;

    [WebServiceBinding(Name = "DelegacionesSoap", Namespace = "http://bralenor.es/")]
    [System.ComponentModel.DesignerCategory("code")]
    public class Delegaciones : SoapHttpClientProtocol
    {
        private const string Ns = "http://bralenor.es/";

        private static string url = ConfigurationManager.AppSettings["WsDelegacionesCs"];

        public Delegaciones()
        {
            this.Url = url;
        }

        [SoapDocumentMethod(Ns + "seleccionar", RequestNamespace = Ns, ResponseNamespace = Ns, Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        public DataSet seleccionar(string strSQL)
        {
            return (DataSet)this.Invoke("seleccionar", new object[] { strSQL })[0];
        }

        [SoapDocumentMethod(Ns + "CretedatasetWS", RequestNamespace = Ns, ResponseNamespace = Ns, Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        public DataSet CretedatasetWS(string query)
        {
            return (DataSet)this.Invoke("CretedatasetWS", new object[] { query })[0];
        }

        [SoapDocumentMethod(Ns + "ExecSqlWs", RequestNamespace = Ns, ResponseNamespace = Ns, Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        public void ExecSqlWs(string query)
        {
            this.Invoke("ExecSqlWs", new object[] { query });
        }

        [SoapDocumentMethod(Ns + "EnviarArichivoPdf", RequestNamespace = Ns, ResponseNamespace = Ns, Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        public string EnviarArichivoPdf(string clave, string tipo)
        {
            return (string)this.Invoke("EnviarArichivoPdf", new object[] { clave, tipo })[0];
        }

        [SoapDocumentMethod(Ns + "CargaFoto", RequestNamespace = Ns, ResponseNamespace = Ns, Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        [return: XmlElement(DataType = "base64Binary")]
        public byte[] CargaFoto(string numero)
        {
            return (byte[])this.Invoke("CargaFoto", new object[] { numero })[0];
        }

        [SoapDocumentMethod(Ns + "Concatena", RequestNamespace = Ns, ResponseNamespace = Ns, Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        [return: XmlElement(DataType = "base64Binary")]
        public byte[] Concatena(string[] ficheros)
        {
            return (byte[])this.Invoke("Concatena", new object[] { ficheros })[0];
        }

        [SoapDocumentMethod(Ns + "Docastream", RequestNamespace = Ns, ResponseNamespace = Ns, Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        [return: XmlElement(DataType = "base64Binary")]
        public byte[] Docastream(string documento, string nie, RegistroSalidaFicha ficha)
        {
            return (byte[])this.Invoke("Docastream", new object[] { documento, nie, ficha })[0];
        }

        [SoapDocumentMethod(Ns + "registrardoc", RequestNamespace = Ns, ResponseNamespace = Ns, Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        [return: XmlElement(DataType = "base64Binary")]
        public byte[] registrardoc(RegistroSalidaFicha ficha, string nie, string ficherodoc, string palabra)
        {
            return (byte[])this.Invoke("registrardoc", new object[] { ficha, nie, ficherodoc, palabra })[0];
        }

        [SoapDocumentMethod(Ns + "NiePDF", RequestNamespace = Ns, ResponseNamespace = Ns, Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        [return: XmlElement(DataType = "base64Binary")]
        public byte[] NiePDF(string clave, string nie)
        {
            return (byte[])this.Invoke("NiePDF", new object[] { clave, nie })[0];
        }

        [SoapDocumentMethod(Ns + "ObtenerNIEyNumero", RequestNamespace = Ns, ResponseNamespace = Ns, Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        public GuardiasAsistenciaInfo ObtenerNIEyNumero(int idGuardiasAsistencias)
        {
            return (GuardiasAsistenciaInfo)this.Invoke("ObtenerNIEyNumero", new object[] { idGuardiasAsistencias })[0];
        }

        [SoapDocumentMethod(Ns + "bajarfichero", RequestNamespace = Ns, ResponseNamespace = Ns, Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        [return: XmlElement(DataType = "base64Binary")]
        public byte[] bajarfichero(string FilePath)
        {
            return (byte[])this.Invoke("bajarfichero", new object[] { FilePath })[0];
        }

        [SoapDocumentMethod(Ns + "enviarsmsBrevo", RequestNamespace = Ns, ResponseNamespace = Ns, Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        public string enviarsmsBrevo(string movil, int colegiado, string nie, string texto)
        {
            return (string)this.Invoke("enviarsmsBrevo", new object[] { movil, colegiado, nie, texto })[0];
        }

        [SoapDocumentMethod(Ns + "EnviarSMS", RequestNamespace = Ns, ResponseNamespace = Ns, Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        public string EnviarSMS(string texto, string colegiado)
        {
            return (string)this.Invoke("EnviarSMS", new object[] { texto, colegiado })[0];
        }

        [SoapDocumentMethod(Ns + "EnviarEMail", RequestNamespace = Ns, ResponseNamespace = Ns, Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
        public string EnviarEMail(string colegiado, string texto, string tipo)
        {
            return (string)this.Invoke("EnviarEMail", new object[] { colegiado, texto, tipo })[0];
        }
    }

    [Serializable]
    [XmlType(Namespace = "http://bralenor.es/")]
    public class RegistroSalidaFicha
    {
        public int ANIO { get; set; }
        public string ApeNom { get; set; }
        public int DepSalida { get; set; }
        public string Destino { get; set; }
        public string DNI { get; set; }
        public int EstadoElv { get; set; }
        public string EXPNIE { get; set; }
        public string FechaCaptura { get; set; }
        public string FICHERO { get; set; }
        public int Ncoleg { get; set; }
        public string NombreOrgano { get; set; }
        public int OficinaSal { get; set; }
        public string PROGRAMASALIDA { get; set; }
        public string RESUMEN { get; set; }
        public int Seguridad { get; set; }
        public int TipoDocumento { get; set; }
        public int TipoFichero { get; set; }
        public int TipoOrigen { get; set; }
        public int TipoRemitente { get; set; }
        public string USER_REG { get; set; }
        public string USUARIO { get; set; }
    }

    [Serializable]
    [XmlType(Namespace = "http://bralenor.es/")]
    public class GuardiasAsistenciaInfo
    {
        public string strNIE { get; set; }
        public int numero { get; set; }
    }
}
