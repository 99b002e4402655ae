/*
 * Lets the user look up a record in one of several tables and hand its key back to the owning
 * form. On load, idbusqueda picks a table: its column names and character lengths are read from
 * INFORMATION_SCHEMA into the combo, a default column is put first, and that column's length sizes
 * the search box. The search button builds a SELECT for the same idbusqueda, putting the typed
 * text into the filter for some kinds, and runs it through ConnAbog. A single result row, a
 * double-clicked grid row or the exit button sets clave on the owning FormNies and closes the
 * form. Zero or several rows fill the grid instead.
 */
using System;
using System.Data;
using System.Drawing;
using System.Windows.Forms;

using DevExpress.XtraEditors;

namespace MelviNex
{
    public partial class BusquedaAsigna : DevExpress.XtraEditors.XtraForm
    {
        /// <summary>
        /// Search kind that both switches branch on. It must be set before the form loads, because
        /// Load reads it. A null or unknown value takes the default branch, which searches FASIGNA.
        /// </summary>
        public string idbusqueda;
        /// <summary>
        /// Column-metadata query (length plus name) that each branch stores here before it is
        /// handed to llenacombobox, so the last assigned query stays on the form between calls.
        /// </summary>
        public string selcamponint;
        public DataSet dsancho;

        /// <summary>
        /// The designer wires Load, the buttons, the combo and the grid double click in
        /// InitializeComponent, so this must run before any of those handlers fire.
        /// </summary>
        public BusquedaAsigna()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Only fills the search-field combo and sizes the search box. No data rows are fetched
        /// until the search button is pressed.
        /// </summary>
        private void BusquedaAsigna_Load(object sender, EventArgs e)
        {
            string selROW = "";
            string sel = "";
            selROW = "";
            // Each branch names the table through its INFORMATION_SCHEMA query and passes the
            // column that should appear first in the combo. For example, "LETRADO" reads
            // FABOGADO's columns and puts NOMBRE on top, and "NIE" reads FASIGNA's columns with
            // DEFENDIDONIF on top.
            switch (idbusqueda)
            {
                case "NIE":
                    sel = "SELECT  COLUMN_NAME FROM CABOGADOS3.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'FASIGNA' ORDER BY COLUMN_NAME";
                    selcamponint = "SELECT  CHARACTER_MAXIMUM_LENGTH,COLUMN_NAME FROM CABOGADOS3.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='FASIGNA' ORDER BY COLUMN_NAME";
                    llenacombobox(selcamponint, "DEFENDIDONIF");
                    break;
                case "FECHA":
                    sel = "SELECT  COLUMN_NAME FROM CABOGADOS3.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'FASIGNA' ORDER BY COLUMN_NAME";
                    selcamponint = "SELECT  CHARACTER_MAXIMUM_LENGTH,COLUMN_NAME FROM CABOGADOS3.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='FASIGNA' ORDER BY COLUMN_NAME";
                    llenacombobox(selcamponint, "FECHA");
                    break;
                case "DEFENDIDO":
                    sel = "SELECT  COLUMN_NAME FROM CABOGADOS3.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'FASIGNA' ORDER BY COLUMN_NAME";
                    selcamponint = "SELECT  CHARACTER_MAXIMUM_LENGTH,COLUMN_NAME FROM CABOGADOS3.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='FASIGNA' ORDER BY COLUMN_NAME";
                    llenacombobox(selcamponint, "DEFENDIDO");
                    break;
                case "LETRADO":
                    selROW = "SELECT CLAVEUNICA,[CODIGO],[NOMBRE],[BUFETE],[POBLACIONB],[TELEFONOBU],[TELEFONOBU2],[MOVILBU],[EJERCIENTE],[MOTIVOBAJA],[SEXO],[RESIDENTE] FROM [CAbogados].[dbo].[FABOGADO]";
                    sel = "SELECT  COLUMN_NAME FROM CABOGADOS.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'FABOGADO' ORDER BY COLUMN_NAME";
                    selcamponint = "SELECT  CHARACTER_MAXIMUM_LENGTH,COLUMN_NAME FROM CABOGADOS.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='FABOGADO' ORDER BY COLUMN_NAME";
                    llenacombobox(selcamponint, "NOMBRE");
                    break;
                case "JURISDICCION":
                    sel = "SELECT  COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'FJURISDICCION' ORDER BY COLUMN_NAME";
                    selcamponint = "SELECT  CHARACTER_MAXIMUM_LENGTH,COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='FJURISDICCION' ORDER BY COLUMN_NAME";
                    llenacombobox(selcamponint, "NOMBRE");
                    break;
                case "PARTIDO":
                    selROW = "SELECT [CLAVEUNICA],[CODIGO],[NOMBRE],[DELEGACION],[PROCEDIMN],[PARTIDOJUDICIALINE] FROM [CAbogados].[dbo].[FPARTIDO]";
                    sel = "SELECT  COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'FPARTIDO' ORDER BY COLUMN_NAME";
                    selcamponint = "SELECT  CHARACTER_MAXIMUM_LENGTH,COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='FPARTIDO' ORDER BY COLUMN_NAME";
                    llenacombobox(selcamponint, "NOMBRE");
                    break;
                case "TVIA":
                    sel = "SELECT  COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'FTIPOVIA' ORDER BY COLUMN_NAME";
                    selcamponint = "SELECT  CHARACTER_MAXIMUM_LENGTH,COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='FTIPOVIA' ORDER BY COLUMN_NAME";
                    llenacombobox(selcamponint, "NOMBRE");
                    break;
                case "ESTCivil":
                    sel = "SELECT  COLUMN_NAME FROM EXPJGDELEG.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'FECIVIL' ORDER BY COLUMN_NAME";
                    selcamponint = "SELECT  CHARACTER_MAXIMUM_LENGTH,COLUMN_NAME FROM EXPJGDELEG.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='FECIVIL' ORDER BY COLUMN_NAME";
                    llenacombobox(selcamponint, "TEXTO");
                    break;
                case "NACIONALIDAD":
                    sel = "SELECT  COLUMN_NAME FROM CABOGADOS3.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'FPAIS_ISO' ORDER BY COLUMN_NAME";
                    selcamponint = "SELECT  CHARACTER_MAXIMUM_LENGTH,COLUMN_NAME FROM CABOGADOS3.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='FPAIS_ISO' ORDER BY COLUMN_NAME";
                    llenacombobox(selcamponint, "NombrePais");
                    break;
                case "TRIBUNAL":
                    sel = "SELECT  COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'FTRIBUNA' ORDER BY COLUMN_NAME";
                    selcamponint = "SELECT  CHARACTER_MAXIMUM_LENGTH,COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='FTRIBUNA' ORDER BY COLUMN_NAME";
                    llenacombobox(selcamponint, "NOMBRE");
                    break;
                case "VIOLENCIA":
                    sel = "SELECT  COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'FVIOLENCIA' ORDER BY COLUMN_NAME";
                    selcamponint = "SELECT  CHARACTER_MAXIMUM_LENGTH,COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='FVIOLENCIA' ORDER BY COLUMN_NAME";
                    llenacombobox(selcamponint, "NOMBRE");
                    break;
                case "SITUACION":
                    sel = "SELECT  COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'FTURNOSITUACION' ORDER BY COLUMN_NAME";
                    selcamponint = "SELECT  CHARACTER_MAXIMUM_LENGTH,COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='FTURNOSITUACION' ORDER BY COLUMN_NAME";
                    llenacombobox(selcamponint, "NOMBRE");
                    break;
                case "SITUACIONAC":
                    selROW = "SELECT [CLAVEUNICA],[CODIGO],[NOMBRE],[TIPOPROPUESTA] FROM [CAbogados].[dbo].[FTURNOSITUACION] WHERE Twhere BOTON='A' and (CUAL='C' or CUAL='A') order by NOMBRE";
                    llenacombobox(selcamponint, "NOMBRE");
                    break;
                case "SITUACIONAP":
                    selROW = "SELECT [CLAVEUNICA],[CODIGO],[NOMBRE],[TIPOPROPUESTA] FROM [CAbogados].[dbo].[FTURNOSITUACION] WHERE Twhere BOTON='A' and (CUAL='P' or CUAL='A') order by NOMBRE";
                    llenacombobox(selcamponint, "NOMBRE");
                    break;
                case "SITUACIONDC":
                    selROW = "SELECT [CLAVEUNICA],[CODIGO],[NOMBRE],[TIPOPROPUESTA] FROM [CAbogados].[dbo].[FTURNOSITUACION] WHERE Twhere BOTON='D' and (CUAL='C' or CUAL='D') order by NOMBRE";
                    llenacombobox(selcamponint, "NOMBRE");
                    break;
                case "SITUACIONDP":
                    selROW = "SELECT [CLAVEUNICA],[CODIGO],[NOMBRE],[TIPOPROPUESTA] FROM [CAbogados].[dbo].[FTURNOSITUACION] WHERE Twhere BOTON='D' and (CUAL='P' or CUAL='D') order by NOMBRE";
                    llenacombobox(selcamponint, "NOMBRE");
                    break;
                case "PRESTACIONES":
                    selROW = "SELECT  [CLAVEUNICA],[CODIGO],[NOMBRE] FROM [CABOGADOS3].[dbo].[Fprestaciones]";
                    sel = "SELECT  COLUMN_NAME FROM CABOGADOS3.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'Fprestaciones' ORDER BY COLUMN_NAME";
                    selcamponint = "SELECT   CHARACTER_MAXIMUM_LENGTH,COLUMN_NAME FROM CABOGADOS3.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='Fprestaciones' ORDER BY COLUMN_NAME";
                    llenacombobox(selcamponint, "NOMBRE");
                    break;
                case "TIPODOC":
                    selROW = "SELECT [CLAVEUNICA],[CODIGO],[TEXTO] FROM [EXPJGDELEG].[dbo].[TDNI]";
                    sel = "SELECT  COLUMN_NAME FROM EXPJGDELEG.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TDNI' ORDER BY COLUMN_NAME";
                    selcamponint = "SELECT   CHARACTER_MAXIMUM_LENGTH,COLUMN_NAME FROM EXPJGDELEG.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='TDNI' ORDER BY COLUMN_NAME";
                    llenacombobox(selcamponint, "TEXTO");
                    break;
                // Any other idbusqueda lists FASIGNA's columns with REGISTRO first.
                default:
                    sel = "SELECT  COLUMN_NAME FROM CABOGADOS3.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'FASIGNA' ORDER BY COLUMN_NAME";
                    selcamponint = "SELECT  CHARACTER_MAXIMUM_LENGTH,COLUMN_NAME FROM CABOGADOS3.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='FASIGNA' ORDER BY COLUMN_NAME";
                    llenacombobox(selcamponint, "REGISTRO");
                    break;


            }

        }

