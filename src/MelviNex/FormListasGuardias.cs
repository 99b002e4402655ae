/*
 * Loads a month's guard roster for one court district into the upper grid and the assistance
 * records of the selected guard into the lower grid, reading both through ConnAbog queries.
 * rellenabuscar is the central step: Buscar runs it, and so does adding a guard. It fills the
 * public fields and hidden labels that the add-guard dialog later reads. Edits in the upper grid
 * pass through gridView1_CellValueChanging, gridView1_ValidatingEditor and
 * gridView1_CellValueChanged, in that order; the last two use the old value the first one stored.
 * Edits in the lower grid are written back to the database one cell at a time. Imprimir builds a
 * printed report from its own query.
 */
using System;
using DevExpress.XtraEditors;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.XtraPrinting;
using DevExpress.XtraReports.UI;
using System.Data;
using System.Windows.Forms;

namespace MelviNex
{
    public partial class FormListasGuardias : XtraForm
    {
        /// <summary>
        /// dnideleg and deleg go into hidden labels; BtnImprimir prints LblDelege's text in the
        /// report heading "DELEGACION DE ...".
        /// </summary>
        public FormListasGuardias(string dnideleg,string deleg)
        {
            InitializeComponent();
            lblDni.Text = dnideleg;
            LblDelege.Text = deleg;
        }

        /// <summary>
        /// Partido code of the row found by the last search or print; simpleButton1_Click passes it
        /// to FormAltaGuardia.
        /// </summary>
        public string particac;
        /// <summary>
        /// gridView1_InitNewRow switches this to "S"; gridView1_CellValueChanged writes to the
        /// database only while it is "N".
        /// </summary>
        public string Nuevo = "N";
        /// <summary>
        /// idGuardias of the guard row last loaded or clicked. An empty string means no guard is
        /// selected, and simpleButton2_Click then does nothing.
        /// </summary>
        public string idguardias = "";
        /// <summary>
        /// blnPagaGuardia of the chosen partido, read during the search and passed on to
        /// FormAltaGuardia.
        /// </summary>
        public bool paga;

