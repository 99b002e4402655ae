// Part of the web services' stand-in: what the three services share. Their data through the SQL
// Server stand-in, the stored files (REGES FICHEROS), new NIE numbers, the PDFs they answer
// (iTextSharp) and the SMS / e-mail outbox (CABOGADOS MENSAJESSALIDA).
using System.Data;
using System.Globalization;
using ColegioServer.Sql;
using iTextSharp.text;
using iTextSharp.text.pdf;

namespace ColegioServer.Soap;

public static class SoapData
{
    public static DataSet Query(string db, string sql, params object[] args)
    {
        var ds = new DataSet("NewDataSet");
        foreach (DataTable t in Run(db, sql, args).Tables)
        {
            var copy = t.Copy();
            copy.TableName = ds.Tables.Count == 0 ? "Table" : "Table" + ds.Tables.Count;
            ds.Tables.Add(copy);
        }
        if (ds.Tables.Count == 0) ds.Tables.Add("Table");
        return ds;
    }

    public static DataRow Row(string db, string sql, params object[] args)
    {
        var rows = Query(db, sql, args).Tables[0].Rows;
        return rows.Count > 0 ? rows[0] : null;
    }

    public static object Scalar(string db, string sql, params object[] args)
    {
        var row = Row(db, sql, args);
        return row == null || row.IsNull(0) ? null : row[0];
    }

    public static int Exec(string db, string sql, params object[] args) => Run(db, sql, args).RowsAffected;

    /// <summary>Arguments are bound in order to @p0, @p1 ...</summary>
    private static SqlResult Run(string db, string sql, object[] args)
    {
        var parameters = new Dictionary<string, object>();
        for (int i = 0; i < args.Length; i++) parameters["@p" + i] = args[i] ?? DBNull.Value;
        return SqlEngine.Shared.Execute(db, sql, parameters);
    }

    /// <summary>The columns of a table.</summary>
    public static DataColumnCollection Columns(string db, string table) => Query(db, "SELECT * FROM " + table + " WHERE 1 = 0").Tables[0].Columns;

    /// <summary>Inserts the values whose names are columns of the table, with the next CLAVEUNICA; returns it.</summary>
    public static int Insert(string db, string table, IDictionary<string, object> values)
    {
        var columns = Columns(db, table);
        var row = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
        foreach (var v in values)
            if (columns.Contains(v.Key) && !v.Key.Equals("CLAVEUNICA", StringComparison.OrdinalIgnoreCase)) row[v.Key] = v.Value;
        int clave = Convert.ToInt32(Scalar(db, "SELECT MAX(CLAVEUNICA) FROM " + table) ?? 0) + 1;
        row["CLAVEUNICA"] = clave;
        var names = row.Keys.ToList();
        Exec(db, "INSERT INTO " + table + " (" + string.Join(", ", names) + ") VALUES ("
            + string.Join(", ", names.Select((_, i) => "@p" + i)) + ")", names.Select(n => row[n]).ToArray());
        return clave;
    }

    /// <summary>The public fields of a message object, by name, for Insert; an unset date is null.</summary>
    public static Dictionary<string, object> Fields(object o)
    {
        var values = new Dictionary<string, object>(StringComparer.OrdinalIgnoreCase);
        foreach (var f in o.GetType().GetFields())
            values[f.Name] = f.GetValue(o) is DateTime d && d == default ? null : f.GetValue(o);
        return values;
    }

    public static byte[] LoadFile(string name)
    {
        if (string.IsNullOrWhiteSpace(name)) return Array.Empty<byte>();
        return Scalar("REGES", "SELECT CONTENIDO FROM FICHEROS WHERE NOMBRE = @p0", FileName(name)) as byte[] ?? Array.Empty<byte>();
    }

    public static void StoreFile(string name, byte[] content)
    {
        Exec("REGES", "DELETE FROM FICHEROS WHERE NOMBRE = @p0", FileName(name));
        Exec("REGES", "INSERT INTO FICHEROS (NOMBRE, CONTENIDO, FECHA) VALUES (@p0, @p1, @p2)", FileName(name), content, DateTime.Now);
    }