        /// <summary>
        /// Rebinds comboBox1 to the column list from the sel query and resizes textbusca for the
        /// first entry. Both Load and every search press call it, so each search resets the combo
        /// to the default column given in valor.
        /// </summary>
        public void llenacombobox(string sel, string valor)
        {
            ConnAbog con3 = new ConnAbog();
            DataSet dspar = new DataSet();
            // The result is expected to have CHARACTER_MAXIMUM_LENGTH and COLUMN_NAME columns,
            // which the binding below relies on.
            dspar = con3.CreateDataSet(sel);
            DataRow myRow = dspar.Tables[0].NewRow(); //creas un row q tenga la misma estructura q tu datatable

            // Only COLUMN_NAME is filled. CHARACTER_MAXIMUM_LENGTH stays DBNull in this added row,
            // so the default column can appear twice: once here and once in its own metadata row.
            myRow["COLUMN_NAME"] = valor;
            // cargas tus datos en el row
            dspar.Tables[0].Rows.InsertAt(myRow, 0);
            // The combo shows names and yields lengths as its SelectedValue, which is what both
            // sizing blocks cast to int.
            comboBox1.DataSource = dspar.Tables[0];
            comboBox1.DisplayMember = "COLUMN_NAME";
            comboBox1.ValueMember = "CHARACTER_MAXIMUM_LENGTH";
            int largotext = 0;
            Size sz;
            try
            {
                // When the selected entry is the inserted row, or any column without a character
                // length (where INFORMATION_SCHEMA gives NULL), the value is DBNull. The unboxing
                // cast then throws and the catch block sizes the box instead.
                largotext = (int)comboBox1.SelectedValue;

                // Short or special lengths are raised to 30. A varchar(10) column gives 30, and
                // the -1 that INFORMATION_SCHEMA reports for max-length columns also becomes 30.
                if (largotext < 30)
                {
                    largotext = 30;
                }
                string largo = "";
                // Measures the column length plus 20 spare spaces. A length of 50 measures a
                // string of 70 spaces in the box's font, and the result becomes both the box's
                // width and its height.
                largo = largo.PadRight(largotext) + "                    ";
                sz = TextRenderer.MeasureText(largo, textbusca.Font);
                // The typed text can be no longer than the column, after the floor of 30 has been
                // applied.
                textbusca.Properties.MaxLength = largotext;
                textbusca.Size = sz;
                textbusca.Refresh();
            }
            catch (Exception)
            {
                // Fallback width of 50 spaces. This is wider than the 25 used by the combo
                // handler's fallback.
                string largo = "";
                largo = largo.PadRight(50);
                sz = TextRenderer.MeasureText(largo, textbusca.Font);
                // largotext is still 0 here, because the failing cast never assigned it.
                textbusca.Properties.MaxLength = largotext;
                textbusca.Size = sz;
                textbusca.Refresh();
            }
        }


