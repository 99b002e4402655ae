/*
 * Lists legal designation records for one delegation and turns the selected records' stored
 * documents into a single PDF in a viewer. The constructor puts the delegation code and identifier
 * into hidden labels, and the Load handler turns the label into the search key delegbuscar. The
 * Buscar click builds a SQL query from the date range, the Penal/Civil choice and that key, then
 * binds the result to the grid. Both print buttons pass a document-kind keyword to impresion.
 * impresion reads the REGISTRO value of each checked row, fetches file entries through the
 * Delegaciones web service, has the service join them, and opens the bytes in VisorPDF2.
 */
using System;
using System.Collections;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using System.Collections.Generic;
using MelviNex.WsDelegacionesCs;
namespace MelviNex
{
    
public class FormDesigna : DevExpress.XtraEditors.XtraForm
    {
        public string dnideleg;
        /// <summary>
        /// Set in FormDesigna_Load and read by BtnBuscar_Click, so it is null until the form has
        /// loaded.
        /// </summary>
        public string delegbuscar;
        DevExpress.XtraEditors.PanelControl panelControl1;
        DevExpress.XtraEditors.PanelControl panelControlGrid;
        DevExpress.XtraEditors.PanelControl panelControlSup;
        DevExpress.XtraEditors.DateEdit dateEditIni;
        private DevExpress.XtraEditors.LabelControl labelControl2;
        private DevExpress.XtraEditors.LabelControl labelControl1;
        private DevExpress.XtraEditors.DateEdit dateEditFin;
        private DevExpress.XtraEditors.RadioGroup radioGroup1;
        private DevExpress.XtraEditors.SimpleButton BtnBuscar;
        DevExpress.XtraGrid.GridControl gridControl1;
        DevExpress.XtraGrid.Views.Grid.GridView gridView1;
        DevExpress.XtraEditors.SimpleButton BtnPrintEj;
        DevExpress.XtraGrid.Columns.GridColumn colCLAVEUNICA;
        DevExpress.XtraGrid.Columns.GridColumn colNUMERO;
        DevExpress.XtraGrid.Columns.GridColumn colFECHA;
        DevExpress.XtraGrid.Columns.GridColumn colPARTIDO;
        DevExpress.XtraGrid.Columns.GridColumn colMATERIA;
        DevExpress.XtraGrid.Columns.GridColumn colNOMBRETRIBUNAL;
        DevExpress.XtraGrid.Columns.GridColumn colNUMEROPROC;
        DevExpress.XtraGrid.Columns.GridColumn colLETRADO1;
        DevExpress.XtraGrid.Columns.GridColumn colCODIGOPROC;
        DevExpress.XtraGrid.Columns.GridColumn colPROCEDIMIE;
        DevExpress.XtraGrid.Columns.GridColumn colDEFENDIDO;
        DevExpress.XtraGrid.Columns.GridColumn colREGISTRO;
        DevExpress.XtraGrid.Columns.GridColumn colSITUACION;
        DevExpress.XtraGrid.Columns.GridColumn colFECHASITUACION;
        DevExpress.XtraGrid.Columns.GridColumn colFECHADESIGNA;
        DevExpress.XtraGrid.Columns.GridColumn colFECHAEXPORTAJUNTA;
        DevExpress.XtraGrid.Columns.GridColumn colARCHIVADO;
        DevExpress.XtraGrid.Columns.GridColumn colAPROBADO;
        DevExpress.XtraGrid.Columns.GridColumn colFECHAIMPORTACIONJUNTA;
        DevExpress.XtraGrid.Columns.GridColumn colDNI;
        DevExpress.XtraGrid.Columns.GridColumn colRESOLUCION;
       
        DevExpress.XtraGrid.Columns.GridColumn colFECHARESOLUCION;
        private DevExpress.XtraGrid.Columns.GridColumn colnombresitu;
        private DevExpress.XtraGrid.Columns.GridColumn colExpr1;
        private DevExpress.XtraEditors.LabelControl LblDelege;
        private DevExpress.XtraEditors.LabelControl lblDni;
        private DevExpress.XtraEditors.SimpleButton BtnImpLetrado;
        /// <summary>
        /// Field instance. impresion creates and uses its own local Delegaciones instead.
        /// </summary>
        public Delegaciones ws = new Delegaciones();
        private System.ComponentModel.IContainer components = null;
        /// <summary>
        /// Both arguments are kept only as the text of the hidden labels lblDni and LblDelege.
        /// </summary>
        public FormDesigna(string dnideleg,string deleg)
        {
            

            InitializeComponent();
            lblDni.Text = dnideleg;
            LblDelege.Text = deleg;
        }
        /// <summary>
        /// Copies the delegation label into the search key, but code "11" is searched as "1". For
        /// example, "11" gives delegbuscar "1", and "7" stays "7".
        /// </summary>
        private void FormDesigna_Load(object sender, EventArgs e)
        {
            delegbuscar = LblDelege.Text;
            if (LblDelege.Text == "11")
            {
                delegbuscar = "1";
            }
        }

