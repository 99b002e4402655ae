// Stands in for the association's web service Asigna.asmx (/AsignaNie), namespace
// http://tempuri.org/SecureWebService/SecureWebService: the internet NIE requests and duty
// assistances that the VB part approves or denies (client Delegacionesv2.lormevo.Asigna).
using System.Data;
using System.ServiceModel;
using System.Xml.Serialization;

namespace ColegioServer.Soap;

[ServiceContract(Namespace = Ns)]
public class AsignaService
{
    private const string Ns = "http://tempuri.org/SecureWebService/SecureWebService";

    /// <summary>histo "N": the requests still pending; "S": those made between the two dates.</summary>
    [OperationContract(Action = Ns + "/datospeticiones")]
    [return: XmlElement("datospeticionesResult")]
    public DataSet datospeticiones(ref string histo, string fechas1, string fecha2)
    {
        const string select = "SELECT P.*, R.TDNI, R.DNI, R.APE1, R.APE2, R.NOMBRE, R.AUTORIZACION AS tutorAUTO "
            + "FROM FPETICIONNIESINTERNET P LEFT JOIN CABOGADOS3.dbo.FASIGNAREPRESENTANTELEGALINTERNET R ON R.NUMERO = P.CLAVEUNICA ";
        if (histo != "S") return SoapData.Query("CABOGADOS", select + "WHERE P.APROBADODENEGADO IS NULL ORDER BY P.CLAVEUNICA");
        return SoapData.Query("CABOGADOS", select + "WHERE P.FECHA >= @p0 AND P.FECHA < @p1 ORDER BY P.CLAVEUNICA",
            SoapData.ParseDate(fechas1, DateTime.MinValue).Date, SoapData.ParseDate(fecha2, DateTime.MaxValue.AddDays(-1)).Date.AddDays(1));
    }

    [OperationContract(Action = Ns + "/ficheropdf")]
    [return: XmlElement("ficheropdfResult", DataType = "base64Binary")]
    public byte[] ficheropdf(string fileName) => SoapData.LoadFile(fileName);

    /// <summary>Approves request CLAVEUNICA: its case gets a NIE (a new one, the one reserved for its assistance, or the one it had) and the NIE's PDF is answered.
    /// Approving an approved request again passes its data on to its case again.</summary>
    [OperationContract(Action = Ns + "/ALTAdpeticiones")]
    [return: XmlElement("ALTAdpeticionesResult", DataType = "base64Binary")]
    public byte[] ALTAdpeticiones(ref int CLAVEUNICA, string MATERIA, string LETRADO, ref string cifpet)
    {
        var p = SoapData.Row("CABOGADOS", "SELECT * FROM FPETICIONNIESINTERNET WHERE CLAVEUNICA = @p0", CLAVEUNICA)
            ?? throw new ArgumentException("No existe la petición " + CLAVEUNICA);
        string nie = Convert.ToString(p["REGISTRO"]);
        bool aprobada = p["APROBADODENEGADO"] as string == "A" && SoapData.Row("CABOGADOS3", "SELECT NUMERO FROM FASIGNA WHERE REGISTRO = @p0", nie) != null;
        // A first approval fills in the case reserved for the request's assistance, if it has one (PROCAC tblGuardiasAsistenciasNIE).
        var reservado = aprobada ? null : SoapData.Row("PROCAC", "SELECT strNIE, Numero FROM tblGuardiasAsistenciasNIE WHERE idGuardiasAsistencias = @p0", p["FASINTENDEFCLAVEUNICA"]);
        if (reservado != null) nie = Convert.ToString(reservado["strNIE"]);
        var values = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
        foreach (DataColumn c in p.Table.Columns) values[c.ColumnName] = p[c];
        values["MATERIA"] = MATERIA;
        if (int.TryParse(LETRADO, out int letrado)) values["LETRADO1"] = letrado;
        if (aprobada || reservado != null)
        {
            var columns = SoapData.Columns("CABOGADOS3", "FASIGNA");
            var names = values.Keys.Where(k => columns.Contains(k) && !new[] { "CLAVEUNICA", "NUMERO", "REGISTRO" }.Contains(k.ToUpperInvariant())).ToList();
            SoapData.Exec("CABOGADOS3", "UPDATE FASIGNA SET " + string.Join(", ", names.Select((n, i) => n + " = @p" + i)) + " WHERE REGISTRO = @p" + names.Count,
                names.Select(n => values[n]).Append(nie).ToArray());
        }
        if (!aprobada)
        {
            int numero;
            if (reservado != null) numero = Convert.ToInt32(reservado["Numero"]);
            else
            {
                (numero, nie) = SoapData.NewNie();
                values["NUMERO"] = numero;
                values["REGISTRO"] = nie;
                SoapData.Insert("CABOGADOS3", "FASIGNA", values);
            }
            if (p["MENOR"] as string == "S")
                SoapData.Exec("CABOGADOS3", "INSERT INTO FASIGNAREPRESENTANTELEGAL (NUMERO, TDNI, DNI, APE1, APE2, NOMBRE, PARENTESCO, AUTORIZACION) "
                    + "SELECT @p0, TDNI, DNI, APE1, APE2, NOMBRE, PARENTESCO, AUTORIZACION FROM FASIGNAREPRESENTANTELEGALINTERNET WHERE NUMERO = @p1", numero, CLAVEUNICA);
            SoapData.Exec("CABOGADOS", "UPDATE FPETICIONNIESINTERNET SET APROBADODENEGADO = 'A', FECHAAPRUEBADENIEGA = @p0, REGISTRO = @p1, FASIGNANUMERO = @p2, CAUSADENEGACION = '' WHERE CLAVEUNICA = @p3",
                DateTime.Now, nie, numero, CLAVEUNICA);
        }
        return SoapData.NiePdf(nie);
    }