        /// <summary>
        /// Runs the search for the current idbusqueda. Only the NIE, FECHA, DEFENDIDO, LETRADO and
        /// default branches put the typed text into their WHERE clause; the other branches return
        /// their table, or a fixed subset of it, whatever was typed. Each branch also calls
        /// llenacombobox, which rebinds the combo and resizes the box.
        /// </summary>
        private void simpleButton1_Click(object sender, EventArgs e)
        {

            string carnomb1 = comboBox1.Text;
            string carnomb = textbusca.Text;
            // Doubles each single quote so that a name such as O'Neil stays inside the quoted SQL
            // literal as O''Neil. A null Text becomes an empty string, which with the LIKE filters
            // matches '%%'.
            carnomb = (carnomb ?? "").Replace("'", "''");
            string selROW = "";
            string sel;
            switch (idbusqueda)
            {
                case "NIE":
                    // DEFENDIDONIF comes back under the alias CIF in this branch only. As in every
                    // query here, CLAVEUNICA is the first column, which the double-click handler
                    // reads by position.
                    selROW = "SELECT  [CLAVEUNICA],[FECHA],[PARTIDO],[MATERIA],[TRIBUNAL],[NUMEROPROC],[LETRADO1],[CODIGOPROC],[PROCEDIMIE],[DEFENDIDO],[REGISTRO],[CIVILPENAL],[VIOLENCIA],[OBSERVA],[SITUACION],[DEFENDIDONIF] as CIF,[DEFENDIDOFIJO],[DEFENDIDOMOVIL],[PAIS],[JURISDICCION],[TIPOPROCEDIMIENTO],[NUMEROAUTOS],[PRETENSION],[OBSERVAINT] FROM [CABOGADOS3].[dbo].[FASIGNA]  where DEFENDIDONIF like '%" + carnomb + "%' order by CLAVEUNICA desc";
                    sel = "SELECT  COLUMN_NAME FROM CABOGADOS3.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'FASIGNA' ORDER BY COLUMN_NAME";
                    selcamponint = "SELECT  CHARACTER_MAXIMUM_LENGTH,COLUMN_NAME FROM CABOGADOS3.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='FASIGNA' ORDER BY COLUMN_NAME";
                    llenacombobox(selcamponint, "DEFENDIDONIF");
                    break;
                case "FECHA":
                    // An exact match on the date column, so the typed text must be in a form the
                    // server can compare with FECHA.
                    selROW = "SELECT  [CLAVEUNICA],[FECHA],[PARTIDO],[MATERIA],[TRIBUNAL],[NUMEROPROC],[LETRADO1],[CODIGOPROC],[PROCEDIMIE],[DEFENDIDO],[REGISTRO],[CIVILPENAL],[VIOLENCIA],[OBSERVA],[SITUACION],[DEFENDIDONIF],[DEFENDIDOFIJO],[DEFENDIDOMOVIL],[PAIS],[JURISDICCION],[TIPOPROCEDIMIENTO],[NUMEROAUTOS],[PRETENSION],[OBSERVAINT] FROM [CABOGADOS3].[dbo].[FASIGNA]  where FECHA='" + carnomb + "' order by CLAVEUNICA desc";
                    sel = "SELECT  COLUMN_NAME FROM CABOGADOS3.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'FASIGNA' ORDER BY COLUMN_NAME";
                    selcamponint = "SELECT  CHARACTER_MAXIMUM_LENGTH,COLUMN_NAME FROM CABOGADOS3.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='FASIGNA' ORDER BY COLUMN_NAME";
                    llenacombobox(selcamponint, "FECHA");
                    break;
                case "DEFENDIDO":
                    selROW = "SELECT  [CLAVEUNICA],[FECHA],[PARTIDO],[MATERIA],[TRIBUNAL],[NUMEROPROC],[LETRADO1],[CODIGOPROC],[PROCEDIMIE],[DEFENDIDO],[REGISTRO],[CIVILPENAL],[VIOLENCIA],[OBSERVA],[SITUACION],[DEFENDIDONIF],[DEFENDIDOFIJO],[DEFENDIDOMOVIL],[PAIS],[JURISDICCION],[TIPOPROCEDIMIENTO],[NUMEROAUTOS],[PRETENSION],[OBSERVAINT] FROM [CABOGADOS3].[dbo].[FASIGNA]  where DEFENDIDO like '%" + carnomb + "%' order by CLAVEUNICA desc";
                    sel = "SELECT  COLUMN_NAME FROM CABOGADOS3.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'FASIGNA' ORDER BY COLUMN_NAME";
                    selcamponint = "SELECT  CHARACTER_MAXIMUM_LENGTH,COLUMN_NAME FROM CABOGADOS3.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='FASIGNA' ORDER BY COLUMN_NAME";
                    llenacombobox(selcamponint, "DEFENDIDO");
                    break;
                case "LETRADO":
                    // Matches lawyers whose name contains the typed text and sorts them by name,
                    // unlike the FASIGNA searches, which put the newest CLAVEUNICA first.
                    selROW = "SELECT CLAVEUNICA,[CODIGO],[NOMBRE],[BUFETE],[POBLACIONB],[TELEFONOBU],[TELEFONOBU2],[MOVILBU],[EJERCIENTE],[MOTIVOBAJA],[SEXO],[RESIDENTE] FROM [CAbogados].[dbo].[FABOGADO]  where nombre like '%" + carnomb + "%' order by NOMBRE ";
                    sel = "SELECT  COLUMN_NAME FROM [CAbogados].INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'FABOGADO' ORDER BY COLUMN_NAME";
                    selcamponint = "SELECT  CHARACTER_MAXIMUM_LENGTH,COLUMN_NAME FROM CAbogados.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='FABOGADO' ORDER BY COLUMN_NAME";
                    llenacombobox(selcamponint, "NOMBRE");
                    break;
                case "JURISDICCION":
                    // Reads the whole jurisdiction table, ignoring the typed text.
                    selROW = "SELECT [CLAVEUNICA],[CODIGO],[NOMBRE] FROM [EXPJGDELEG].[dbo].[FJURISDICCION] ";
                    sel = "SELECT  COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'FJURISDICCION' ORDER BY COLUMN_NAME";
                    selcamponint = "SELECT  CHARACTER_MAXIMUM_LENGTH,COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='FJURISDICCION' ORDER BY COLUMN_NAME";
                    llenacombobox(selcamponint, "NOMBRE");
                    break;
                case "PARTIDO":
                    selROW = "SELECT [CLAVEUNICA],[CODIGO],[NOMBRE],[DELEGACION],[PROCEDIMN],[PARTIDOJUDICIALINE] FROM [CAbogados].[dbo].[FPARTIDO]";
                    sel = "SELECT  COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'FPARTIDO' ORDER BY COLUMN_NAME";
                    selcamponint = "SELECT  CHARACTER_MAXIMUM_LENGTH,COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='FPARTIDO' ORDER BY COLUMN_NAME";
                    llenacombobox(selcamponint, "NOMBRE");
                    break;
                case "TVIA":
                    selROW = "SELECT [CLAVEUNICA],[Abreviatura],[CODIGO],[NOMBRE] FROM [CAbogados].[dbo].[FTIPOVIA]";
                    sel = "SELECT  COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'FTIPOVIA' ORDER BY COLUMN_NAME";
                    selcamponint = "SELECT  CHARACTER_MAXIMUM_LENGTH,COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='FTIPOVIA' ORDER BY COLUMN_NAME";
                    llenacombobox(selcamponint, "NOMBRE");

                    break;
                case "ESTCivil":
                    selROW = "SELECT  [CLAVEUNICA],[CODIGO],[TEXTO] FROM [EXPJGDELEG].[dbo].[FECIVIL]";
                    sel = "SELECT  COLUMN_NAME FROM EXPJGDELEG.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'FECIVIL' ORDER BY COLUMN_NAME";
                    selcamponint = "SELECT  CHARACTER_MAXIMUM_LENGTH,COLUMN_NAME FROM EXPJGDELEG.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='FECIVIL' ORDER BY COLUMN_NAME";
                    llenacombobox(selcamponint, "TEXTO");
                    break;
                case "NACIONALIDAD":
                    selROW = "SELECT [CLAVEUNICA],[Codigo],[NombrePais],[CodigoNumerico] FROM [CABOGADOS3].[dbo].[FPAIS_ISO]";
                    sel = "SELECT  COLUMN_NAME FROM CABOGADOS3.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'FPAIS_ISO' ORDER BY COLUMN_NAME";
                    selcamponint = "SELECT  CHARACTER_MAXIMUM_LENGTH,COLUMN_NAME FROM CABOGADOS3.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='FPAIS_ISO' ORDER BY COLUMN_NAME";
                    llenacombobox(selcamponint, "NombrePais");
                    break;
                case "TRIBUNAL":
                    selROW = "SELECT [CLAVEUNICA],[CODIGO],[NOMBRE],[CIVILPENAL],[POBLACION],[PARTIDO],[MATERIA],[JURISDICCION],[JURIDICCIONTEMISA],[ORGANOJUDICIAL],[PARTIDOJUDICIALINE] FROM [CAbogados].[dbo].[FTRIBUNA]";
                    sel = "SELECT  COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'FTRIBUNA' ORDER BY COLUMN_NAME";
                    selcamponint = "SELECT  CHARACTER_MAXIMUM_LENGTH,COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='FTRIBUNA' ORDER BY COLUMN_NAME";
                    llenacombobox(selcamponint, "NOMBRE");

                    break;
                case "VIOLENCIA":
                    selROW = "SELECT [CLAVEUNICA],[CODIGO],[NOMBRE] FROM [CAbogados].[dbo].[FVIOLENCIA]";
                    sel = "SELECT  COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'FVIOLENCIA' ORDER BY COLUMN_NAME";
                    selcamponint = "SELECT  CHARACTER_MAXIMUM_LENGTH,COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='FVIOLENCIA' ORDER BY COLUMN_NAME";
                    llenacombobox(selcamponint, "NOMBRE");
                    break;
                case "SITUACION":
                    selROW = "SELECT [CLAVEUNICA],[CODIGO],[NOMBRE],[ARCHIVADO],[NOMBREREGISTROSALIDA],[TIPOPROPUESTA] FROM [CAbogados].[dbo].[FTURNOSITUACION]";
                    sel = "SELECT  COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'FTURNOSITUACION' ORDER BY COLUMN_NAME";
                    selcamponint = "SELECT  CHARACTER_MAXIMUM_LENGTH,COLUMN_NAME FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='FTURNOSITUACION' ORDER BY COLUMN_NAME";
                    llenacombobox(selcamponint, "NOMBRE");
                    break;
                case "SITUACIONAC":
                    // The four SITUACION variants filter the situation table by BOTON and CUAL.
                    // They keep the previous metadata query in selcamponint rather than assigning
                    // one.
                    selROW = "SELECT [CLAVEUNICA],[CODIGO],[NOMBRE],[TIPOPROPUESTA] FROM [CAbogados].[dbo].[FTURNOSITUACION] WHERE BOTON='A' and (CUAL='C' or CUAL='A') order by NOMBRE";
                    llenacombobox(selcamponint, "NOMBRE");
                    break;
                case "SITUACIONAP":
                    selROW = "SELECT [CLAVEUNICA],[CODIGO],[NOMBRE],[TIPOPROPUESTA] FROM [CAbogados].[dbo].[FTURNOSITUACION] WHERE BOTON='A' and (CUAL='P' or CUAL='A') order by NOMBRE";
                    llenacombobox(selcamponint, "NOMBRE");
                    break;
                case "SITUACIONDC":
                    selROW = "SELECT [CLAVEUNICA],[CODIGO],[NOMBRE],[TIPOPROPUESTA] FROM [CAbogados].[dbo].[FTURNOSITUACION] WHERE BOTON='D' and (CUAL='C' or CUAL='D') order by NOMBRE";
                    llenacombobox(selcamponint, "NOMBRE");
                    break;
                case "SITUACIONDP":
                    selROW = "SELECT [CLAVEUNICA],[CODIGO],[NOMBRE],[TIPOPROPUESTA] FROM [CAbogados].[dbo].[FTURNOSITUACION] WHERE BOTON='D' and (CUAL='P' or CUAL='D') order by NOMBRE";
                    llenacombobox(selcamponint, "NOMBRE");
                    break;
                case "PRESTACIONES":
                    selROW = "SELECT  [CLAVEUNICA],[CODIGO],[NOMBRE] FROM [CABOGADOS3].[dbo].[Fprestaciones]";
                    sel = "SELECT  COLUMN_NAME FROM CABOGADOS3.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'Fprestaciones' ORDER BY COLUMN_NAME";
                    selcamponint = "SELECT   CHARACTER_MAXIMUM_LENGTH,COLUMN_NAME FROM CABOGADOS3.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='Fprestaciones' ORDER BY COLUMN_NAME";
                    llenacombobox(selcamponint, "NOMBRE");
                    break;
                case "TIPODOC":
                    selROW = "SELECT [CLAVEUNICA],[CODIGO],[TEXTO] FROM [EXPJGDELEG].[dbo].[TDNI]";
                    sel = "SELECT  COLUMN_NAME FROM EXPJGDELEG.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'TDNI' ORDER BY COLUMN_NAME";
                    selcamponint = "SELECT   CHARACTER_MAXIMUM_LENGTH,COLUMN_NAME FROM EXPJGDELEG.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='TDNI' ORDER BY COLUMN_NAME";
                    llenacombobox(selcamponint, "TEXTO");
                    break;
                default:
                    // The default search filters FASIGNA on DEFENDIDONIF, like NIE, but keeps the
                    // column's own name and puts REGISTRO first in the combo.
                    selROW = "SELECT  [CLAVEUNICA],[FECHA],[PARTIDO],[MATERIA],[TRIBUNAL],[NUMEROPROC],[LETRADO1],[CODIGOPROC],[PROCEDIMIE],[DEFENDIDO],[REGISTRO],[CIVILPENAL],[VIOLENCIA],[OBSERVA],[SITUACION],[DEFENDIDONIF],[DEFENDIDOFIJO],[DEFENDIDOMOVIL],[PAIS],[JURISDICCION],[TIPOPROCEDIMIENTO],[NUMEROAUTOS],[PRETENSION],[OBSERVAINT] FROM [CABOGADOS3].[dbo].[FASIGNA]  where DEFENDIDONIF like '%" + carnomb + "%' order by CLAVEUNICA desc";
                    sel = "SELECT  COLUMN_NAME FROM CABOGADOS3.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME = 'FASIGNA' ORDER BY COLUMN_NAME";
                    selcamponint = "SELECT  CHARACTER_MAXIMUM_LENGTH,COLUMN_NAME FROM CABOGADOS3.INFORMATION_SCHEMA.COLUMNS WHERE TABLE_NAME='FASIGNA' ORDER BY COLUMN_NAME";
                    llenacombobox(selcamponint, "REGISTRO");
                    break;


            }
            DataSet ds2;
            ConnAbog con3 = new ConnAbog();
            // The same ConnAbog helper used for the metadata also runs the data query. Results are
            // read from its first table.
            ds2 = con3.CreateDataSet(selROW);

            // A single hit is taken as the user's choice without showing the grid.
            if (ds2.Tables[0].Rows.Count == 1)
            {
                // The form must be shown with a FormNies as its Owner. Otherwise fn is null and
                // setting clave fails.
                FormNies fn = this.Owner as FormNies;
                // Goes through ToString and Convert.ToInt32, so any integer-looking CLAVEUNICA
                // value is accepted whatever its boxed type.
                fn.clave = Convert.ToInt32(ds2.Tables[0].Rows[0]["CLAVEUNICA"].ToString());
                this.Close();
            }
            else
            {
                // The grid is cleared first and then bound to the new table. An empty result shows
                // an empty grid, and several rows are left for the user to double-click or page
                // through with controlNavigator1.
                gridControl1.DataSource = null;
                gridControl1.DataSource = ds2.Tables[0];


            }

        }