        /// <summary>
        /// Wired to the panel's Paint event in InitializeComponent and does nothing.
        /// </summary>
        private void panelControlSup_Paint(object sender, PaintEventArgs e)
        {

        }
        private void BtnBuscar_Click(object sender, EventArgs e)
        {
            ConnAbog conn = new ConnAbog();
            String civpenal;
            // Index 0 is the "Penal" item. Any other index, including -1 when nothing is selected,
            // searches civil records with "C".
            if (radioGroup1.SelectedIndex == 0)
            {
                civpenal = ("P");
            }
            else
            {
                civpenal = ("C");
            }
            // Doubles single quotes so a quote inside the code stays within the SQL string
            // literal. A null key stays null and is concatenated as an empty string.
            string deleg = delegbuscar?.Replace("'", "''");
            // Date columns are converted with style 103 (dd/mm/yyyy text) so the grid shows them
            // as plain strings. Rows must have FECHASITUACION inside the picked range and match
            // the Penal/Civil flag. Their own PARTIDO or their tribunal's PARTIDO must equal the
            // key. SITUACION must be non-empty, not null, and not 'INS', 'P' or 'F'. The LEFT
            // JOINs keep records with no matching tribunal or situation row; nombresitu is then
            // null. The dates are inserted as the editors' EditValue text, so an empty editor
            // becomes ''.
            string sql1 = @"SELECT " +
              "bradetor3.dbo.FASIGNA.NUMERO, " +
              "convert(nchar(10),bradetor3.dbo.FASIGNA.FECHA,103) as FECHA, " +
              "bradetor3.dbo.FASIGNA.PARTIDO, " +
              "bradetor3.dbo.FASIGNA.MATERIA, " +
              "bradetor3.dbo.FASIGNA.TRIBUNAL as NOMBRETRIBUNAL, " +
              "bradetor3.dbo.FASIGNA.NUMEROPROC as NUMEROPROC, " +
              "bradetor3.dbo.FASIGNA.LETRADO1, " +
              "bradetor3.dbo.FASIGNA.CODIGOPROC, " +
              "bradetor3.dbo.FASIGNA.PROCEDIMIE, " +
              "bradetor3.dbo.FASIGNA.DEFENDIDO, " +
              "bradetor3.dbo.FASIGNA.REGISTRO, " +
              "bradetor3.dbo.FASIGNA.SITUACION, " +
                "convert(nchar(10),bradetor3.dbo.FASIGNA.FECHASITUACION,103) as FECHASITUACION, " +
                "convert(nchar(10),bradetor3.dbo.FASIGNA.FECHADESIGNA,103) as FECHADESIGNA, " +
                "convert(nchar(10),bradetor3.dbo.FASIGNA.FECHAEXPORTAJUNTA,103) as FECHAEXPORTAJUNTA, " +
                "bradetor3.dbo.FASIGNA.ARCHIVADO, " +
                "bradetor3.dbo.FASIGNA.APROBADO, " +
                "convert(nchar(10),bradetor3.dbo.FASIGNA.FECHAIMPORTACIONJUNTA,103) as FECHAIMPORTACIONJUNTA," +
                "bradetor3.dbo.FASIGNA.DEFENDIDONIF as DNI, " +
                "bradetor3.dbo.FASIGNA.RESOLUCION, " +
                         "convert(nchar(10),bradetor3.dbo.FASIGNA.FECHARESOLUCION,103) as FECHARESOLUCION," +
                         "bradetor.dbo.FTURNOSITUACION.NOMBRE as nombresitu,"+
                "bradetor3.dbo.FASIGNA.REGISTRO," +
                "bradetor3.dbo.FASIGNA.CLAVEUNICA " +

                     "FROM bradetor3.dbo.FASIGNA LEFT JOIN bradetor.dbo.FTRIBUNA ON bradetor3.dbo.FASIGNA.TRIBUNAL = bradetor.dbo.FTRIBUNA.CODIGO\r\n" +
                     "LEFT JOIN bradetor.dbo.FTURNOSITUACION ON bradetor3.dbo.FASIGNA.SITUACION = bradetor.dbo.FTURNOSITUACION.CODIGO " +
                     "\r\n" +
                     "where(bradetor3.dbo.FASIGNA.FECHASITUACION Between '" + Convert.ToString(dateEditIni.EditValue) + "' and '" + Convert.ToString(dateEditFin.EditValue) + "') " +
                     " and(bradetor3.dbo.FASIGNA.civilpenal = '" + civpenal + "' " +
                     "and  (bradetor3.dbo.FASIGNA.partido = '" + deleg + "' or bradetor.dbo.FTRIBUNA.PARTIDO = '" + deleg + "') " +
                     " AND(bradetor3.dbo.FASIGNA.SITUACION <> '' " +
                     "and bradetor3.dbo.FASIGNA.SITUACION Is Not Null " +
                     "and bradetor3.dbo.FASIGNA.SITUACION <>'INS') AND (SITUACION <> 'P' and SITUACION <> 'F')) order by defendido";
            DataSet dsa = conn.CreateDataSet(sql1);
            // Grid columns bind by FieldName to the query's aliases, such as DNI and nombresitu.
            gridControl1.DataSource = dsa.Tables[0];
        }