        private void BtnBuscar_Click(object sender, EventArgs e)
        {
            rellenabuscar();
        }
        /// <summary>
        /// Builds the year-month key and looks up the partido. It then loads its guards, resets the
        /// selection state from the first row and binds the result to the upper grid.
        /// </summary>
        private void rellenabuscar()
        {
            // Month index 2 (March) with year "2024" gives "202403". Index 10 gives "202411". With
            // no month chosen the index is -1, so mes is 0 and the key becomes "202400".
            string año = comboBoxEditAno.Text;
            int mes = comboBoxEditMes.SelectedIndex + 1;
            string añomes;
            if (mes.ToString().Length == 1)
            {
                añomes = año + "0" + mes.ToString();
            }
            else
            {
                añomes = año + mes.ToString();
            }
            ConnAbog DS = new ConnAbog();

            string sql = "SELECT [idPartidosCyrobex],[strPartidoCyrobex],[blnPagaGuardia] FROM [PROCAC].[dbo].[tblPartidosCyrobex] where  [strPartidoCyrobex]='" + Convert.ToString(gridLookUpEditPartido.EditValue) + "'";
            DataSet DataSet = DS.CreateDataSet(sql);
            // If the lookup value matches no partido, the method returns and the grid keeps
            // whatever it showed before.
            if (DataSet.Tables[0].Rows.Count == 0) return;

            paga = Convert.ToBoolean(DataSet.Tables[0].Rows[0]["blnPagaGuardia"]);

            particac = DataSet.Tables[0].Rows[0]["strPartidoCyrobex"].ToString();
            // The SELECT below joins the lawyer table with INNER JOIN, so guards whose idLetrado
            // has no lawyer record are left out. Phone, mobile and substitute name use outer joins
            // and may come back null.
            string donde = " PROCAC.dbo.tblGuardias.strPartidoCyrobex ='" + particac + "' and strAnoMes='" + añomes + "' ";
            string is2 = "SELECT tblGuardias.idGuardias, tblGuardias.strPartidoCyrobex, tblGuardias.strAnoMes, CONVERT(varchar, tblGuardias.dtmFecha, 103) AS fecha, tblGuardias.idLetrado, tblGuardias.intSecuencia, tblGuardias.intLetradoSustituido, tblGuardias.intContadorAsistencias, tblGuardias.idGuardiasCabecera, tblGuardias.idPartidos, BradeTor.dbo.FABOGADO.NOMBRE, FAbogado1.NOMBRE AS NOMBRESUSTITUTO, dtmFechaLiquidacion as Fecha_Presentado,  tblGuardiasLetrados.strMovil, tblGuardiasLetrados.strTelefono FROM PROCAC.dbo.tblGuardias INNER JOIN BradeTor.dbo.FABOGADO ON tblGuardias.idLetrado = BradeTor.dbo.FABOGADO.CODIGO LEFT JOIN  PROCAC.dbo.tblGuardiasLetrados ON tblGuardias.idLetrado = tblGuardiasLetrados.idLetrado AND tblGuardias.strPartidoCyrobex = tblGuardiasLetrados.strPartidoCyrobex LEFT OUTER JOIN  BradeTor.dbo.FABOGADO AS FAbogado1 ON tblGuardias.intLetradoSustituido = FAbogado1.CODIGO    WHERE " + donde + " Order by FECHA,tblGuardias.idguardias";

            DataSet dsBuscaGuardias = DS.CreateDataSet(is2);
            // For the partido code "14PG" the query result is replaced by listaLaLinea's data set,
            // which has a Lugar column used in the filters below.
            if (gridLookUpEditPartido.EditValue.ToString() == "14PG")
            {
                dsBuscaGuardias = DS.listaLaLinea(año, mes.ToString());
                // Index 1 keeps places 'P' and 'F', and index 0 keeps 'J'. With no radio item
                // chosen (-1), no filter is set. The grid binds to the table's DefaultView, so the
                // filter takes effect.
                if (radioGroupLaLinea.SelectedIndex == 1)
                {
                    dsBuscaGuardias.Tables[0].DefaultView.RowFilter = "Lugar='P' or Lugar='F'";
                }
                if (radioGroupLaLinea.SelectedIndex == 0)
                {
                    dsBuscaGuardias.Tables[0].DefaultView.RowFilter = "Lugar='J'";
                }
                
                DevExpress.XtraGrid.Columns.GridColumn Mycolumn = gridViewG.Columns["Lugar"];

                // Columns["Lugar"] finds nothing on the first such search, so the column is added
                // once. Later searches find it and skip the add.
                if (!gridViewG.Columns.Contains(Mycolumn))
                {
                    gridViewG.Columns.Add(new DevExpress.XtraGrid.Columns.GridColumn()
                    {
                        Caption = "Lugar",
                        FieldName = "Lugar",
                        Visible = true
                    });
                }
            }
            // These values are cleared first, so an empty result leaves them blank rather than
            // holding the previous search's values.
            idguardias = "";
            lblcolidcabecera.Text = "";
            lblidpartido.Text = "";
            gridControlAsis.DataSource = null;
            try
            {
                // On an empty result, Rows[0] throws and the catch leaves the three values empty.
                // The header id and partido id here are what FormAltaGuardia receives.
                lblcolidcabecera.Text = dsBuscaGuardias.Tables[0].Rows[0]["idGuardiasCabecera"].ToString();
                lblidpartido.Text = dsBuscaGuardias.Tables[0].Rows[0]["idPartidos"].ToString();
                idguardias = dsBuscaGuardias.Tables[0].Rows[0]["idGuardias"].ToString();
            }
            catch (System.Exception)
            {
               
            }

            gridControl1.DataSource = dsBuscaGuardias.Tables[0];
        }
       