        /// <summary>
        /// Resizes the search box when the user picks another column, using the same length rules
        /// as llenacombobox but without the 20 spare spaces.
        /// </summary>
        private void comboBox1_SelectedIndexChanged(object sender, EventArgs e)
        {

            int largotext = 0;
            Size sz;
            try
            {
                // Fails for the inserted default row and for columns without a character length,
                // sending control to the catch block.
                largotext = (int)comboBox1.SelectedValue;
                if (largotext < 30)
                {
                    largotext = 30;
                }
                string largo = "";
                // A length of 40 measures exactly 40 spaces here. The same column measures 60
                // spaces in llenacombobox.
                largo = largo.PadRight(largotext);

                sz = TextRenderer.MeasureText(largo, textbusca.Font);
                textbusca.Properties.MaxLength = largotext;
                textbusca.Size = sz;
                textbusca.Refresh();
            }
            catch (Exception)
            {

                // Fallback width of 25 spaces for entries that have no usable length.
                string largo = "";
                largo = largo.PadRight(25);

                sz = TextRenderer.MeasureText(largo, textbusca.Font);
                // Set to 0, because the cast threw before largotext was assigned.
                textbusca.Properties.MaxLength = largotext;
                textbusca.Size = sz;
                textbusca.Refresh();
            }

        }