    private static string FileName(string name) => name.Trim().Split('\\', '/').Last();

    /// <summary>The next FASIGNA number and its NIE of eleven characters: "03", the year (yy), the number in seven digits.</summary>
    public static (int Numero, string Nie) NewNie()
    {
        int numero = Convert.ToInt32(Scalar("CABOGADOS3", "SELECT MAX(NUMERO) FROM FASIGNA") ?? 0) + 1;
        return (numero, "03" + DateTime.Now.ToString("yy") + numero.ToString("D7"));
    }

    public static byte[] Pdf(string title, IEnumerable<string> lines)
    {
        using var ms = new MemoryStream();
        var doc = new Document(PageSize.A4, 60, 60, 60, 60);
        PdfWriter.GetInstance(doc, ms);
        doc.Open();
        doc.Add(new Paragraph(title, FontFactory.GetFont(FontFactory.HELVETICA_BOLD, 16)) { SpacingAfter = 20 });
        foreach (var line in lines) doc.Add(new Paragraph(line, FontFactory.GetFont(FontFactory.HELVETICA, 11)));
        doc.Close();
        return ms.ToArray();
    }

    /// <summary>The lines describing a case (FASIGNA row), with its lawyer's name.</summary>
    public static List<string> CaseLines(DataRow f)
    {
        string letrado = Convert.ToString(f["LETRADO1"]);
        string nombre = Convert.ToString(Scalar("CABOGADOS", "SELECT NOMBRE FROM FABOGADO WHERE CODIGO = @p0", letrado));
        return new List<string>
        {
            "NIE: " + f["REGISTRO"] + "    Número: " + f["NUMERO"],
            "Fecha: " + Date(f["FECHA"]),
            "Defendido: " + (f["DEFENDIDOAPE1"] + " " + f["DEFENDIDOAPE2"]).Trim() + ", " + f["DEFENDIDONOMBRE1"],
            "Documento: " + f["DEFENDIDONIF"] + "    Nacionalidad: " + f["NACIONALIDAD"],
            "Letrado: " + letrado + " " + nombre,
            "Partido: " + f["PARTIDO"] + "    Materia: " + f["MATERIA"] + "    Tribunal: " + f["TRIBUNAL"],
            "Procedimiento: " + f["NUMEROPROC"] + " " + f["PROCEDIMIE"],
        };
    }

    public static byte[] NiePdf(string nie)
    {
        var f = Row("CABOGADOS3", "SELECT * FROM FASIGNA WHERE REGISTRO = @p0", nie);
        return f == null ? Array.Empty<byte>() : Pdf("Asignación de NIE " + nie, CaseLines(f));
    }

    public static string Date(object value) =>
        DateTime.TryParse(Convert.ToString(value, CultureInfo.InvariantCulture), CultureInfo.InvariantCulture, DateTimeStyles.None, out var d)
            ? d.ToString("dd/MM/yyyy") : Convert.ToString(value);

    /// <summary>Dates as the clients send them: in their culture's form, which is this machine's, else Spanish.</summary>
    public static DateTime ParseDate(string text, DateTime fallback)
    {
        if (DateTime.TryParse(text, CultureInfo.CurrentCulture, DateTimeStyles.None, out var d)) return d;
        return DateTime.TryParse(text, CultureInfo.GetCultureInfo("es-ES"), DateTimeStyles.None, out d) ? d : fallback;
    }

    /// <summary>Queues a message as the gateway would send it; returns its outbox number.</summary>
    public static int Outbox(string tipo, string destino, string colegiado, string asunto, string texto)
    {
        return Insert("CABOGADOS", "MENSAJESSALIDA", new Dictionary<string, object>
        {
            ["TIPO"] = tipo, ["DESTINO"] = destino, ["COLEGIADO"] = colegiado, ["ASUNTO"] = asunto,
            ["TEXTO"] = texto, ["FECHA"] = DateTime.Now,
        });
    }
}