        /// <summary>
        /// Fills the year list and the partido lookup. Search, print and add all read their choices
        /// from these controls.
        /// </summary>
        private void FormListasGuardias_Load(object sender, EventArgs e)
        {
            ConnAbog DS = new ConnAbog();
            int AnoAnt = DateTime.Now.Year + 1;

            // Years run from next year down to 2022. In 2025 the list is 2026, 2025, 2024, 2023,
            // 2022.
            for (var i = AnoAnt; i > 2021; i--)
            {
                comboBoxEditAno.Properties.Items.Add(i);
            }

            string sql;
            DataSet dependencias;

            // Only partidos with blnSedeGeneraLista=1 appear. The lookup shows strNombre, but its
            // EditValue is strPartidoCyrobex, the code the queries and the "14PG" check compare
            // against.
            sql = "SELECT [strPartidoCyrobex],[strNombre] FROM [PROCAC].[dbo].[tblPartidosCyrobex] where  blnSedeGeneraLista=1 order by strNombre";
            dependencias = DS.CreateDataSet(sql);
            gridLookUpEditPartido.Properties.DataSource = dependencias.Tables[0];
            gridLookUpEditPartido.Properties.DisplayMember = "strNombre";
            gridLookUpEditPartido.Properties.ValueMember = "strPartidoCyrobex";

        }


        /// <summary>
        /// Only edits to the Letrado column are checked. The new value must be a whole number that
        /// appears as idLetrado in tblGuardiasLetrados for the row's partido.
        /// </summary>
        private void gridView1_ValidatingEditor(object sender, DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs e)
        {
            ConnAbog DS = new ConnAbog();
            DevExpress.XtraGrid.Views.Grid.GridView dataRowView = sender as DevExpress.XtraGrid.Views.Grid.GridView;
            var View = sender as DevExpress.XtraGrid.Views.Grid.GridView;
            if (View.FocusedColumn != colidLetrado) return;
           
            // The editor is closed and the row committed first; the lookup below runs only when
            // UpdateCurrentRow succeeds.
            View.CloseEditor();
           
            int idGuardia;
            string partidostr = gridViewG.GetRowCellValue(gridViewG.FocusedRowHandle, colstrPartidoCyrobex).ToString();

            if (gridViewG.IsNewItemRow(View.FocusedRowHandle))
            {

                idGuardia = int.Parse(gridViewG.GetRowCellValue(gridViewG.FocusedRowHandle, colidGuardias).ToString());

            }
            
            if (View.UpdateCurrentRow())
            {

                int idLetradoValor;
                bool encontrado = false;
                // Non-numeric input fails TryParse, leaves encontrado false and is rejected with
                // the message below. If UpdateCurrentRow fails, e.Valid is left as the grid set
                // it.
                if (int.TryParse(Convert.ToString(e.Value), out idLetradoValor))
                {
                    string sql1 = "SELECT PROCAC.dbo.tblGuardiasLetrados.idGuardiasLetrados, PROCAC.dbo.tblGuardiasLetrados.strPartidoCyrobex, PROCAC.dbo.tblGuardiasLetrados.intSecuencia,  PROCAC.dbo.tblGuardiasLetrados.idLetrado, BradeTor.dbo.FABOGADO.NOMBRE FROM PROCAC.dbo.tblGuardiasLetrados INNER JOIN BradeTor.dbo.FABOGADO ON PROCAC.dbo.tblGuardiasLetrados.idLetrado = BradeTor.dbo.FABOGADO.CODIGO where idLetrado=" + idLetradoValor + " and strPartidoCyrobex='" + partidostr.Replace("'", "''") + "'";
                    DataSet dependencia = DS.CreateDataSet(sql1);
                    encontrado = dependencia.Tables[0].Rows.Count > 0;
                }
                if (encontrado)
                {
                    e.Valid = true;
                }
                else
                {
                    e.Valid = false;
                    e.ErrorText = "El Letrado no Pertenece a la Lista";
                }

            }
           
        }

