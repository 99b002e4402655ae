/*
 * Declares DataSets whose tables are built in code from column lists, and TableAdapters that fill
 * one such table from a database chosen by connection-string name. Each DataSet constructor adds
 * its tables through AddTable, and each adapter supplies only its connection-string name. The
 * SELECT is built at Fill time from the DataTable passed in. So every column a form binds must
 * exist, under the same name, in a database table named like the DataTable. DataSetTmp and
 * TblDpdoTableAdapter hold no tables and no fill logic.
 */
using System.ComponentModel;
using System.Configuration;
using System.Data;
using System.Data.SqlClient;

namespace MelviNex
{
    /// <summary>
    /// Base of the typed DataSets: each table holds the columns the forms bind. A column given as
    /// "name:int" holds integers, the others text.
    /// </summary>
    public class TypedDataSet : DataSet
    {
        protected DataTable AddTable(string name, params string[] columns)
        {
            // Tables.Add throws if the set already holds a table of that name, so each name can
            // appear only once per set.
            DataTable table = Tables.Add(name);
            foreach (string column in columns)
            {
                // Only the presence of a suffix matters: "codigo:int" and "codigo:x" both give an
                // int column named codigo.
                string[] parts = column.Split(':');
                table.Columns.Add(parts[0], parts.Length > 1 ? typeof(int) : typeof(string));
            }
            return table;
        }
    }

    /// <summary>
    /// Base of the TableAdapters: Fill reads the columns of the given table from the table of the
    /// same name, in the database named by the adapter's connection string.
    /// </summary>
    public class TableAdapterBase : Component
    {
        /// <summary>
        /// One collection serves all adapters, and the name is looked up on each Fill, so a missing
        /// entry fails only when that adapter fills.
        /// </summary>
        private static readonly ConnectionStringSettingsCollection connectionStrings = ConfigurationManager.ConnectionStrings;
        private readonly string database;

        protected TableAdapterBase(string database)
        {
            this.database = database;
        }

        /// <summary>
        /// Because this defaults to true, each Fill replaces the table's rows instead of appending
        /// to them.
        /// </summary>
        public bool ClearBeforeFill { get; set; } = true;

        public virtual int Fill(DataTable dataTable)
        {
            if (ClearBeforeFill)
                dataTable.Clear();
            string[] columns = new string[dataTable.Columns.Count];
            for (int i = 0; i < columns.Length; i++)
                columns[i] = dataTable.Columns[i].ColumnName;
            // For the FPARTEPROCESAL table this builds "SELECT codigo, descripcion FROM
            // FPARTEPROCESAL".
            string select = "SELECT " + string.Join(", ", columns) + " FROM " + dataTable.TableName;
            // The adapter opens and closes the connection, and Fill returns the number of rows
            // added or refreshed.
            using (SqlConnection connection = new SqlConnection(connectionStrings[database].ConnectionString))
            using (SqlDataAdapter adapter = new SqlDataAdapter(select, connection))
                return adapter.Fill(dataTable);
        }
    }

    public class DataSetTEMISA : TypedDataSet
    {
        public DataTable FTIPOIDENTIFICACION { get; }
        public DataTable FPARTEPROCESAL { get; }
        public DataTable FTIPOVIA { get; }
        public DataTable FPAIS { get; }
        public DataTable FNACIONALIDAD { get; }

        public DataSetTEMISA()
        {
            // Here the first column is GESCOL, not a codigo column.
            FTIPOIDENTIFICACION = AddTable("FTIPOIDENTIFICACION", "GESCOL", "descripcion");
            // Only codigo is an int column in this set, and every other column is text.
            FPARTEPROCESAL = AddTable("FPARTEPROCESAL", "codigo:int", "descripcion");
            FTIPOVIA = AddTable("FTIPOVIA", "CODIGO", "NOMBRE");
            FPAIS = AddTable("FPAIS", "codigo", "descripcion");
            FNACIONALIDAD = AddTable("FNACIONALIDAD", "codigo", "descripcion");
        }
    }

    public class EXPJGDELEGDataSet : TypedDataSet
    {
        public DataTable FJURISDICCION { get; }
        public DataTable FECIVIL { get; }
        public DataTable FPARENTESCO { get; }
        public DataTable FREGIMENECO { get; }

        public EXPJGDELEGDataSet()
        {
            FJURISDICCION = AddTable("FJURISDICCION", "CODIGO", "NOMBRE");
            FECIVIL = AddTable("FECIVIL", "CODIGO", "TEXTO");
            FPARENTESCO = AddTable("FPARENTESCO", "CODIGO", "TEXTO");
            FREGIMENECO = AddTable("FREGIMENECO", "CODIGO", "TEXTO");
        }
    }

    public class DataSetBradetor : TypedDataSet
    {
        public DataTable FABOGADO { get; }
        public DataTable FMATERIA { get; }

        public DataSetBradetor()
        {
            // CLAVEUNICA and CODIGO are int columns, and FABOGADOTableAdapter reads this table
            // through the CABOGADOS connection string.
            FABOGADO = AddTable("FABOGADO", "CLAVEUNICA:int", "CODIGO:int", "NOMBRE", "MOTIVOBAJA");
            FMATERIA = AddTable("FMATERIA", "CODIGO", "NOMBRE");
        }
    }

    public class DataSetCabogados : TypedDataSet
    {
        public DataTable FTRIBUNA { get; }
        public DataTable FTIPOVIA { get; }