        /// <summary>
        /// "JUZGADO" selects document type "22" in impresion.
        /// </summary>
        private void BtnPrintEj_Click(object sender, EventArgs e)
        {
            impresion("JUZGADO");
        
        }

      

   /// <summary>
   /// The stream must already be at position 0. The viewer is shown without blocking, so this
   /// returns at once.
   /// </summary>
   private void AbrirPdf(System.IO.Stream pdf)
        {
            VisorPDF2 visorPDF2 = new VisorPDF2();
            visorPDF2.visor1.LoadDocument(pdf);
            visorPDF2.Show();
          

        }

        /// <summary>
        /// tipoJUZLET chooses the TipoDocumento filter. The wait form stays up during both steps
        /// and is closed in the finally block, even if the web service throws.
        /// </summary>
        private void impresion(string tipoJUZLET)
        {
            ConnAbog conn = new ConnAbog();
            System.Collections.ArrayList arraynie = new System.Collections.ArrayList();
            int[] row = gridView1.GetSelectedRows();

            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(this, typeof(WaitForm1), true, true, false);
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Comenzando Paso 1: Recopilando NIEs");

            try
            {
                for (int i = 0; i < row.Length; i++)
                {
                    var rowHandle = row[i];
                    // Negative handles are not data rows, so they have no REGISTRO to read. For
                    // example, handles {3, -1, 5} collect two values.
                    if (rowHandle < 0)
                        continue;
                    // Uses the cell's display text, so the value is whatever the grid shows for
                    // REGISTRO.
                    arraynie.Add(gridView1.GetRowCellDisplayText(rowHandle, this.colREGISTRO));
                }

                Delegaciones ws = new Delegaciones();
                DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Comenzando Paso 2: Recopilando PDF");

                List<string> t = new List<string>();
                string x = "0"; // valor por defecto

                // Any keyword other than these two leaves the filter at "0".
                if (tipoJUZLET == "JUZGADO") { x = "22"; }
                if (tipoJUZLET == "LETRADO") { x = "19"; }

               


                foreach (string nie in arraynie)
                {
                    // Sorting by CLAVEUNICA descending adds the newest entries first. Every
                    // non-null FICHERO row is added, not only the newest one.
                    string query = $@"
        SELECT [FICHERO]
        FROM [REGES].[dbo].[RegistroSalidaFicha]
        WHERE EXPNIE = '{nie?.Replace("'", "''")}' AND TipoDocumento = '{x}'
        ORDER BY CLAVEUNICA DESC";

                  

                    // A failed query for one value is written to the console and the loop moves
                    // on. The PDF is built from whatever the other queries returned.
                    try
                    {
                        DataSet dq = ws.CretedatasetWS(query);

                        if (dq != null && dq.Tables.Count > 0)
                        {
                            foreach (DataRow row2 in dq.Tables[0].Rows)
                            {
                                if (row2["FICHERO"] != DBNull.Value && row2["FICHERO"] != null)
                                {
                                    string fichero = row2["FICHERO"].ToString();
                                    
                                    t.Add(fichero);
                                }
                            }
                        }
                    }
                    catch (Exception ex)
                    {
                        // Log de error, continuar con el siguiente NIE
                        Console.WriteLine($"Error al consultar NIE {nie}: {ex.Message}");
                    }
                }

              

                // With no files found, nothing opens and the wait form simply closes.
                if (t.Count > 0)
                {
                    // The web service joins all file entries in list order into one byte array.
                    // That order is the order of the selected rows, then newest-first within each
                    // row.
                    byte[] m = ws.Concatena(t.ToArray());
                    System.IO.MemoryStream output = new System.IO.MemoryStream();
                    output.Write(m, 0, m.Length);
                    // Rewinds after writing, so the viewer reads from the first byte.
                    output.Position = 0;
                    AbrirPdf(output);
                }
            }
            finally
            {
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(false);
            }
        }




