// Stands in for the association's web service Delegaciones.asmx that the C# part calls
// (/WSdelegacionesCs), namespace http://bralenor.es/ (client MelviNex.WsDelegacionesCs.Delegaciones).
// The SMS and e-mail gateways behind it are replaced by the outbox of SoapData.
using System.Data;
using System.ServiceModel;
using System.Xml.Serialization;
using iTextSharp.text;
using iTextSharp.text.pdf;

namespace ColegioServer.Soap;

[XmlType(Namespace = "http://bralenor.es/")]
public class RegistroSalidaFicha
{
    public int ANIO, DepSalida, EstadoElv, Ncoleg, OficinaSal, Seguridad, TipoDocumento, TipoFichero, TipoOrigen, TipoRemitente;
    public string ApeNom, Destino, DNI, EXPNIE, FechaCaptura, FICHERO, NombreOrgano, PROGRAMASALIDA, RESUMEN, USER_REG, USUARIO;
}

[XmlType(Namespace = "http://bralenor.es/")]
public class GuardiasAsistenciaInfo
{
    public string strNIE;
    public int numero;
}

[ServiceContract(Namespace = Ns)]
public class DelegacionesCsService
{
    private const string Ns = "http://bralenor.es/";

    /// <summary>The statements name their database; without one, tables are those of CABOGADOS.</summary>
    [OperationContract(Action = Ns + "seleccionar")]
    [return: XmlElement("seleccionarResult")]
    public DataSet seleccionar(string strSQL) => SoapData.Query("CABOGADOS", strSQL);

    [OperationContract(Action = Ns + "CretedatasetWS")]
    [return: XmlElement("CretedatasetWSResult")]
    public DataSet CretedatasetWS(string query) => SoapData.Query("CABOGADOS", query);

    /// <summary>The statements name their database; without one, tables are those of PROCAC (the duty rosters).</summary>
    [OperationContract(Action = Ns + "ExecSqlWs")]
    public void ExecSqlWs(string query) => SoapData.Exec("PROCAC", query);

    [OperationContract(Action = Ns + "EnviarArichivoPdf")]
    [return: XmlElement("EnviarArichivoPdfResult")]
    public string EnviarArichivoPdf(string clave, string tipo)
    {
        string sql = tipo == "S" ? "SELECT FICHERO FROM RegistroSalidaFicha WHERE CLAVEUNICA = @p0" : "SELECT Fichero FROM RegistroEntradaFicha WHERE CLAVEUNICA = @p0";
        return Convert.ToBase64String(SoapData.LoadFile(Convert.ToString(SoapData.Scalar("REGES", sql, int.Parse(clave)))));
    }

    [OperationContract(Action = Ns + "CargaFoto")]
    [return: XmlElement("CargaFotoResult", DataType = "base64Binary")]
    public byte[] CargaFoto(string numero)
    {
        if (!int.TryParse(numero, out int codigo)) return Array.Empty<byte>();
        return SoapData.Scalar("CABOGADOS", "SELECT FOTO FROM FABOGADO WHERE CODIGO = @p0", codigo) as byte[] ?? Array.Empty<byte>();
    }

    /// <summary>One PDF with the pages of the stored PDFs named, in order; names not stored are left out.</summary>
    [OperationContract(Action = Ns + "Concatena")]
    [return: XmlElement("ConcatenaResult", DataType = "base64Binary")]
    public byte[] Concatena(string[] ficheros)
    {
        var files = (ficheros ?? Array.Empty<string>()).Select(SoapData.LoadFile).Where(f => f.Length > 0).ToList();
        if (files.Count == 0) return Array.Empty<byte>();
        using var ms = new MemoryStream();
        var doc = new Document();
        var copy = new PdfCopy(doc, ms);
        doc.Open();
        foreach (var file in files)
        {
            var reader = new PdfReader(file);
            for (int i = 1; i <= reader.NumberOfPages; i++) copy.AddPage(copy.GetImportedPage(reader, i));
            reader.Close();
        }
        doc.Close();
        return ms.ToArray();
    }

