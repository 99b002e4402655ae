// Stands in for the association's web service Delegaciones.asmx (/WSdelegaciones20), namespace
// http://bralenor.es/: the methods the VB part calls (client Delegacionesv2.ServDelegaciones).
using System.Data;
using System.Security.Cryptography;
using System.ServiceModel;
using System.Text;
using System.Xml.Serialization;

namespace ColegioServer.Soap;

[XmlType(Namespace = "http://servicio.example/")]
public class FASIGNA
{
    public int CLAVEUNICA, NUMERO, LETRADO1, IDEXP, FASINTENDEFCLAVEUNICA, NUMEROCALLE, ESCALERA, PISO;
    public DateTime FECHA, FECHA_ENT, FECHASITUACION;
    public string PARTIDO, MATERIA, TRIBUNAL, NUMEROPROC, CODIGOPROC, PROCEDIMIE, DEFENDIDO, DEFENDIDOD, DEFENDIDOCP, DEFENDIDOP, REGISTRO, CIVILPENAL, VIOLENCIA, OBSERVAINT, SITUACION, DEFENDIDONIF, DEFENDIDOFIJO, DEFENDIDOMOVIL, PAIS, DEFENDIDONOMBRE1, DEFENDIDOAPE1, DEFENDIDOAPE2, JURISDICCION, TIPOPROCEDIMIENTO, NUMEROAUTOS, DEMANDANTE, PRETENSION, SOCIEDADMERCANTIL, MENOR, SEXO, NACIONALIDAD, ESTADOCIVIL, REGIMENECONOMICO, AUTORIZACION, DEFENDIDOTIPODOC, DEFENDIDOAUTORIZACION, DEFENDIDOPROVI, NIG, DEFENEMAIL, TIPOENVIO, TIPOVIA, LETRA, PUERTA, OTROS, PROVINCIAINE, MUNICIPIOINE, EnvioComision, NOMBREVIA, PRESTACIONESTIPO, OBSERVA;
}

[XmlType(Namespace = "http://servicio.example/")]
public class RegistroEntradaFicha
{
    public int CLAVEUNICA, OficinaEnt, DepEnt, TipoDocumento, Origen, Seguridad, TipoOrigen, TipoFichero, TipoRemitente, Ncoleg, Anio;
    public string NumeroRegistro, FechaCaptura, EstadoElv, Destino, DNI, NEXPNIE, ApeNom, OrganoEnt, NombreOrgano, Fichero, Resumen, ProgEntrada, USER_REG;
    public DateTime Fecha;
}

[ServiceContract(Namespace = Ns)]
public class DelegacionesService
{
    private const string Ns = "http://bralenor.es/";

    /// <summary>The look-up tables the delegations copy: the name asked for, its database and table.</summary>
    private static readonly Dictionary<string, (string Db, string Table)> Tablas = new(StringComparer.OrdinalIgnoreCase)
    {
        ["EXTTIPO"] = ("REGES", "EXPTipo"), ["FCIVIL"] = ("EXPJGDELEG", "FECIVIL"), ["FPARENTESCO"] = ("EXPJGDELEG", "FPARENTESCO"),
        ["FREGIMENECO"] = ("EXPJGDELEG", "FREGIMENECO"), ["TDNI"] = ("EXPJGDELEG", "TDNI"), ["FTRIBUNA"] = ("CABOGADOS", "FTRIBUNA"),
        ["FMPPOB"] = ("CABOGADOS", "FMPPOB"), ["FTIPOVIA"] = ("CABOGADOS", "FTIPOVIA"), ["FPRESTACIONES"] = ("CABOGADOS3", "Fprestaciones"),
    };

    [OperationContract(Action = Ns + "dnideleg")]
    [return: XmlElement("dnidelegResult")]
    public string dnideleg(string dni)
    {
        return Convert.ToString(SoapData.Scalar("EXPJGDELEG", "SELECT NDELEGACION FROM DELEGACIONESDNI WHERE DNI = @p0", (dni ?? "").Trim()));
    }

    [OperationContract(Action = Ns + "ActualizaTablas")]
    [return: XmlElement("ActualizaTablasResult")]
    public DataSet ActualizaTablas(string Tabla)
    {
        if (!Tablas.TryGetValue(Tabla ?? "", out var t)) throw new ArgumentException("No existe la tabla " + Tabla);
        return SoapData.Query(t.Db, "SELECT * FROM " + t.Table);
    }