        /// <summary>
        /// Writes a single edited cell of an existing guard back to tblGuardias. The column is
        /// identified by its designer caption: Letrado, Fecha or Secuencia.
        /// </summary>
        private void gridView1_CellValueChanged(object sender, DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs e)
        {
            ConnAbog DS = new ConnAbog();
            DevExpress.XtraGrid.Views.Grid.GridView dataRowView = sender as DevExpress.XtraGrid.Views.Grid.GridView; 
            var View = sender as DevExpress.XtraGrid.Views.Grid.GridView;
            View.CloseEditor();
            string sql = "";
            string columna = e.Column.ToString();

            int idGuardia;

            if (Nuevo == "N")
            {
                //para modificar registros
                if (columna == "Letrado")
                {
                    // The UPDATE assumes gridView1_ValidatingEditor already accepted a numeric
                    // lawyer code, and that lblold holds the previous code saved by
                    // gridView1_CellValueChanging.
                    idGuardia = int.Parse(dataRowView.GetRowCellValue(gridViewG.FocusedRowHandle, colidGuardias).ToString());
                    if (View.UpdateCurrentRow())
                    {
                        // Changing the lawyer from 120 to 345 stores idLetrado=345 and
                        // intLetradoSustituido=120. The grid cells below are then set to match,
                        // with both names looked up through buscarncoleg.
                        sql = "UPDATE PROCAC.dbo.tblGuardias set idLetrado=" + int.Parse(Convert.ToString(e.Value)) + ",intLetradoSustituido=" + int.Parse(lblold.Text) + " WHERE idGuardias=" + idGuardia + "";
                        DS.ExecSql(sql);
                    }
                    gridViewG.SetRowCellValue(gridViewG.FocusedRowHandle, "intLetradoSustituido", lblold.Text);
                    gridViewG.RefreshRow(gridViewG.FocusedRowHandle);

                    string ncoleg1 = DS.buscarncoleg(int.Parse(e.Value.ToString()));
                    gridViewG.SetRowCellValue(gridViewG.FocusedRowHandle, "NOMBRE", ncoleg1);
                    string ncoleg2 = DS.buscarncoleg(int.Parse(lblold.Text.ToString()));
                    gridViewG.SetRowCellValue(gridViewG.FocusedRowHandle, "intLetradoSustituido", lblold.Text);
                    gridViewG.SetRowCellValue(gridViewG.FocusedRowHandle, "NOMBRESUSTITUTO", ncoleg2);
                    gridViewG.RefreshRow(gridViewG.FocusedRowHandle);



                }
                if (columna == "Fecha")
                {
                    idGuardia = int.Parse(gridViewG.GetRowCellValue(gridViewG.FocusedRowHandle, colidGuardias).ToString());
                    if (View.UpdateCurrentRow())
                    {
                        // Style 103 reads the text as dd/mm/yyyy, so "05/03/2024" is stored as 5
                        // March 2024.
                        sql = "UPDATE PROCAC.dbo.tblGuardias set dtmFecha=CONVERT(datetime, '" + Convert.ToString(e.Value).Replace("'", "''") + "', 103) WHERE idGuardias=" + idGuardia + "";
                        DS.ExecSql(sql);
                    }

                    gridViewG.RefreshRow(gridViewG.FocusedRowHandle);

                }
                if (columna == "Secuencia")
                {
                    idGuardia = int.Parse(gridViewG.GetRowCellValue(gridViewG.FocusedRowHandle, colidGuardias).ToString());
                    if (View.UpdateCurrentRow())
                    {
                        sql = "UPDATE PROCAC.dbo.tblGuardias set intSecuencia=" + int.Parse(Convert.ToString(e.Value)) + " WHERE idGuardias=" + idGuardia + "";
                        DS.ExecSql(sql);
                    }

                    gridViewG.RefreshRow(gridViewG.FocusedRowHandle);

                }

            }
            else
            {

                // In new-row mode nothing is saved; only the displayed name follows the typed
                // lawyer code.
                if (columna == "Letrado")
                {
                    string ncoleg1 = DS.buscarncoleg(int.Parse(e.Value.ToString()));
                    gridViewG.SetRowCellValue(gridViewG.FocusedRowHandle, "NOMBRE", ncoleg1);
                }

            }
            
        }