    /// <summary>Makes letter documento of case nie, stores it and registers it as an exit from ficha; answers the PDF.</summary>
    [OperationContract(Action = Ns + "Docastream")]
    [return: XmlElement("DocastreamResult", DataType = "base64Binary")]
    public byte[] Docastream(string documento, string nie, RegistroSalidaFicha ficha)
    {
        var f = SoapData.Row("CABOGADOS3", "SELECT * FROM FASIGNA WHERE REGISTRO = @p0", nie);
        if (f == null) return Array.Empty<byte>();
        var lines = SoapData.CaseLines(f);
        lines.Insert(0, "Destinatario: " + ficha.RESUMEN);
        byte[] pdf = SoapData.Pdf("DOCUMENTO " + Path.GetFileNameWithoutExtension(documento).Replace('_', ' ').ToUpperInvariant(), lines);
        int anio = ficha.ANIO > 0 ? ficha.ANIO : DateTime.Now.Year;
        int clave = Convert.ToInt32(SoapData.Scalar("REGES", "SELECT MAX(CLAVEUNICA) FROM RegistroSalidaFicha") ?? 0) + 1;
        ficha.FICHERO = "S" + anio + clave.ToString("D6") + ".pdf";
        ficha.EXPNIE = nie;
        ficha.ANIO = anio;
        SoapData.StoreFile(ficha.FICHERO, pdf);
        var values = SoapData.Fields(ficha);
        values["NumeroRegistro"] = "S-" + clave + "/" + anio;
        SoapData.Insert("REGES", "RegistroSalidaFicha", values);
        return pdf;
    }

    /// <summary>The same as Docastream for the document file ficherodoc.</summary>
    [OperationContract(Action = Ns + "registrardoc")]
    [return: XmlElement("registrardocResult", DataType = "base64Binary")]
    public byte[] registrardoc(RegistroSalidaFicha ficha, string nie, string ficherodoc, string palabra) => Docastream(ficherodoc, nie, ficha);

    [OperationContract(Action = Ns + "NiePDF")]
    [return: XmlElement("NiePDFResult", DataType = "base64Binary")]
    public byte[] NiePDF(string clave, string nie) => SoapData.NiePdf(nie);

    /// <summary>The NIE and FASIGNA number already given to an assistance; null when none.</summary>
    [OperationContract(Action = Ns + "ObtenerNIEyNumero")]
    [return: XmlElement("ObtenerNIEyNumeroResult")]
    public GuardiasAsistenciaInfo ObtenerNIEyNumero(int idGuardiasAsistencias)
    {
        var given = SoapData.Row("PROCAC", "SELECT strNIE, Numero FROM tblGuardiasAsistenciasNIE WHERE idGuardiasAsistencias = @p0", idGuardiasAsistencias);
        return given == null ? null : new GuardiasAsistenciaInfo { strNIE = Convert.ToString(given["strNIE"]), numero = Convert.ToInt32(given["Numero"]) };
    }

    [OperationContract(Action = Ns + "bajarfichero")]
    [return: XmlElement("bajarficheroResult", DataType = "base64Binary")]
    public byte[] bajarfichero(string FilePath) => SoapData.LoadFile(FilePath);

    [OperationContract(Action = Ns + "enviarsmsBrevo")]
    [return: XmlElement("enviarsmsBrevoResult")]
    public string enviarsmsBrevo(string movil, int colegiado, string nie, string texto) => Sms(movil, colegiado.ToString(), texto);

    [OperationContract(Action = Ns + "EnviarSMS")]
    [return: XmlElement("EnviarSMSResult")]
    public string EnviarSMS(string texto, string colegiado)
    {
        return Sms(Convert.ToString(SoapData.Scalar("CABOGADOS", "SELECT TELEFONOMOVIL FROM FABOGADO WHERE CODIGO = @p0", colegiado)), colegiado, texto);
    }

    private static string Sms(string movil, string colegiado, string texto)
    {
        if (string.IsNullOrWhiteSpace(movil)) return "SMS no enviado: el colegiado " + colegiado + " no tiene móvil";
        return "SMS enviado a " + movil + " (referencia " + SoapData.Outbox("SMS", movil, colegiado, "", texto) + ")";
    }

    [OperationContract(Action = Ns + "EnviarEMail")]
    [return: XmlElement("EnviarEMailResult")]
    public string EnviarEMail(string colegiado, string texto, string tipo)
    {
        string email = Convert.ToString(SoapData.Scalar("CABOGADOS", "SELECT EMAIL FROM FABOGADO WHERE CODIGO = @p0", colegiado));
        if (email.Length == 0) return "Correo no enviado: el colegiado " + colegiado + " no tiene e-mail";
        return "Correo enviado a " + email + " (referencia " + SoapData.Outbox("EMAIL", email, colegiado, tipo, texto) + ")";
    }
}