        public DataSetCabogados()
        {
            FTRIBUNA = AddTable("FTRIBUNA", "CODIGO", "NOMBRE");
            // This FTIPOVIA uses Abreviatura where DataSetTEMISA's uses CODIGO, and its adapter
            // reads from CABOGADOS instead of TEMISA.
            FTIPOVIA = AddTable("FTIPOVIA", "Abreviatura", "NOMBRE");
        }
    }

    public class CAbogadosDataSet : TypedDataSet
    {
        public DataTable FProcedimientoAbre { get; }

        public CAbogadosDataSet()
        {
            FProcedimientoAbre = AddTable("FProcedimientoAbre", "Abreviatura", "Nombre");
        }
    }

    public class CABOGADOS3DataSet : TypedDataSet
    {
        public DataTable FPAIS_ISO { get; }
        public DataTable FTIPOPROCEDIMIENTO { get; }

        public CABOGADOS3DataSet()
        {
            FPAIS_ISO = AddTable("FPAIS_ISO", "Codigo", "NombrePais");
            FTIPOPROCEDIMIENTO = AddTable("FTIPOPROCEDIMIENTO", "CODIGO", "NOMBRE");
        }
    }

    public class DataSetProcac : TypedDataSet
    {
        public DataTable tblPartidos { get; }
        public DataTable tblJurisdiccion { get; }

        public DataSetProcac()
        {
            tblPartidos = AddTable("tblPartidos", "idPartidos", "strNombre");
            tblJurisdiccion = AddTable("tblJurisdiccion", "idJurisdiccion", "strNombre");
        }
    }

    /// <summary>The guard list report's data set; the report fills nothing into it.</summary>
    public class DataSetTmp : TypedDataSet
    {
    }
}

namespace MelviNex.DataSetTEMISATableAdapters
{
    /// <summary>
    /// Each adapter passes only a connection-string name, and the columns come from whatever table
    /// is handed to Fill.
    /// </summary>
    public class FTIPOIDENTIFICACIONTableAdapter : TableAdapterBase { public FTIPOIDENTIFICACIONTableAdapter() : base("TEMISA") { } }
    public class FPARTEPROCESALTableAdapter : TableAdapterBase { public FPARTEPROCESALTableAdapter() : base("TEMISA") { } }
    public class FTIPOVIATableAdapter : TableAdapterBase { public FTIPOVIATableAdapter() : base("TEMISA") { } }
    public class FPAISTableAdapter : TableAdapterBase { public FPAISTableAdapter() : base("TEMISA") { } }
    public class FNACIONALIDADTableAdapter : TableAdapterBase { public FNACIONALIDADTableAdapter() : base("TEMISA") { } }
}

namespace MelviNex.EXPJGDELEGDataSetTableAdapters
{
    public class FJURISDICCIONTableAdapter : TableAdapterBase { public FJURISDICCIONTableAdapter() : base("EXPJGDELEG") { } }
    public class FECIVILTableAdapter : TableAdapterBase { public FECIVILTableAdapter() : base("EXPJGDELEG") { } }
    public class FPARENTESCOTableAdapter : TableAdapterBase { public FPARENTESCOTableAdapter() : base("EXPJGDELEG") { } }
    public class FREGIMENECOTableAdapter : TableAdapterBase { public FREGIMENECOTableAdapter() : base("EXPJGDELEG") { } }
}

namespace MelviNex.DataSetBradetorTableAdapters
{
    /// <summary>
    /// Both Bradetor adapters use the CABOGADOS connection string.
    /// </summary>
    public class FABOGADOTableAdapter : TableAdapterBase { public FABOGADOTableAdapter() : base("CABOGADOS") { } }
    public class FMATERIATableAdapter : TableAdapterBase { public FMATERIATableAdapter() : base("CABOGADOS") { } }
}

namespace MelviNex.DataSetCabogadosTableAdapters
{
    public class FTRIBUNATableAdapter : TableAdapterBase { public FTRIBUNATableAdapter() : base("CABOGADOS") { } }
    public class FTIPOVIATableAdapter : TableAdapterBase { public FTIPOVIATableAdapter() : base("CABOGADOS") { } }
}

namespace MelviNex.CAbogadosDataSetTableAdapters
{
    public class FProcedimientoAbreTableAdapter : TableAdapterBase { public FProcedimientoAbreTableAdapter() : base("CABOGADOS") { } }
}

namespace MelviNex.CABOGADOS3DataSetTableAdapters
{
    public class FPAIS_ISOTableAdapter : TableAdapterBase { public FPAIS_ISOTableAdapter() : base("CABOGADOS3") { } }
    public class FTIPOPROCEDIMIENTOTableAdapter : TableAdapterBase { public FTIPOPROCEDIMIENTOTableAdapter() : base("CABOGADOS3") { } }
}

namespace MelviNex.DataSetProcacTableAdapters
{
    public class tblPartidosTableAdapter : TableAdapterBase { public tblPartidosTableAdapter() : base("PROCAC") { } }
    public class tblJurisdiccionTableAdapter : TableAdapterBase { public tblJurisdiccionTableAdapter() : base("PROCAC") { } }
}

namespace MelviNex.DataSetTmpTableAdapters
{
    /// <summary>
    /// Unlike the other adapters, this one does not derive from TableAdapterBase and has no Fill.
    /// ClearBeforeFill is only a flag here, false by default.
    /// </summary>
    public class TblDpdoTableAdapter : Component
    {
        public bool ClearBeforeFill { get; set; }
    }
}