    [OperationContract(Action = Ns + "/BAJAdpeticiones")]
    [return: XmlElement("BAJAdpeticionesResult", DataType = "base64Binary")]
    public byte[] BAJAdpeticiones(ref int CLAVEUNICA, string motivo, string LETRADO, ref string cifpet)
    {
        if (SoapData.Exec("CABOGADOS", "UPDATE FPETICIONNIESINTERNET SET APROBADODENEGADO = 'D', FECHAAPRUEBADENIEGA = @p0, CAUSADENEGACION = @p1 WHERE CLAVEUNICA = @p2",
            DateTime.Now, motivo, CLAVEUNICA) == 0) throw new ArgumentException("No existe la petición " + CLAVEUNICA);
        return SoapData.Pdf("Petición de NIE denegada", new[] { "Petición: " + CLAVEUNICA, "Letrado: " + LETRADO, "Causa: " + motivo, "Fecha: " + DateTime.Now.ToString("dd/MM/yyyy") });
    }

    /// <summary>
    /// Changes one field of request clave. "OK" when changed, "KO" when the value is not valid; for
    /// the postcode the answer is the town's name.
    /// </summary>
    [OperationContract(Action = Ns + "/actualizadatos")]
    [return: XmlElement("actualizadatosResult")]
    public string actualizadatos(int clave, string datonuevo, string campo)
    {
        string valor = (datonuevo ?? "").Trim();
        string answer = "OK";
        switch ((campo ?? "").ToUpperInvariant())
        {
            case "TRIBUNAL":
                if (SoapData.Row("CABOGADOS", "SELECT CODIGO FROM FTRIBUNA WHERE CODIGO = @p0", valor) == null) return "KO";
                break;
            case "DEFENDIDOCP":
                answer = Convert.ToString(SoapData.Scalar("CABOGADOS", "SELECT POB_DES FROM FMPPOB WHERE POB_COD = @p0", valor));
                if (answer.Length == 0) return "KO";
                SoapData.Exec("CABOGADOS", "UPDATE FPETICIONNIESINTERNET SET DEFENDIDOP = @p0, PROVINCIAINE = (SELECT CODPROV FROM FMPPOB WHERE POB_COD = @p2), "
                    + "MUNICIPIOINE = (SELECT CODIGOINE FROM FMPPOB WHERE POB_COD = @p2) WHERE CLAVEUNICA = @p1", answer, clave, valor);
                break;
            case "NUMEROPROC":
                campo = "NUMEROAUTOS";
                break;
            case "NIG":
            case "SEXO":
                break;
            default:
                return "KO";
        }
        return SoapData.Exec("CABOGADOS", "UPDATE FPETICIONNIESINTERNET SET " + campo.ToUpperInvariant() + " = @p0 WHERE CLAVEUNICA = @p1", valor, clave) > 0 ? answer : "KO";
    }