        private void gridControl1_DoubleClick(object sender, EventArgs e)
        {
            // An empty grid has no selected row, so a double click there picks nothing.
            if (gridView1.GetSelectedRows().Length == 0)
                return;
            // Only the first selected row is used. GetDataRow maps the view's row handle to the
            // bound DataTable row.
            DataRow row1 = gridView1.GetDataRow(gridView1.GetSelectedRows()[0]);
            FormNies fn = this.Owner as FormNies;
            // Reads the first column by position; every query in the search handler starts with
            // CLAVEUNICA. The unboxing cast succeeds only when that column arrives as a 32-bit
            // int.
            fn.clave = (int)row1.ItemArray[0];

            this.Close();
        }

        /// <summary>
        /// Exit without a choice. 0 is the clave the owner receives in this case, and, like the
        /// other exits, it needs a FormNies owner.
        /// </summary>
        private void simpleButton2_Click(object sender, EventArgs e)
        {
            FormNies fn = this.Owner as FormNies;
            fn.clave = 0;

            this.Close();
        }

        /// <summary>
        /// Attached to the panel's Paint event in the designer. It draws nothing, so the panel
        /// paints as usual.
        /// </summary>
        private void panelControl2_Paint(object sender, PaintEventArgs e)
        {

        }

        /// <summary>
        /// Previews the rows the grid view currently shows, including any auto-filter row criteria
        /// applied.
        /// </summary>
        private void BtnImprimir_Click(object sender, EventArgs e)
        {
            gridView1.ShowPrintPreview();
        }

        /// <summary>
        /// Attached in the designer like panelControl2_Paint, and likewise adds no drawing.
        /// </summary>
        private void panelControl3_Paint(object sender, PaintEventArgs e)
        {

        }
    }
}
