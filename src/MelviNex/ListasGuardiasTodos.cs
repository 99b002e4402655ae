/*
 * Lists and prints the monthly duty rotas of one district picked in the lookup. On load the year
 * combo and the district lookup are filled; a search reads the district row, then loads that
 * month's duties with lawyer names, substitutes and phones into the grid, and printing runs its
 * own query and feeds a ListasGuardias report. Both actions read the same year, month and district
 * controls and both write paga and particac. The district code "14PG" takes a separate data path
 * through listaLaLinea, whose rows are filtered by a Lugar column.
 */
using MelviNex;
using System;
using System.Data;
using System.Linq;
using System.Windows.Forms;
using Aspose;
using DevExpress.XtraReports.UI;
using DevExpress.XtraGrid;
using DevExpress.XtraEditors;

namespace MelviNex
{
    public partial class ListasGuardiasTodos 
    {
        /// <summary>
        /// Filled by each search or print from the district row read back from tblPartidosCyrobex.
        /// </summary>
        public string particac;
        /// <summary>
        /// Set from the district's blnPagaGuardia on each search or print that finds the district
        /// row.
        /// </summary>
        public bool paga = false;
        public ListasGuardiasTodos()
        {
            InitializeComponent();
        }
        public string Nuevo = "N";
        /// <summary>
        /// Holds idGuardias of the first row of the last search; a search with no rows leaves it
        /// unchanged.
        /// </summary>
        public string idguardias = "";
        private void BtnBuscar_Click(object sender, EventArgs e)
        {
            rellenabuscar();
        }
        private void rellenabuscar()
        {
            // The year is read from the combo's text; strAnoMes is year followed by a
            // two-digit month, e.g. 2024 and March give "202403".
            string auno = comboBoxEditAno.Text;
            // SelectedIndex is zero-based, so Enero gives 1; with no month chosen it is -1, the
            // month becomes 0 and the key ends in "00", e.g. "202400".
            int amess = comboBoxEditMes.SelectedIndex + 1;
            string amesss;
            if (amess.ToString().Length == 1)
            {
                amesss = auno + "0" + amess.ToString();
            }
            else
            {
                amesss = auno + amess.ToString();
            }
            ConnAbog sql = new ConnAbog();
            // EditValue is the strPartidoCyrobex code set as ValueMember on load; single quotes
            // are doubled so the value stays inside the SQL literal.
            string sql2 = "SELECT [idPartidosCyrobex],[strPartidoCyrobex],[blnPagaGuardia] FROM [PROCAC].[dbo].[tblPartidosCyrobex] where  [strPartidoCyrobex]='" + Convert.ToString(gridLookUpEditPartido.EditValue).Replace("'", "''") + "'";
            DataSet dpaga = sql.CreateDataSet(sql2);
            // With no district picked the query finds no row, and nothing is searched.
            if (dpaga.Tables[0].Rows.Count == 0) return;
            paga = Convert.ToBoolean(dpaga.Tables[0].Rows[0]["blnPagaGuardia"]);
            particac = dpaga.Tables[0].Rows[0]["strPartidoCyrobex"].ToString();
            string condi;
            condi = " PROCAC.dbo.tblGuardias.strPartidoCyrobex ='" + particac.Replace("'", "''") + "' and strAnoMes='" + amesss.Replace("'", "''") + "' ";

            // The lawyer name comes through an inner join, so a duty whose idLetrado has no
            // FABOGADO row is dropped; substitute name, mobile, phone and FLISTAS1 phone are left
            // joins and come back null when missing, and a lawyer with several FLISTAS1 rows
            // yields one grid row per entry.
            string cons1 = "SELECT tblGuardias.idGuardias, tblGuardias.strPartidoCyrobex, tblGuardias.strAnoMes, CONVERT(varchar, tblGuardias.dtmFecha,103) as fecha, tblGuardias.idLetrado, tblGuardias.intSecuencia, tblGuardias.intLetradoSustituido, " +
                "tblGuardias.intContadorAsistencias, tblGuardias.idGuardiasCabecera, tblGuardias.idPartidos, " +
                "BradeTor.dbo.FABOGADO.NOMBRE, FAbogado1.NOMBRE AS NOMBRESUSTITUTO, dtmFechaLiquidacion as Fecha_Presentado, " +
                " tblGuardiasLetrados.strMovil, tblGuardiasLetrados.strTelefono,FLISTAS1.TELEFONO " +
                " FROM PROCAC.dbo.tblGuardias INNER JOIN BradeTor.dbo.FABOGADO ON tblGuardias.idLetrado = BradeTor.dbo.FABOGADO.CODIGO " +
                "LEFT JOIN    PROCAC.dbo.tblGuardiasLetrados ON tblGuardias.idLetrado = tblGuardiasLetrados.idLetrado AND tblGuardias.strPartidoCyrobex = tblGuardiasLetrados.strPartidoCyrobex " +
                "LEFT OUTER JOIN  BradeTor.dbo.FABOGADO AS FAbogado1 ON tblGuardias.intLetradoSustituido = FAbogado1.CODIGO " +
                "LEFT OUTER JOIN   BradeTor.dbo.FLISTAS1 ON BradeTor.dbo.FLISTAS1.LETRADO = BradeTor.dbo.FABOGADO.CODIGO " +
                 " WHERE " + condi + " Order by FECHA,idguardias";
            DataSet ds = sql.CreateDataSet(cons1);


            // Tratamiento lalinea 
            if (gridLookUpEditPartido.EditValue.ToString() == "14PG")
            {
                ds = sql.listaLaLinea(auno, amess.ToString());
                // Index 1 is the second radio item; with no item chosen (-1) neither filter is set
                // and every row shows.
                if (radioGroupLaLinea.SelectedIndex == 1)
                {
                    ds.Tables[0].DefaultView.RowFilter = "Lugar='P' or Lugar='F'";//ponemos lugar o calle y nunca centro
                }
                if (radioGroupLaLinea.SelectedIndex == 0)
                {
                    ds.Tables[0].DefaultView.RowFilter = "Lugar='J'"; //ponemos jueculo y nunca centro
                }
                // The indexer returns null when no column has that name and Contains(null) is
                // false, so Lugar is added on the first "14PG" search and kept for later searches.
                DevExpress.XtraGrid.Columns.GridColumn gridColumn = gridViewG.Columns["Lugar"];//si exist columna Lugar
                if (!gridViewG.Columns.Contains(gridColumn))
                {//si no exist anyade Columna Lugar
                    gridViewG.Columns.Add(new DevExpress.XtraGrid.Columns.GridColumn
                    {
                        Caption = "Lugar",
                        FieldName = "Lugar",
                        Visible = true,
                    });
                }
            }

            // colidcabecera
            try
            {
                // With an empty result Rows[0] throws, and the empty catch leaves the three values
                // from the previous search.
                lblcolidcabecera.Text = ds.Tables[0].Rows[0]["idGuardiasCabecera"].ToString();
                lblidpartido.Text = ds.Tables[0].Rows[0]["idPartidos"].ToString();
                idguardias = ds.Tables[0].Rows[0]["idGuardias"].ToString();
            }
            catch (Exception)
            { }
            // A bound DataTable is shown through its DefaultView, so the RowFilter set above
            // applies to the grid.
            gridControl1.DataSource = ds.Tables[0];
        }
        private void ListasGuardiasTodos_Load(object sender, EventArgs e)
        {
            ConnAbog con = new ConnAbog();

            // Runs from next year down to 2022; in 2025, for example, the items are 2026, 2025,
            // 2024, 2023 and 2022.
            for (int i = DateTime.Now.Year + 1; i > 2021; i--)
            {
                comboBoxEditAno.Properties.Items.Add(i);
            }
            // Only districts with blnSedeGeneraLista set and a positive intNumeroGuardias are
            // offered, sorted by name.
            string consul = "SELECT [strPartidoCyrobex],[strNombre] FROM [PROCAC].[dbo].[tblPartidosCyrobex] where blnSedeGeneraLista=1 and intNumeroGuardias>0 order by strNombre";
            DataSet dspe = con.CreateDataSet(consul);
            gridLookUpEditPartido.Properties.DataSource = dspe.Tables[0];
            gridLookUpEditPartido.Properties.DisplayMember = "strNombre";
            // The lookup shows the name, while its EditValue is the code that both the search and
            // the print compare with strPartidoCyrobex.
            gridLookUpEditPartido.Properties.ValueMember = "strPartidoCyrobex";


        }
        private void BtnImprimir_Click(object sender, EventArgs e)
        {
            ConnAbog sql = new ConnAbog();




            string auno = comboBoxEditAno.Text;
            int amess = comboBoxEditMes.SelectedIndex + 1;
            // Same year-month key as the search, built with PadLeft; month 7 of 2024 gives
            // "202407".
            string amesss = auno + amess.ToString().PadLeft(2, Convert.ToChar("0"));
            string sql2 = "SELECT [idPartidosCyrobex],[strPartidoCyrobex],[blnPagaGuardia] FROM [PROCAC].[dbo].[tblPartidosCyrobex] where  [strPartidoCyrobex]='" + Convert.ToString(gridLookUpEditPartido.EditValue).Replace("'", "''") + "'";
            DataSet dpaga = sql.CreateDataSet(sql2);
            if (dpaga.Tables[0].Rows.Count == 0) return;
            paga = Convert.ToBoolean(dpaga.Tables[0].Rows[0]["blnPagaGuardia"]);
            particac = dpaga.Tables[0].Rows[0]["strPartidoCyrobex"].ToString();

            // Unlike the search query every join here is inner, so a duty is printed only when its
            // header, district, lawyer and tblGuardiasLetrados entry all exist.
            string sql1 = " SELECT PROCAC.dbo.tblGuardias.idGuardias, PROCAC.dbo.tblGuardias.strPartidoCyrobex, PROCAC.dbo.tblGuardias.strAnoMes, CONVERT(varchar,PROCAC.dbo.tblGuardias.dtmFecha,103) as Fecha, PROCAC.dbo.tblGuardias.idLetrado, " +
                        "PROCAC.dbo.tblGuardias.intSecuencia, PROCAC.dbo.tblPartidosCyrobex.strNombre, PROCAC.dbo.tblGuardiasCabecera.blnPublicado, BradeTor.dbo.FABOGADO.NOMBRE, PROCAC.dbo.tblGuardiasLetrados.strTelefono, " +
                        "PROCAC.dbo.tblGuardiasLetrados.strMovil " +
"FROM            PROCAC.dbo.tblGuardias INNER JOIN " +
                        "PROCAC.dbo.tblPartidosCyrobex ON PROCAC.dbo.tblGuardias.strPartidoCyrobex = PROCAC.dbo.tblPartidosCyrobex.strPartidoCyrobex INNER JOIN " +
                        "PROCAC.dbo.tblGuardiasCabecera ON PROCAC.dbo.tblGuardias.idGuardiasCabecera = PROCAC.dbo.tblGuardiasCabecera.idGuardiasCabecera INNER JOIN " +
                        "BradeTor.dbo.FABOGADO ON PROCAC.dbo.tblGuardias.idLetrado = BradeTor.dbo.FABOGADO.CODIGO INNER JOIN " +
                        "PROCAC.dbo.tblGuardiasLetrados ON PROCAC.dbo.tblGuardias.idLetrado = PROCAC.dbo.tblGuardiasLetrados.idLetrado AND PROCAC.dbo.tblGuardias.strPartidoCyrobex = PROCAC.dbo.tblGuardiasLetrados.strPartidoCyrobex " +
"WHERE(PROCAC.dbo.tblGuardias.strAnoMes = '" + amesss.Replace("'", "''") + "') AND(PROCAC.dbo.tblGuardias.strPartidoCyrobex = '" + particac.Replace("'", "''") + "')";

            string orderby = " ORDER BY PROCAC.dbo.tblGuardias.intSecuencia ";
            // Index 1 ("Descente") sorts by descending sequence; index 0 and no selection keep
            // ascending order.
            if (radioGroupLaLinea.SelectedIndex > 0)
            {
                orderby = " ORDER BY PROCAC.dbo.tblGuardias.intSecuencia desc";
            }
            DataSet ds = sql.CreateDataSet(sql1+orderby);
            // Nothing is printed when the month has no matching duties.
            if (ds.Tables[0].Rows.Count == 0) return;

            string dd;
            // The first day of the month is built and parsed with the current culture only to get
            // the month name for the heading.
            dd = "01/" + amess.ToString().PadLeft(2, '0') + "/" + auno;
            DateTime fecha = DateTime.Parse(dd);
            string mesess = fecha.ToString("MMMM");

            ListasGuardias listasg = new ListasGuardias();
            listasg.DataSource = ds;

            // The report labels are bound to columns of ds, so each shows the matching field of
            // the dataset's rows.
            listasg.lblFecha.DataBindings.Add("Text", listasg.DataSource, "Fecha", "{0:d}");
            listasg.lblNcoleg.DataBindings.Add("Text", listasg.DataSource, "idLetrado");
            listasg.lblNomColeg.DataBindings.Add("Text", listasg.DataSource, "NOMBRE");
            listasg.lblSecuencia.DataBindings.Add("Text", listasg.DataSource, "intSecuencia");
            listasg.lblObs.DataBindings.Add("Text", listasg.DataSource, "strTelefono");
            listasg.lblTelefono.DataBindings.Add("Text", listasg.DataSource, "strMovil");
            listasg.LblDeleg.Text = "GUARDIAS DEL MES DE " + mesess.ToUpper() + " DE " + auno;
            // The district name comes from the first row, since the WHERE clause gives every row
            // the same district.
            listasg.LblLinea2.Text = "PARTIDO DE " + ds.Tables[0].Rows[0]["strNombre"];
            // The document is generated before the print dialog opens, so the bindings and heading
            // texts above must be set first.
            listasg.CreateDocument();
            ReportPrintTool imp = new ReportPrintTool(listasg, false);
            imp.PrintDialog();

        }


    }
}