        /// <summary>
        /// "LETRADO" selects document type "19" in impresion.
        /// </summary>
        private void BtnImpLetrado_Click(object sender, EventArgs e)
        {
            impresion("LETRADO");
        }


        #region código generado por el Diseñador de Windows Forms

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        protected override void Dispose( bool disposing )
        {
            if( disposing )
            {
                if(components != null)
                {
                    components.Dispose();
                }
            }
            base.Dispose( disposing );
        }
		
	
        /// <summary>
        /// The grid uses checkbox multi-selection, which supplies the rows that impresion reads.
        /// Cells are not editable. The CLAVEUNICA column is never made visible but is still bound.
        /// </summary>
        private void InitializeComponent()
        {
            DevExpress.XtraSplashScreen.SplashScreenManager splashScreenManager1 = new DevExpress.XtraSplashScreen.SplashScreenManager(this, typeof(global::MelviNex.FormSplash), true, true, true);
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(global::MelviNex.FormDesigna));
            this.panelControl1 = new DevExpress.XtraEditors.PanelControl();
            this.panelControlGrid = new DevExpress.XtraEditors.PanelControl();
            this.gridControl1 = new DevExpress.XtraGrid.GridControl();
            this.gridView1 = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.colCLAVEUNICA = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colNUMERO = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colFECHA = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colPARTIDO = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colMATERIA = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colNOMBRETRIBUNAL = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colNUMEROPROC = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colLETRADO1 = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colCODIGOPROC = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colPROCEDIMIE = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colDEFENDIDO = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colREGISTRO = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colSITUACION = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colFECHASITUACION = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colFECHADESIGNA = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colFECHAEXPORTAJUNTA = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colARCHIVADO = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colAPROBADO = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colFECHAIMPORTACIONJUNTA = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colDNI = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colRESOLUCION = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colFECHARESOLUCION = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colnombresitu = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colExpr1 = new DevExpress.XtraGrid.Columns.GridColumn();
            this.panelControlSup = new DevExpress.XtraEditors.PanelControl();
            this.BtnImpLetrado = new DevExpress.XtraEditors.SimpleButton();
            this.LblDelege = new DevExpress.XtraEditors.LabelControl();
            this.lblDni = new DevExpress.XtraEditors.LabelControl();
            this.BtnPrintEj = new DevExpress.XtraEditors.SimpleButton();
            this.radioGroup1 = new DevExpress.XtraEditors.RadioGroup();
            this.BtnBuscar = new DevExpress.XtraEditors.SimpleButton();
            this.dateEditFin = new DevExpress.XtraEditors.DateEdit();
            this.dateEditIni = new DevExpress.XtraEditors.DateEdit();
            this.labelControl2 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl1 = new DevExpress.XtraEditors.LabelControl();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl1)).BeginInit();
            this.panelControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.panelControlGrid)).BeginInit();
            this.panelControlGrid.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.gridControl1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridView1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.panelControlSup)).BeginInit();
            this.panelControlSup.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.radioGroup1.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dateEditFin.Properties.CalendarTimeProperties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dateEditFin.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dateEditIni.Properties.CalendarTimeProperties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dateEditIni.Properties)).BeginInit();
            this.SuspendLayout();
            // 
            // splashScreenManager1
            // 
            splashScreenManager1.ClosingDelay = 500;
            // 
            // panelControl1
            // 
            this.panelControl1.Controls.Add(this.panelControlGrid);
            this.panelControl1.Controls.Add(this.panelControlSup);
            this.panelControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panelControl1.Location = new System.Drawing.Point(0, 0);
            this.panelControl1.Margin = new System.Windows.Forms.Padding(4);
            this.panelControl1.Name = "panelControl1";
            this.panelControl1.Size = new System.Drawing.Size(2070, 856);
            this.panelControl1.TabIndex = 0;
            // 
            // panelControlGrid
            // 
            this.panelControlGrid.Controls.Add(this.gridControl1);
            this.panelControlGrid.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panelControlGrid.Location = new System.Drawing.Point(2, 116);
            this.panelControlGrid.Margin = new System.Windows.Forms.Padding(4);
            this.panelControlGrid.Name = "panelControlGrid";
            this.panelControlGrid.Size = new System.Drawing.Size(2066, 738);
            this.panelControlGrid.TabIndex = 1;
            // 
            // gridControl1
            // 
            this.gridControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.gridControl1.EmbeddedNavigator.Margin = new System.Windows.Forms.Padding(4);
            this.gridControl1.Location = new System.Drawing.Point(2, 2);
            this.gridControl1.MainView = this.gridView1;
            this.gridControl1.Margin = new System.Windows.Forms.Padding(4);
            this.gridControl1.Name = "gridControl1";
            this.gridControl1.Size = new System.Drawing.Size(2062, 734);
            this.gridControl1.TabIndex = 0;
            this.gridControl1.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {
            this.gridView1});
            // 
            // gridView1
            // 
            this.gridView1.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] {
            this.colCLAVEUNICA,
            this.colNUMERO,
            this.colFECHA,
            this.colPARTIDO,
            this.colMATERIA,
            this.colNOMBRETRIBUNAL,
            this.colNUMEROPROC,
            this.colLETRADO1,
            this.colCODIGOPROC,
            this.colPROCEDIMIE,
            this.colDEFENDIDO,
            this.colREGISTRO,
            this.colSITUACION,
            this.colFECHASITUACION,
            this.colFECHADESIGNA,
            this.colFECHAEXPORTAJUNTA,
            this.colARCHIVADO,
            this.colAPROBADO,
            this.colFECHAIMPORTACIONJUNTA,
            this.colDNI,
            this.colRESOLUCION,
            this.colFECHARESOLUCION,
            this.colnombresitu,
            this.colExpr1});
            this.gridView1.DetailHeight = 512;
            this.gridView1.FixedLineWidth = 3;
            this.gridView1.GridControl = this.gridControl1;
            this.gridView1.Name = "gridView1";
            this.gridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.True;
            this.gridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.True;
            this.gridView1.OptionsBehavior.Editable = false;
            this.gridView1.OptionsSelection.CheckBoxSelectorField = "CLAVEUNICA";
            this.gridView1.OptionsSelection.MultiSelect = true;
            this.gridView1.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect;
            this.gridView1.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.False;
            this.gridView1.OptionsView.ColumnAutoWidth = false;
            this.gridView1.OptionsView.ShowGroupPanel = false;
            // 
            // colCLAVEUNICA
            // 
            this.colCLAVEUNICA.FieldName = "CLAVEUNICA";
            this.colCLAVEUNICA.MinWidth = 30;
            this.colCLAVEUNICA.Name = "colCLAVEUNICA";
            this.colCLAVEUNICA.Width = 112;
            // 
            // colNUMERO
            // 
            this.colNUMERO.FieldName = "NUMERO";
            this.colNUMERO.MinWidth = 30;
            this.colNUMERO.Name = "colNUMERO";
            this.colNUMERO.Visible = true;
            this.colNUMERO.VisibleIndex = 1;
            this.colNUMERO.Width = 112;
            // 
            // colFECHA
            // 
            this.colFECHA.FieldName = "FECHA";
            this.colFECHA.MinWidth = 30;
            this.colFECHA.Name = "colFECHA";
            this.colFECHA.Visible = true;
            this.colFECHA.VisibleIndex = 2;
            this.colFECHA.Width = 112;
            // 
            // colPARTIDO
            // 
            this.colPARTIDO.FieldName = "PARTIDO";
            this.colPARTIDO.MinWidth = 30;
            this.colPARTIDO.Name = "colPARTIDO";
            this.colPARTIDO.Visible = true;
            this.colPARTIDO.VisibleIndex = 3;
            this.colPARTIDO.Width = 112;
            // 
            // colMATERIA
            // 
            this.colMATERIA.FieldName = "MATERIA";
            this.colMATERIA.MinWidth = 30;
            this.colMATERIA.Name = "colMATERIA";
            this.colMATERIA.Visible = true;
            this.colMATERIA.VisibleIndex = 4;
            this.colMATERIA.Width = 112;
            // 
            // colNOMBRETRIBUNAL
            // 
            this.colNOMBRETRIBUNAL.FieldName = "NOMBRETRIBUNAL";
            this.colNOMBRETRIBUNAL.MinWidth = 30;
            this.colNOMBRETRIBUNAL.Name = "colNOMBRETRIBUNAL";
            this.colNOMBRETRIBUNAL.Visible = true;
            this.colNOMBRETRIBUNAL.VisibleIndex = 5;
            this.colNOMBRETRIBUNAL.Width = 112;
            // 
            // colNUMEROPROC
            // 
            this.colNUMEROPROC.FieldName = "NUMEROPROC";
            this.colNUMEROPROC.MinWidth = 30;
            this.colNUMEROPROC.Name = "colNUMEROPROC";
            this.colNUMEROPROC.Visible = true;
            this.colNUMEROPROC.VisibleIndex = 6;
            this.colNUMEROPROC.Width = 112;
            // 
            // colLETRADO1
            // 
            this.colLETRADO1.FieldName = "LETRADO1";
            this.colLETRADO1.MinWidth = 30;
            this.colLETRADO1.Name = "colLETRADO1";
            this.colLETRADO1.Visible = true;
            this.colLETRADO1.VisibleIndex = 7;
            this.colLETRADO1.Width = 112;
            // 
            // colCODIGOPROC
            // 
            this.colCODIGOPROC.FieldName = "CODIGOPROC";
            this.colCODIGOPROC.MinWidth = 30;
            this.colCODIGOPROC.Name = "colCODIGOPROC";
            this.colCODIGOPROC.Visible = true;
            this.colCODIGOPROC.VisibleIndex = 8;
            this.colCODIGOPROC.Width = 112;
            // 
            // colPROCEDIMIE
            // 
            this.colPROCEDIMIE.FieldName = "PROCEDIMIE";
            this.colPROCEDIMIE.MinWidth = 30;
            this.colPROCEDIMIE.Name = "colPROCEDIMIE";
            this.colPROCEDIMIE.Visible = true;
            this.colPROCEDIMIE.VisibleIndex = 9;
            this.colPROCEDIMIE.Width = 112;
            // 
            // colDEFENDIDO
            // 
            this.colDEFENDIDO.FieldName = "DEFENDIDO";
            this.colDEFENDIDO.MinWidth = 30;
            this.colDEFENDIDO.Name = "colDEFENDIDO";
            this.colDEFENDIDO.Visible = true;
            this.colDEFENDIDO.VisibleIndex = 10;
            this.colDEFENDIDO.Width = 112;
            // 
            // colREGISTRO
            // 
            this.colREGISTRO.FieldName = "REGISTRO";
            this.colREGISTRO.MinWidth = 30;
            this.colREGISTRO.Name = "colREGISTRO";
            this.colREGISTRO.Visible = true;
            this.colREGISTRO.VisibleIndex = 11;
            this.colREGISTRO.Width = 112;
            // 
            // colSITUACION
            // 
            this.colSITUACION.FieldName = "SITUACION";
            this.colSITUACION.MinWidth = 30;
            this.colSITUACION.Name = "colSITUACION";
            this.colSITUACION.Visible = true;
            this.colSITUACION.VisibleIndex = 12;
            this.colSITUACION.Width = 112;
            // 
            // colFECHASITUACION
            // 
            this.colFECHASITUACION.FieldName = "FECHASITUACION";
            this.colFECHASITUACION.MinWidth = 30;
            this.colFECHASITUACION.Name = "colFECHASITUACION";
            this.colFECHASITUACION.Visible = true;
            this.colFECHASITUACION.VisibleIndex = 13;
            this.colFECHASITUACION.Width = 112;
            // 
            // colFECHADESIGNA
            // 
            this.colFECHADESIGNA.FieldName = "FECHADESIGNA";
            this.colFECHADESIGNA.MinWidth = 30;
            this.colFECHADESIGNA.Name = "colFECHADESIGNA";
            this.colFECHADESIGNA.Visible = true;
            this.colFECHADESIGNA.VisibleIndex = 14;
            this.colFECHADESIGNA.Width = 112;
            // 
            // colFECHAEXPORTAJUNTA
            // 
            this.colFECHAEXPORTAJUNTA.FieldName = "FECHAEXPORTAJUNTA";
            this.colFECHAEXPORTAJUNTA.MinWidth = 30;
            this.colFECHAEXPORTAJUNTA.Name = "colFECHAEXPORTAJUNTA";
            this.colFECHAEXPORTAJUNTA.Visible = true;
            this.colFECHAEXPORTAJUNTA.VisibleIndex = 15;
            this.colFECHAEXPORTAJUNTA.Width = 112;
            // 
            // colARCHIVADO
            // 
            this.colARCHIVADO.FieldName = "ARCHIVADO";
            this.colARCHIVADO.MinWidth = 30;
            this.colARCHIVADO.Name = "colARCHIVADO";
            this.colARCHIVADO.Visible = true;
            this.colARCHIVADO.VisibleIndex = 16;
            this.colARCHIVADO.Width = 112;
            // 
            // colAPROBADO
            // 
            this.colAPROBADO.FieldName = "APROBADO";
            this.colAPROBADO.MinWidth = 30;
            this.colAPROBADO.Name = "colAPROBADO";
            this.colAPROBADO.Visible = true;
            this.colAPROBADO.VisibleIndex = 17;
            this.colAPROBADO.Width = 112;
            // 
            // colFECHAIMPORTACIONJUNTA
            // 
            this.colFECHAIMPORTACIONJUNTA.FieldName = "FECHAIMPORTACIONJUNTA";
            this.colFECHAIMPORTACIONJUNTA.MinWidth = 30;
            this.colFECHAIMPORTACIONJUNTA.Name = "colFECHAIMPORTACIONJUNTA";
            this.colFECHAIMPORTACIONJUNTA.Visible = true;
            this.colFECHAIMPORTACIONJUNTA.VisibleIndex = 18;
            this.colFECHAIMPORTACIONJUNTA.Width = 112;
            // 
            // colDNI
            // 
            this.colDNI.FieldName = "DNI";
            this.colDNI.MinWidth = 30;
            this.colDNI.Name = "colDNI";
            this.colDNI.Visible = true;
            this.colDNI.VisibleIndex = 19;
            this.colDNI.Width = 112;
            // 
            // colRESOLUCION
            // 
            this.colRESOLUCION.FieldName = "RESOLUCION";
            this.colRESOLUCION.MinWidth = 30;
            this.colRESOLUCION.Name = "colRESOLUCION";
            this.colRESOLUCION.Visible = true;
            this.colRESOLUCION.VisibleIndex = 20;
            this.colRESOLUCION.Width = 112;
            // 
            // colFECHARESOLUCION
            // 
            this.colFECHARESOLUCION.FieldName = "FECHARESOLUCION";
            this.colFECHARESOLUCION.MinWidth = 30;
            this.colFECHARESOLUCION.Name = "colFECHARESOLUCION";
            this.colFECHARESOLUCION.Visible = true;
            this.colFECHARESOLUCION.VisibleIndex = 21;
            this.colFECHARESOLUCION.Width = 112;
            // 
            // colnombresitu
            // 
            this.colnombresitu.FieldName = "nombresitu";
            this.colnombresitu.MinWidth = 30;
            this.colnombresitu.Name = "colnombresitu";
            this.colnombresitu.Visible = true;
            this.colnombresitu.VisibleIndex = 22;
            this.colnombresitu.Width = 112;
            // 
            // colExpr1
            // 
            this.colExpr1.FieldName = "Expr1";
            this.colExpr1.MinWidth = 30;
            this.colExpr1.Name = "colExpr1";
            this.colExpr1.Visible = true;
            this.colExpr1.VisibleIndex = 23;
            this.colExpr1.Width = 112;
            // 
            // panelControlSup
            // 
            this.panelControlSup.Controls.Add(this.BtnImpLetrado);
            this.panelControlSup.Controls.Add(this.LblDelege);
            this.panelControlSup.Controls.Add(this.lblDni);
            this.panelControlSup.Controls.Add(this.BtnPrintEj);
            this.panelControlSup.Controls.Add(this.radioGroup1);
            this.panelControlSup.Controls.Add(this.BtnBuscar);
            this.panelControlSup.Controls.Add(this.dateEditFin);
            this.panelControlSup.Controls.Add(this.dateEditIni);
            this.panelControlSup.Controls.Add(this.labelControl2);
            this.panelControlSup.Controls.Add(this.labelControl1);
            this.panelControlSup.Dock = System.Windows.Forms.DockStyle.Top;
            this.panelControlSup.Location = new System.Drawing.Point(2, 2);
            this.panelControlSup.Margin = new System.Windows.Forms.Padding(4);
            this.panelControlSup.Name = "panelControlSup";
            this.panelControlSup.Size = new System.Drawing.Size(2066, 114);
            this.panelControlSup.TabIndex = 0;
            this.panelControlSup.Paint += new System.Windows.Forms.PaintEventHandler(this.panelControlSup_Paint);
            // 
            // BtnImpLetrado
            // 
            this.BtnImpLetrado.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnImpLetrado.ImageOptions.Image")));
            this.BtnImpLetrado.Location = new System.Drawing.Point(1626, 37);
            this.BtnImpLetrado.Margin = new System.Windows.Forms.Padding(4);
            this.BtnImpLetrado.Name = "BtnImpLetrado";
            this.BtnImpLetrado.Size = new System.Drawing.Size(261, 47);
            this.BtnImpLetrado.TabIndex = 10;
            this.BtnImpLetrado.Text = "Imprimir Letrados";
            this.BtnImpLetrado.Click += new System.EventHandler(this.BtnImpLetrado_Click);
            // 
            // LblDelege
            // 
            this.LblDelege.Location = new System.Drawing.Point(1918, 39);
            this.LblDelege.Margin = new System.Windows.Forms.Padding(4);
            this.LblDelege.Name = "LblDelege";
            this.LblDelege.Size = new System.Drawing.Size(41, 19);
            this.LblDelege.TabIndex = 9;
            this.LblDelege.Text = "lblDni";
            this.LblDelege.Visible = false;
            // 
            // lblDni
            // 
            this.lblDni.Location = new System.Drawing.Point(1918, 56);
            this.lblDni.Margin = new System.Windows.Forms.Padding(4);
            this.lblDni.Name = "lblDni";
            this.lblDni.Size = new System.Drawing.Size(94, 19);
            this.lblDni.TabIndex = 8;
            this.lblDni.Text = "labelControl1";
            this.lblDni.Visible = false;
            // 
            // BtnPrintEj
            // 
            this.BtnPrintEj.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnPrintEj.ImageOptions.Image")));
            this.BtnPrintEj.Location = new System.Drawing.Point(1304, 37);
            this.BtnPrintEj.Margin = new System.Windows.Forms.Padding(4);
            this.BtnPrintEj.Name = "BtnPrintEj";
            this.BtnPrintEj.Size = new System.Drawing.Size(261, 47);
            this.BtnPrintEj.TabIndex = 7;
            this.BtnPrintEj.Text = "Imprimir Juzgados";
            this.BtnPrintEj.Click += new System.EventHandler(this.BtnPrintEj_Click);
            // 
            // radioGroup1
            // 
            this.radioGroup1.EditValue = "P";
            this.radioGroup1.Location = new System.Drawing.Point(758, 41);
            this.radioGroup1.Margin = new System.Windows.Forms.Padding(4);
            this.radioGroup1.Name = "radioGroup1";
            this.radioGroup1.Properties.Columns = 2;
            this.radioGroup1.Properties.Items.AddRange(new DevExpress.XtraEditors.Controls.RadioGroupItem[] {
            new DevExpress.XtraEditors.Controls.RadioGroupItem("P", "Penal"),
            new DevExpress.XtraEditors.Controls.RadioGroupItem("C", "Civil")});
            this.radioGroup1.Size = new System.Drawing.Size(250, 34);
            this.radioGroup1.TabIndex = 5;
            // 
            // BtnBuscar
            // 
            this.BtnBuscar.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnBuscar.ImageOptions.Image")));
            this.BtnBuscar.Location = new System.Drawing.Point(1077, 37);
            this.BtnBuscar.Margin = new System.Windows.Forms.Padding(4);
            this.BtnBuscar.Name = "BtnBuscar";
            this.BtnBuscar.Size = new System.Drawing.Size(156, 47);
            this.BtnBuscar.TabIndex = 4;
            this.BtnBuscar.Text = "Buscar";
            this.BtnBuscar.Click += new System.EventHandler(this.BtnBuscar_Click);
            // 
            // dateEditFin
            // 
            this.dateEditFin.EditValue = null;
            this.dateEditFin.Location = new System.Drawing.Point(524, 45);
            this.dateEditFin.Margin = new System.Windows.Forms.Padding(4);
            this.dateEditFin.Name = "dateEditFin";
            this.dateEditFin.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.dateEditFin.Properties.CalendarTimeProperties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.dateEditFin.Size = new System.Drawing.Size(198, 28);
            this.dateEditFin.TabIndex = 3;
            // 
            // dateEditIni
            // 
            this.dateEditIni.EditValue = null;
            this.dateEditIni.Location = new System.Drawing.Point(222, 45);
            this.dateEditIni.Margin = new System.Windows.Forms.Padding(4);
            this.dateEditIni.Name = "dateEditIni";
            this.dateEditIni.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.dateEditIni.Properties.CalendarTimeProperties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.dateEditIni.Size = new System.Drawing.Size(198, 28);
            this.dateEditIni.TabIndex = 2;
            // 
            // labelControl2
            // 
            this.labelControl2.Location = new System.Drawing.Point(524, 16);
            this.labelControl2.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl2.Name = "labelControl2";
            this.labelControl2.Size = new System.Drawing.Size(39, 19);
            this.labelControl2.TabIndex = 1;
            this.labelControl2.Text = "Hasta";
            // 
            // labelControl1
            // 
            this.labelControl1.Location = new System.Drawing.Point(222, 16);
            this.labelControl1.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl1.Name = "labelControl1";
            this.labelControl1.Size = new System.Drawing.Size(43, 19);
            this.labelControl1.TabIndex = 0;
            this.labelControl1.Text = "Desde";
            // 
            // FormDesigna
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(9F, 19F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(2070, 856);
            this.Controls.Add(this.panelControl1);
            this.Margin = new System.Windows.Forms.Padding(4);
            this.Name = "FormDesigna";
            this.Text = "Designación Juzgado";
            this.Load += new System.EventHandler(this.FormDesigna_Load);
            ((System.ComponentModel.ISupportInitialize)(this.panelControl1)).EndInit();
            this.panelControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.panelControlGrid)).EndInit();
            this.panelControlGrid.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.gridControl1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridView1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.panelControlSup)).EndInit();
            this.panelControlSup.ResumeLayout(false);
            this.panelControlSup.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.radioGroup1.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dateEditFin.Properties.CalendarTimeProperties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dateEditFin.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dateEditIni.Properties.CalendarTimeProperties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dateEditIni.Properties)).EndInit();
            this.ResumeLayout(false);

        }
        #endregion
    }
}