    [OperationContract(Action = Ns + "AltaFasigna")]
    [return: XmlElement("AltaFasignaResult")]
    public string AltaFasigna(FASIGNA fasigna, ref string dnipersonal)
    {
        var (numero, nie) = SoapData.NewNie();
        fasigna.NUMERO = numero;
        fasigna.REGISTRO = nie;
        if (fasigna.FECHA == default) fasigna.FECHA = DateTime.Now.Date;
        SoapData.Insert("CABOGADOS3", "FASIGNA", SoapData.Fields(fasigna));
        return numero + "," + nie;
    }

    [OperationContract(Action = Ns + "NombreColegiado")]
    [return: XmlElement("NombreColegiadoResult")]
    public string NombreColegiado(ref int numero)
    {
        return Convert.ToString(SoapData.Scalar("CABOGADOS", "SELECT NOMBRE FROM FABOGADO WHERE CODIGO = @p0", numero));
    }

    [OperationContract(Action = Ns + "colegiadosbusca")]
    [return: XmlElement("colegiadosbuscaResult")]
    public DataSet colegiadosbusca(ref string apellidos)
    {
        return SoapData.Query("CABOGADOS", "SELECT CODIGO AS codigo, NOMBRE AS nombre, CIF FROM FABOGADO WHERE NOMBRE LIKE @p0 ORDER BY NOMBRE",
            "%" + (apellidos ?? "").Trim() + "%");
    }

    [OperationContract(Action = Ns + "exitenie")]
    [return: XmlElement("exitenieResult")]
    public int exitenie(ref string numero)
    {
        return Convert.ToInt32(SoapData.Scalar("CABOGADOS3", "SELECT NUMERO FROM FASIGNA WHERE REGISTRO = @p0", (numero ?? "").Trim()) ?? 0);
    }

    [OperationContract(Action = Ns + "datosfasigna")]
    [return: XmlElement("datosfasignaResult")]
    public DataSet datosfasigna(ref string numero)
    {
        return SoapData.Query("CABOGADOS3", "SELECT * FROM FASIGNA WHERE NUMERO = @p0", int.Parse(numero));
    }

    [OperationContract(Action = Ns + "datosdoc")]
    [return: XmlElement("datosdocResult")]
    public DataSet datosdoc(string numero)
    {
        string nie = Convert.ToString(SoapData.Scalar("CABOGADOS3", "SELECT REGISTRO FROM FASIGNA WHERE NUMERO = @p0", int.Parse(numero)));
        return SoapData.Query("REGES", "SELECT NumeroRegistro, Fecha, Resumen, Fichero AS ARCHIVO FROM RegistroEntradaFicha WHERE NEXPNIE = @p0 ORDER BY Fecha DESC", nie);
    }

    [OperationContract(Action = Ns + "bajarfichero")]
    [return: XmlElement("bajarficheroResult", DataType = "base64Binary")]
    public byte[] bajarfichero(string FilePath) => SoapData.LoadFile(FilePath);

    /// <summary>Runs the UPDATE of FASIGNA that the client sends encrypted (CYROBEXProc.EncryptString).</summary>
    [OperationContract(Action = Ns + "Actualizar")]
    [return: XmlElement("ActualizarResult")]
    public string Actualizar(ref string numero)
    {
        try
        {
            string sql = Decrypt(numero);
            if (!sql.TrimStart().StartsWith("UPDATE", StringComparison.OrdinalIgnoreCase)) return "Sentencia no permitida";
            return SoapData.Exec("CABOGADOS3", sql) > 0 ? "OK" : "Registro no encontrado";
        }
        catch (Exception ex)
        {
            return ex.Message;
        }
    }

    /// <summary>
    /// The inverse of the client's EncryptString: hex text, TripleDES ECB, key MD5 of the shared secret
    /// (two-key, given here as the three-key K1 K2 K1 it stands for).
    /// </summary>
    private static string Decrypt(string hex)
    {
        using var des = TripleDES.Create();
        byte[] key = MD5.HashData(Encoding.ASCII.GetBytes("CLAVE_CIFRADO"));
        des.Key = key.Concat(key.Take(8)).ToArray();
        return Encoding.UTF8.GetString(des.DecryptEcb(Convert.FromHexString(hex), PaddingMode.PKCS7));
    }