        /// <summary>
        /// Runs before the value changes and keeps the editor's previous value in the hidden lblold
        /// for the substitute-lawyer update. If there is no active editor or the old value is null,
        /// the exception is swallowed and lblold keeps its earlier text.
        /// </summary>
        private void gridView1_CellValueChanging(object sender, DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs e)
        {
            try
            {
                DevExpress.XtraGrid.Views.Grid.GridView dataRowView = sender as DevExpress.XtraGrid.Views.Grid.GridView;
                lblold.Text = dataRowView.ActiveEditor.OldEditValue.ToString();
            }
            catch (System.Exception)
            {
                              
            }

        }

        /// <summary>
        /// Marks the form as adding, then presets the partido code, a zero-padded year-month such
        /// as "202403", and today's date on the new row.
        /// </summary>
        private void gridView1_InitNewRow(object sender, DevExpress.XtraGrid.Views.Grid.InitNewRowEventArgs e)
        {
            DevExpress.XtraGrid.Views.Grid.GridView View = sender as DevExpress.XtraGrid.Views.Grid.GridView;

            Nuevo = "S";
            string año = comboBoxEditAno.Text;
            int mes = comboBoxEditMes.SelectedIndex + 1;
            string añomes = año + mes.ToString().PadLeft(2, Convert.ToChar("0"));

            ConnAbog DS = new ConnAbog();

            string sql = "SELECT [idPartidosCyrobex],[strPartidoCyrobex] FROM [PROCAC].[dbo].[tblPartidosCyrobex] where  [strPartidoCyrobex]='" + gridLookUpEditPartido.EditValue.ToString() + "'";
            DataSet DataSet = DS.CreateDataSet(sql);

            string partido = DataSet.Tables[0].Rows[0]["strPartidoCyrobex"].ToString();
            View.SetRowCellValue(e.RowHandle, View.Columns["strPartidoCyrobex"], partido);
            View.SetRowCellValue(e.RowHandle, View.Columns["Aniomes"], añomes);
            View.SetRowCellValue(e.RowHandle, View.Columns["Fecha"], DateTime.Now.ToShortDateString());
        }

        
        /// <summary>
        /// Opens FormAltaGuardia modally with the partido, header id, partido id, year-month and
        /// pay flag from the last search, then searches again to show the result. Buscar must run
        /// first for those values to belong to the chosen partido. Any exception is swallowed.
        /// </summary>
        private void simpleButton1_Click(object sender, EventArgs e)
        {
            try
            {


                string año = comboBoxEditAno.Text;
                int mes = comboBoxEditMes.SelectedIndex + 1;
                string añomes = año + mes.ToString().PadLeft(2, Convert.ToChar("0"));

                FormAltaGuardia payForm = new FormAltaGuardia();
                payForm.idpartidostr = particac;
                payForm.idguadiascabecera= lblcolidcabecera.Text;
                payForm.idpartido= lblidpartido.Text;
                payForm.aniomes = añomes;
                payForm.paga = paga;

                payForm.ShowDialog();
                rellenabuscar();
            }
            catch (System.Exception)
            {

            }
          
           

        }