    /// <summary>histo "N": the assistances declared on the internet still pending; "S": those declared between the two dates.</summary>
    [OperationContract(Action = Ns + "/datosaist")]
    [return: XmlElement("datosaistResult")]
    public DataSet datosaist(ref string histo, string fechas1, string fecha2)
    {
        const string select = "SELECT A.CLAVEUNICA, A.FASISTENCLAVEUNICA, A.FECHAASISTENCIA, A.PARTIDO, P.strNombre AS NPartido, A.LETRADO, B.NOMBRE, "
            + "A.FECHAINTRODUCCION, A.APROBADODENEGADO, A.FECHAAPRUEBADENIEGA, A.CAUSADENEGACION, A.PDF FROM FASISTENCIASINTERNET A "
            + "LEFT JOIN FABOGADO B ON B.CODIGO = A.LETRADO LEFT JOIN PROCAC.dbo.tblPartidosCyrobex P ON P.strPartidoCyrobex = A.PARTIDO ";
        if (histo != "S") return SoapData.Query("CABOGADOS", select + "WHERE A.APROBADODENEGADO IS NULL ORDER BY A.CLAVEUNICA");
        return SoapData.Query("CABOGADOS", select + "WHERE A.FECHAINTRODUCCION >= @p0 AND A.FECHAINTRODUCCION < @p1 ORDER BY A.CLAVEUNICA",
            SoapData.ParseDate(fechas1, DateTime.MinValue).Date, SoapData.ParseDate(fecha2, DateTime.MaxValue.AddDays(-1)).Date.AddDays(1));
    }

    [OperationContract(Action = Ns + "/datosaistdetalle")]
    [return: XmlElement("datosaistdetalleResult")]
    public DataSet datosaistdetalle(ref string histo, int clave)
    {
        return SoapData.Query("CABOGADOS", "SELECT * FROM FASISTENCIASINTERNETDETALLE WHERE FASISTENCIASINTERNET = @p0 ORDER BY CLAVEUNICA", clave);
    }

    [OperationContract(Action = Ns + "/apruebaGuardias")]
    [return: XmlElement("apruebaGuardiasResult")]
    public string apruebaGuardias(int clave)
    {
        return SoapData.Exec("CABOGADOS", "UPDATE FASISTENCIASINTERNET SET APROBADODENEGADO = 'A', FECHAAPRUEBADENIEGA = @p0, CAUSADENEGACION = '' WHERE CLAVEUNICA = @p1",
            DateTime.Now, clave) > 0 ? "OK" : "KO";
    }

    /// <summary>Denies assistance clave and tells the lawyer (colegiado) by e-mail why.</summary>
    [OperationContract(Action = Ns + "/deniegaGuardias")]
    [return: XmlElement("deniegaGuardiasResult")]
    public string deniegaGuardias(int clave, string motivo, string colegiado)
    {
        if (SoapData.Exec("CABOGADOS", "UPDATE FASISTENCIASINTERNET SET APROBADODENEGADO = 'D', FECHAAPRUEBADENIEGA = @p0, CAUSADENEGACION = @p1 WHERE CLAVEUNICA = @p2",
            DateTime.Now, motivo, clave) == 0) return "KO";
        string email = Convert.ToString(SoapData.Scalar("CABOGADOS", "SELECT EMAIL FROM FABOGADO WHERE CODIGO = @p0", colegiado));
        SoapData.Outbox("EMAIL", email, colegiado, "Asistencia denegada", "Asistencia " + clave + " denegada. Causa: " + motivo);
        return "OK";
    }
}