    [OperationContract(Action = Ns + "UploadFileEntcadena")]
    [return: XmlElement("UploadFileEntcadenaResult")]
    public string UploadFileEntcadena(RegistroEntradaFicha ficha, string ff, string resumen, int deleg, string remite, string usuario)
    {
        try
        {
            byte[] content = Convert.FromBase64String(ff);
            int anio = ficha.Anio > 0 ? ficha.Anio : DateTime.Now.Year;
            int clave = Convert.ToInt32(SoapData.Scalar("REGES", "SELECT MAX(CLAVEUNICA) FROM RegistroEntradaFicha") ?? 0) + 1;
            ficha.NumeroRegistro = "E-" + clave + "/" + anio;
            ficha.Fichero = "E" + anio + clave.ToString("D6") + ".pdf";
            ficha.Resumen = resumen;
            ficha.OficinaEnt = deleg;
            ficha.ApeNom = remite;
            ficha.USER_REG = usuario;
            ficha.Anio = anio;
            if (ficha.Fecha == default) ficha.Fecha = DateTime.Now;
            SoapData.StoreFile(ficha.Fichero, content);
            SoapData.Insert("REGES", "RegistroEntradaFicha", SoapData.Fields(ficha));
            return ficha.NumeroRegistro;
        }
        catch (Exception ex)
        {
            return "Error " + ex.Message;
        }
    }

    [OperationContract(Action = Ns + "getParametro")]
    [return: XmlElement("getParametroResult")]
    public string getParametro(string clave)
    {
        return Convert.ToString(SoapData.Scalar("REGES", "SELECT VALOR FROM PARAMETROS WHERE CLAVE = @p0", clave));
    }

    [OperationContract(Action = Ns + "recuperaptutor")]
    [return: XmlElement("recuperaptutorResult")]
    public DataSet recuperaptutor(string nie)
    {
        return SoapData.Query("CABOGADOS3", "SELECT R.TDNI, R.DNI, R.APE1, R.APE2, R.NUMERO, R.NOMBRE, R.PARENTESCO, R.AUTORIZACION AS AUTORIZADO "
            + "FROM FASIGNAREPRESENTANTELEGAL R INNER JOIN FASIGNA F ON F.NUMERO = R.NUMERO WHERE F.REGISTRO = @p0", nie ?? "");
    }

    /// <summary>
    /// Registers the request for the data of the representative ("ape1#ape2#nombre#tdni#dni# #autorizado#tipo#parentesco")
    /// of case nie, made by the staff member dnit of delegation deleg.
    /// </summary>
    [OperationContract(Action = Ns + "altapeticion")]
    [return: XmlElement("altapeticionResult")]
    public string altapeticion(string cadena, string nie, string dnit, string deleg)
    {
        var p = (cadena ?? "").Split('#');
        if (p.Length < 5) return "Error: datos incompletos";
        var f = SoapData.Row("CABOGADOS3", "SELECT CLAVEUNICA, NACIONALIDAD FROM FASIGNA WHERE REGISTRO = @p0", nie ?? "");
        if (f == null) return "Error: NIE no existe";
        SoapData.Insert("CABOGADOS3", "FPETICIONES", new Dictionary<string, object>
        {
            ["IDEXP"] = nie, ["IDSOLICITUD"] = p[4], ["DNITRAM"] = dnit, ["DEFENDIDONIF"] = p[4], ["DEFENDIDONOM"] = p[2],
            ["DEFENDIDOAP1"] = p[0], ["DEFENDIDOAP2"] = p[1], ["DEFENDIDONACION"] = f["NACIONALIDAD"], ["IDPETICIONINFOAAPP"] = "0",
            ["DELEGACION"] = deleg, ["FECHAPETICION"] = DateTime.Now.Date, ["CSV"] = "0", ["REGISTRO"] = "0",
            ["FASIGNACLAVEUNICA"] = f["CLAVEUNICA"], ["CODEERROR"] = "PENDIENTE PETICION",
        });
        return "Petición registrada";
    }
}