        /// <summary>
        /// Remembers the clicked guard's id and loads its assistance records into the lower grid,
        /// sorted by first surname. gridViewG_SelectionChanged does the same when the selection
        /// moves.
        /// </summary>
        private void gridViewG_RowClick(object sender, RowClickEventArgs e)
        {
            ConnAbog DS = new ConnAbog();
            var View = sender as DevExpress.XtraGrid.Views.Grid.GridView;
            string idSeleccionado = View.GetFocusedRowCellValue("idGuardias").ToString();
            string sql;
            idguardias = idSeleccionado.ToString();
            DataSet DataSet; 
            sql = "SELECT idGuardiasAsistencias,[idGuardias],[strApellido1],[strApellido2],[strNombre],[strEspecialidad],[strSexo],[strLugar],[strTDNI],[strDNI],[strObservaciones] FROM [PROCAC].[dbo].[tblGuardiasAsistencias] WHERE idGuardias = " + idSeleccionado +" order by strApellido1";
            DataSet = DS.CreateDataSet(sql);
            gridControlAsis.DataSource = DataSet.Tables[0];
        }

        private void gridViewG_SelectionChanged(object sender, DevExpress.Data.SelectionChangedEventArgs e)
        {
            ConnAbog DS = new ConnAbog();
            var View = sender as DevExpress.XtraGrid.Views.Grid.GridView;
            string idSeleccionado = View.GetFocusedRowCellValue("idGuardias").ToString();
            string sql;
            idguardias = idSeleccionado.ToString();
            DataSet DataSet;
            sql = "SELECT idGuardiasAsistencias,[idGuardias],[strApellido1],[strApellido2],[strNombre],[strEspecialidad],[strSexo],[strLugar],[strTDNI],[strDNI],[strObservaciones] FROM [PROCAC].[dbo].[tblGuardiasAsistencias] WHERE idGuardias = " + idSeleccionado + " order by strApellido1";
            DataSet = DS.CreateDataSet(sql);
            gridControlAsis.DataSource = DataSet.Tables[0];
        }

        /// <summary>
        /// Delete removes the focused row of the focused view from the bound table; this handler
        /// runs no SQL. gridControlAsis_PreviewKeyDown does the same for the lower grid.
        /// </summary>
        private void gridControl1_PreviewKeyDown(object sender, PreviewKeyDownEventArgs e)
        {
            DevExpress.XtraGrid.GridControl control = (DevExpress.XtraGrid.GridControl)sender;
            GridView view = (GridView)control.FocusedView;

            if (e.KeyCode == System.Windows.Forms.Keys.Delete)
                view.DeleteRow(view.FocusedRowHandle);
        }
        private void gridControlAsis_PreviewKeyDown(object sender, PreviewKeyDownEventArgs e)
        {
            DevExpress.XtraGrid.GridControl control = (DevExpress.XtraGrid.GridControl)sender;
            GridView view = (GridView)control.FocusedView;

            if (e.KeyCode == System.Windows.Forms.Keys.Delete)
                view.DeleteRow(view.FocusedRowHandle);
        }

        /// <summary>
        /// Works only after a guard has been loaded or clicked. After FormAltaAsist closes, the
        /// lower grid is requeried for the same guard so new records appear.
        /// </summary>
        private void simpleButton2_Click(object sender, EventArgs e)
        {
            
            FormAltaAsist payForm = new FormAltaAsist();
            
            ConnAbog DS = new ConnAbog();
            if (idguardias.ToString().Length > 0)
            {
                payForm.idguardia = idguardias;


                payForm.ShowDialog();
                string sql;
                sql = "SELECT idGuardiasAsistencias,[idGuardias],[strApellido1],[strApellido2],[strNombre],[strEspecialidad],[strSexo],[strLugar],[strTDNI],[strDNI],[strObservaciones] FROM [PROCAC].[dbo].[tblGuardiasAsistencias] WHERE idGuardias = " + idguardias + " order by strApellido1";
                DataSet DataSet;
                DataSet = DS.CreateDataSet(sql);
                gridControlAsis.DataSource = DataSet.Tables[0];
            }
        }

        /// <summary>
        /// Saves one edited assistance cell straight to tblGuardiasAsistencias, keyed by the row's
        /// idGuardiasAsistencias. Any failure is shown in a message box.
        /// </summary>
        private void gridViewAsis_CellValueChanged(object sender, DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs e)
        {
            ConnAbog DS = new ConnAbog();
            DevExpress.XtraGrid.Views.Grid.GridView dataRowView = sender as DevExpress.XtraGrid.Views.Grid.GridView;
            var View = sender as DevExpress.XtraGrid.Views.Grid.GridView;

            View.CloseEditor();
            string sql = "";
            string columna;
            string columna1 = e.Column.ToString();

            // Every whitespace run is stripped from the column text, so a caption such as "str
            // Nombre" becomes "strNombre", the column name written into the UPDATE.
            System.Text.RegularExpressions.Regex rgx = new System.Text.RegularExpressions.Regex("" + @"\s+" + "");
            columna= rgx.Replace(columna1, string.Empty);

            try
            {
                if (columna.Length > 0)
                {

                    int idAsistencia = int.Parse(gridViewAsis.GetRowCellValue(gridViewAsis.FocusedRowHandle, "idGuardiasAsistencias").ToString());

                    sql = "UPDATE PROCAC.dbo.tblGuardiasAsistencias set " + columna + "='" + Convert.ToString(e.Value).Replace("'", "''") + "' WHERE idGuardiasAsistencias=" + idAsistencia + "";
                    DS.ExecSql(sql);

                    gridViewAsis.SetRowCellValue(gridViewAsis.FocusedRowHandle, columna, e.Value);
                    gridViewAsis.RefreshRow(gridViewAsis.FocusedRowHandle);
                }

            }
            catch (System.Exception ex)
            {
                MessageBox.Show(ex.Message, "ERROR", MessageBoxButtons.OK);
            }
        }


        /// <summary>
        /// Builds and prints the guard list for the chosen month and partido. Unlike the grid
        /// query, every join is INNER, so only guards with a lawyer, a header and a
        /// tblGuardiasLetrados entry are printed.
        /// </summary>
        private void BtnImprimir_Click(object sender, EventArgs e)
        {
            ConnAbog DS = new ConnAbog();
            string año = comboBoxEditAno.Text;
            int mes = comboBoxEditMes.SelectedIndex + 1;
            string añomes = año + mes.ToString().PadLeft(2, Convert.ToChar("0"));

            string sql = "SELECT [idPartidosCyrobex],[strPartidoCyrobex],[blnPagaGuardia] FROM [PROCAC].[dbo].[tblPartidosCyrobex] where  [strPartidoCyrobex]='" + Convert.ToString(gridLookUpEditPartido.EditValue) + "'";
            DataSet DataSet = DS.CreateDataSet(sql);
            if (DataSet.Tables[0].Rows.Count == 0) return;

            paga = Convert.ToBoolean(DataSet.Tables[0].Rows[0]["blnPagaGuardia"]);

            particac = DataSet.Tables[0].Rows[0]["strPartidoCyrobex"].ToString();

            string sql1 = @"SELECT PROCAC.dbo.tblGuardias.idGuardias, PROCAC.dbo.tblGuardias.strPartidoCyrobex, PROCAC.dbo.tblGuardias.strAnoMes, CONVERT(varchar,PROCAC.dbo.tblGuardias.dtmFecha,103) as Fecha, PROCAC.dbo.tblGuardias.idLetrado, 
                         PROCAC.dbo.tblGuardias.intSecuencia, PROCAC.dbo.tblPartidosCyrobex.strNombre, PROCAC.dbo.tblGuardiasCabecera.blnPublicado, BradeTor.dbo.FABOGADO.NOMBRE, PROCAC.dbo.tblGuardiasLetrados.strTelefono, 
                         PROCAC.dbo.tblGuardiasLetrados.strMovil
FROM            PROCAC.dbo.tblGuardias INNER JOIN
                         PROCAC.dbo.tblPartidosCyrobex ON PROCAC.dbo.tblGuardias.strPartidoCyrobex = PROCAC.dbo.tblPartidosCyrobex.strPartidoCyrobex INNER JOIN
                         PROCAC.dbo.tblGuardiasCabecera ON PROCAC.dbo.tblGuardias.idGuardiasCabecera = PROCAC.dbo.tblGuardiasCabecera.idGuardiasCabecera INNER JOIN
                         BradeTor.dbo.FABOGADO ON PROCAC.dbo.tblGuardias.idLetrado = BradeTor.dbo.FABOGADO.CODIGO INNER JOIN
                         PROCAC.dbo.tblGuardiasLetrados ON PROCAC.dbo.tblGuardias.idLetrado = PROCAC.dbo.tblGuardiasLetrados.idLetrado AND PROCAC.dbo.tblGuardias.strPartidoCyrobex = PROCAC.dbo.tblGuardiasLetrados.strPartidoCyrobex
WHERE(PROCAC.dbo.tblGuardias.strAnoMes = '" + añomes + "') AND(PROCAC.dbo.tblGuardias.strPartidoCyrobex = '"+ particac + "') ";

            string orden = "ORDER BY PROCAC.dbo.tblGuardias.dtmfecha, PROCAC.dbo.tblGuardias.idGuardias ";
            // Selecting a radio item beyond the first ("Descendente") sorts by idGuardias
            // descending instead of by date. With no query rows, nothing is printed.
            if (radioGroupLaLinea.SelectedIndex > 0)
            {
                orden = "ORDER BY PROCAC.dbo.tblGuardias.idGuardias desc";
            }
            DataSet dsBuscaGuardias = DS.CreateDataSet(sql1+orden);
            if (dsBuscaGuardias.Tables[0].Rows.Count == 0) return;
            // Month 3 of 2024 gives "01/03/2024". It is parsed and named under the current
            // culture, so the month name in the heading follows that culture's date order and
            // language.
            string fecha = "01/" + mes.ToString().PadLeft(2, '0') + "/" + año;
            DateTime parsedDate = DateTime.Parse(fecha);

            string mesexacto = parsedDate.ToString("MMMM");

            ListasGuardias Informe = new ListasGuardias();

            Informe.DataSource = dsBuscaGuardias;
            Informe.lblFecha.DataBindings.Add("Text", Informe.DataSource, "Fecha","{0:d}" );
            // The report's lblObs shows strTelefono and lblTelefono shows strMovil. The partido
            // name in the heading comes from the first printed row.
            Informe.lblNcoleg.DataBindings.Add("Text", Informe.DataSource, "idLetrado");
            Informe.lblNomColeg.DataBindings.Add("Text", Informe.DataSource, "NOMBRE");
            Informe.lblSecuencia.DataBindings.Add("Text", Informe.DataSource, "intSecuencia");
            Informe.lblObs.DataBindings.Add("Text", Informe.DataSource, "strTelefono");
            Informe.lblTelefono.DataBindings.Add("Text", Informe.DataSource, "strMovil");
            Informe.LblDeleg.Text = "GUARDIAS DEL MES DE " + mesexacto.ToString().ToUpper()  + " DE "+ año.ToString();
            Informe.lblLinea1.Text = "DELEGACION DE " + LblDelege.Text;
            Informe.LblLinea2.Text = "PARTIDO DE " + dsBuscaGuardias.Tables[0].Rows[0]["strNombre"];
            Informe.CreateDocument();
            ReportPrintTool printTool = new ReportPrintTool(Informe, false);
            // Opens the printer dialog for the generated document rather than printing straight
            // away.
            printTool.PrintDialog();

        }
        /// <summary>
        /// Wired to the partido lookup's EditValueChanged; choosing a partido loads nothing until
        /// Buscar is pressed.
        /// </summary>
        private void gridLookUpEditPartido_EditValueChanged(object sender, EventArgs e)
        {
        }
    }
}
