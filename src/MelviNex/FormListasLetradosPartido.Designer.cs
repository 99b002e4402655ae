using System;
using System.Data;
using DevExpress.XtraEditors;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraGrid;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Grid;
using DevExpress.XtraPrinting;
using DevExpress.XtraReports.UI;

namespace MelviNex
{
	public class FormListasLetradosPartido : XtraForm
	{
		public string particac;

		public bool paga;

		private GridColumn Fecha_Presentación;

		private LabelControl labelControl4;

		private LabelControl labelControl5;

		private RadioGroup radioGroupLaLinea;

		private SimpleButton BtnImprimir;

		public LabelControl lblidpartido;

		public LabelControl lblcolidcabecera;

		private GridLookUpEdit gridLookUpEditPartido;

		private GridView gridLookUpEdit1View;

		private GridColumn colstrNombre;

		private PanelControl panelControl2;

		public LabelControl lblold;

		private LabelControl labelControl3;

		public LabelControl lbltmpstricac;

		private SimpleButton BtnBuscar;

		public LabelControl LblDelege;

		public LabelControl lblDni;

		private GridColumn ColidGuardiasCabecera;

		private PanelControl panelControl1;

		private PanelControl panelControl3;

		private GridControl gridControl1;

		private GridView gridViewG;

		private GridColumn colidGuardias;

		private GridColumn colidPartidos;

		private GridColumn colstrPartidoCyrobex;

		private GridColumn colstrAnoMes;

		private GridColumn coldtmFecha;

		private GridColumn colidLetrado;

		private GridColumn colNOMBRE;

		private GridColumn ColMovil;

		private GridColumn ColTelefono;

		private GridColumn colintSecuencia;

		private GridColumn colintLetradoSustituido;

		private GridColumn colNOMBRESUSTITUTO;

		private GridColumn colintContadorAsistencias;

		public string Nuevo = "N";

		public string idguardias = "";

		private System.ComponentModel.IContainer components = null;

		public FormListasLetradosPartido(string dnideleg, string deleg)
		{
			InitializeComponent();
			lblDni.Text = dnideleg;
			LblDelege.Text = deleg;
		}

		private void FormListasLetradosPartido_Load(object sender, EventArgs e)
		{
			ConnAbog connAbog = new ConnAbog();
			string text;
			text = "SELECT [strPartidoCyrobex],[strNombre] FROM [PROCAC].[dbo].[tblPartidosCyrobex] where  blnPagaGuardia=1 order by strNombre";
			DataSet dataSet = connAbog.CreateDataSet(text);
			gridLookUpEditPartido.Properties.DataSource = dataSet.Tables[0];
			gridLookUpEditPartido.Properties.DisplayMember = "strNombre";
			gridLookUpEditPartido.Properties.ValueMember = "strPartidoCyrobex";
		}

		private void BtnBuscar_Click(object sender, EventArgs e)
		{
			rellenabuscar();
		}

		private static string EscapeSql(string value)
		{
			return value.Replace("'", "''");
		}

		private void rellenabuscar()
		{
			ConnAbog connAbog = new ConnAbog();
			string cmdText = "SELECT [idPartidosCyrobex],[strPartidoCyrobex],[blnPagaGuardia] FROM [PROCAC].[dbo].[tblPartidosCyrobex] where  [strPartidoCyrobex]='" + EscapeSql(Convert.ToString(gridLookUpEditPartido.EditValue)) + "'";
			DataSet dataSet = connAbog.CreateDataSet(cmdText);
			if (dataSet.Tables[0].Rows.Count == 0) return;
			paga = Convert.ToBoolean(dataSet.Tables[0].Rows[0]["blnPagaGuardia"]);
			particac = dataSet.Tables[0].Rows[0]["strPartidoCyrobex"].ToString();
			string cReDetalle = "SELECT [strPartidoCyrobex],[intSecuencia],[idLetrado],NOMBRE,[strTelefono],[strMovil]\r\n   FROM[PROCAC].[dbo].[tblGuardiasLetrados]  inner join CAbogados.dbo.Fabogado on idLetrado = CODIGO where strPartidoCyrobex = '" + EscapeSql(particac) + "'";
			DataSet sds;
			string orden = " order by intSecuencia ";
			if (radioGroupLaLinea.SelectedIndex == 1)
			{
				orden = "order by intSecuencia desc";
			}
			sds = connAbog.CreateDataSet(cReDetalle + orden);
			gridControl1.DataSource = sds.Tables[0];
		}

		private void BtnImprimir_Click(object sender, EventArgs e)
		{
			ConnAbog connAbog = new ConnAbog();
			string cmdText = "SELECT [idPartidosCyrobex],[strPartidoCyrobex],[blnPagaGuardia] FROM [PROCAC].[dbo].[tblPartidosCyrobex] where  [strPartidoCyrobex]='" + EscapeSql(Convert.ToString(gridLookUpEditPartido.EditValue)) + "'";
			DataSet dataSet = connAbog.CreateDataSet(cmdText);
			if (dataSet.Tables[0].Rows.Count == 0) return;
			paga = Convert.ToBoolean(dataSet.Tables[0].Rows[0]["blnPagaGuardia"]);
			particac = dataSet.Tables[0].Rows[0]["strPartidoCyrobex"].ToString();
			string cReDetalle = "SELECT tblPartidosCyrobex.strPartidoCyrobex, tblGuardiasLetrados.intSecuencia, tblGuardiasLetrados.idLetrado, CAbogados.dbo.FABOGADO.NOMBRE, tblGuardiasLetrados.strTelefono, tblGuardiasLetrados.strMovil, tblPartidosCyrobex.strNombre\r\nFROM   PROCAC.dbo.tblGuardiasLetrados INNER JOIN CAbogados.dbo.FABOGADO ON tblGuardiasLetrados.idLetrado = CAbogados.dbo.FABOGADO.CODIGO INNER JOIN\r\n             PROCAC.dbo.tblPartidosCyrobex ON tblGuardiasLetrados.strPartidoCyrobex = tblPartidosCyrobex.strPartidoCyrobex\r\nWHERE tblGuardiasLetrados.strPartidoCyrobex='" + EscapeSql(particac) + "'";
			string orden = " order by intSecuencia ";
			if (radioGroupLaLinea.SelectedIndex > 0)
			{
				orden = " order by intSecuencia desc";
			}
			DataSet dataSet3 = connAbog.CreateDataSet(cReDetalle + orden);
			if (dataSet3.Tables[0].Rows.Count == 0) return;
			ListaLetradoPartidosReport1 listaLetradoPartidosReport = new ListaLetradoPartidosReport1();
			listaLetradoPartidosReport.DataSource = dataSet3;
			listaLetradoPartidosReport.lblNcoleg.DataBindings.Add("Text", listaLetradoPartidosReport.DataSource, "idLetrado");
			listaLetradoPartidosReport.lblNomColeg.DataBindings.Add("Text", listaLetradoPartidosReport.DataSource, "NOMBRE");
			listaLetradoPartidosReport.lblSecuencia.DataBindings.Add("Text", listaLetradoPartidosReport.DataSource, "intSecuencia");
			listaLetradoPartidosReport.lblObs.DataBindings.Add("Text", listaLetradoPartidosReport.DataSource, "strTelefono");
			listaLetradoPartidosReport.lblTelefono.DataBindings.Add("Text", listaLetradoPartidosReport.DataSource, "strMovil");
			listaLetradoPartidosReport.LblLinea2.Text = "PARTIDO DE " + dataSet3.Tables[0].Rows[0]["strNombre"];
			listaLetradoPartidosReport.CreateDocument();
			ReportPrintTool reportPrintTool = new ReportPrintTool(listaLetradoPartidosReport, false);
			((PrintTool)reportPrintTool).ShowPreview();
		}

		protected override void Dispose(bool disposing)
		{
			if (disposing && components != null)
			{
				components.Dispose();
			}
			base.Dispose(disposing);
		}

		private void InitializeComponent()
		{
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(FormListasLetradosPartido));
			Fecha_Presentación = new GridColumn();
			labelControl4 = new LabelControl();
			labelControl5 = new LabelControl();
			radioGroupLaLinea = new RadioGroup();
			BtnImprimir = new SimpleButton();
			lblidpartido = new LabelControl();
			lblcolidcabecera = new LabelControl();
			gridLookUpEditPartido = new GridLookUpEdit();
			gridLookUpEdit1View = new GridView();
			colstrNombre = new GridColumn();
			panelControl2 = new PanelControl();
			lblold = new LabelControl();
			labelControl3 = new LabelControl();
			lbltmpstricac = new LabelControl();
			BtnBuscar = new SimpleButton();
			LblDelege = new LabelControl();
			lblDni = new LabelControl();
			ColidGuardiasCabecera = new GridColumn();
			panelControl1 = new PanelControl();
			panelControl3 = new PanelControl();
			gridControl1 = new GridControl();
			gridViewG = new GridView();
			colidGuardias = new GridColumn();
			colidPartidos = new GridColumn();
			colstrPartidoCyrobex = new GridColumn();
			colstrAnoMes = new GridColumn();
			coldtmFecha = new GridColumn();
			colidLetrado = new GridColumn();
			colNOMBRE = new GridColumn();
			ColMovil = new GridColumn();
			ColTelefono = new GridColumn();
			colintSecuencia = new GridColumn();
			colintLetradoSustituido = new GridColumn();
			colNOMBRESUSTITUTO = new GridColumn();
			colintContadorAsistencias = new GridColumn();
			((System.ComponentModel.ISupportInitialize)radioGroupLaLinea.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)gridLookUpEditPartido.Properties).BeginInit();
			((System.ComponentModel.ISupportInitialize)gridLookUpEdit1View).BeginInit();
			((System.ComponentModel.ISupportInitialize)panelControl2).BeginInit();
			panelControl2.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)panelControl1).BeginInit();
			panelControl1.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)panelControl3).BeginInit();
			panelControl3.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)gridControl1).BeginInit();
			((System.ComponentModel.ISupportInitialize)gridViewG).BeginInit();
			SuspendLayout();
			Fecha_Presentación.Caption = "Fecha Presentación";
			Fecha_Presentación.FieldName = "dtamFechaLiquidacion";
			Fecha_Presentación.MinWidth = 30;
			Fecha_Presentación.Name = "Fecha_Presentación";
			Fecha_Presentación.Visible = true;
			Fecha_Presentación.VisibleIndex = 12;
			Fecha_Presentación.Width = 112;
			labelControl4.Location = new System.Drawing.Point(1954, 34);
			labelControl4.Margin = new System.Windows.Forms.Padding(4);
			labelControl4.Name = "labelControl4";
			labelControl4.Size = new System.Drawing.Size(41, 19);
			labelControl4.TabIndex = 32;
			labelControl4.Text = "lblDni";
			labelControl4.Visible = false;
			labelControl5.Location = new System.Drawing.Point(1954, 50);
			labelControl5.Margin = new System.Windows.Forms.Padding(4);
			labelControl5.Name = "labelControl5";
			labelControl5.Size = new System.Drawing.Size(94, 19);
			labelControl5.TabIndex = 31;
			labelControl5.Text = "labelControl1";
			labelControl5.Visible = false;
			radioGroupLaLinea.Location = new System.Drawing.Point(859, 32);
			radioGroupLaLinea.Margin = new System.Windows.Forms.Padding(4);
			radioGroupLaLinea.Name = "radioGroupLaLinea";
			radioGroupLaLinea.Properties.Items.AddRange(new RadioGroupItem[2]
			{
				new RadioGroupItem("A", "Ascendente"),
				new RadioGroupItem("D", "Descendente")
			});
			radioGroupLaLinea.Size = new System.Drawing.Size(248, 45);
			radioGroupLaLinea.TabIndex = 30;
			BtnImprimir.ImageOptions.Image = (global::System.Drawing.Image)resources.GetObject("BtnImprimir.ImageOptions.Image");
			BtnImprimir.Location = new System.Drawing.Point(1502, 31);
			BtnImprimir.Margin = new System.Windows.Forms.Padding(4);
			BtnImprimir.Name = "BtnImprimir";
			BtnImprimir.Size = new System.Drawing.Size(156, 47);
			BtnImprimir.TabIndex = 29;
			BtnImprimir.Text = "Imprimir";
			BtnImprimir.Click += new System.EventHandler(BtnImprimir_Click);
			lblidpartido.Location = new System.Drawing.Point(1731, 22);
			lblidpartido.Margin = new System.Windows.Forms.Padding(4);
			lblidpartido.Name = "lblidpartido";
			lblidpartido.Size = new System.Drawing.Size(94, 19);
			lblidpartido.TabIndex = 28;
			lblidpartido.Text = "labelControl1";
			lblidpartido.Visible = false;
			lblcolidcabecera.Location = new System.Drawing.Point(1898, 15);
			lblcolidcabecera.Margin = new System.Windows.Forms.Padding(4);
			lblcolidcabecera.Name = "lblcolidcabecera";
			lblcolidcabecera.Size = new System.Drawing.Size(94, 19);
			lblcolidcabecera.TabIndex = 27;
			lblcolidcabecera.Text = "labelControl1";
			lblcolidcabecera.Visible = false;
			gridLookUpEditPartido.Location = new System.Drawing.Point(423, 41);
			gridLookUpEditPartido.Margin = new System.Windows.Forms.Padding(4);
			gridLookUpEditPartido.Name = "gridLookUpEditPartido";
			gridLookUpEditPartido.Properties.Buttons.AddRange(new EditorButton[1]
			{
				new EditorButton(ButtonPredefines.Combo)
			});
			gridLookUpEditPartido.Properties.PopupView = gridLookUpEdit1View;
			gridLookUpEditPartido.Size = new System.Drawing.Size(394, 28);
			gridLookUpEditPartido.TabIndex = 26;
			gridLookUpEdit1View.Columns.AddRange(new GridColumn[1]
			{
				colstrNombre
			});
			gridLookUpEdit1View.FocusRectStyle = DrawFocusRectStyle.RowFocus;
			gridLookUpEdit1View.Name = "gridLookUpEdit1View";
			gridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = false;
			gridLookUpEdit1View.OptionsView.ShowGroupPanel = false;
			colstrNombre.FieldName = "strNombre";
			colstrNombre.Name = "colstrNombre";
			colstrNombre.Visible = true;
			colstrNombre.VisibleIndex = 0;
			global::System.Windows.Forms.Control.ControlCollection controls = panelControl2.Controls;
			controls.Add(labelControl4);
			controls.Add(labelControl5);
			controls.Add(radioGroupLaLinea);
			controls.Add(BtnImprimir);
			controls.Add(lblidpartido);
			controls.Add(lblcolidcabecera);
			controls.Add(gridLookUpEditPartido);
			controls.Add(lblold);
			controls.Add(labelControl3);
			controls.Add(lbltmpstricac);
			controls.Add(BtnBuscar);
			controls.Add(LblDelege);
			controls.Add(lblDni);
			panelControl2.Dock = System.Windows.Forms.DockStyle.Top;
			panelControl2.Location = new System.Drawing.Point(2, 2);
			panelControl2.Margin = new System.Windows.Forms.Padding(4);
			panelControl2.Name = "panelControl2";
			panelControl2.Size = new System.Drawing.Size(2066, 91);
			panelControl2.TabIndex = 0;
			lblold.Location = new System.Drawing.Point(1898, 51);
			lblold.Margin = new System.Windows.Forms.Padding(4);
			lblold.Name = "lblold";
			lblold.Size = new System.Drawing.Size(94, 19);
			lblold.TabIndex = 25;
			lblold.Text = "labelControl1";
			lblold.Visible = false;
			labelControl3.Location = new System.Drawing.Point(331, 46);
			labelControl3.Margin = new System.Windows.Forms.Padding(4);
			labelControl3.Name = "labelControl3";
			labelControl3.Size = new System.Drawing.Size(69, 19);
			labelControl3.TabIndex = 24;
			labelControl3.Text = "PARTIDO";
			lbltmpstricac.Location = new System.Drawing.Point(1834, 50);
			lbltmpstricac.Margin = new System.Windows.Forms.Padding(4);
			lbltmpstricac.Name = "lbltmpstricac";
			lbltmpstricac.Size = new System.Drawing.Size(94, 19);
			lbltmpstricac.TabIndex = 22;
			lbltmpstricac.Text = "labelControl1";
			lbltmpstricac.Visible = false;
			BtnBuscar.ImageOptions.Image = (global::System.Drawing.Image)resources.GetObject("BtnBuscar.ImageOptions.Image");
			BtnBuscar.Location = new System.Drawing.Point(1141, 31);
			BtnBuscar.Margin = new System.Windows.Forms.Padding(4);
			BtnBuscar.Name = "BtnBuscar";
			BtnBuscar.Size = new System.Drawing.Size(156, 47);
			BtnBuscar.TabIndex = 19;
			BtnBuscar.Text = "Buscar";
			BtnBuscar.Click += new System.EventHandler(BtnBuscar_Click);
			LblDelege.Location = new System.Drawing.Point(1834, 22);
			LblDelege.Margin = new System.Windows.Forms.Padding(4);
			LblDelege.Name = "LblDelege";
			LblDelege.Size = new System.Drawing.Size(41, 19);
			LblDelege.TabIndex = 18;
			LblDelege.Text = "lblDni";
			LblDelege.Visible = false;
			lblDni.Location = new System.Drawing.Point(1881, 22);
			lblDni.Margin = new System.Windows.Forms.Padding(4);
			lblDni.Name = "lblDni";
			lblDni.Size = new System.Drawing.Size(94, 19);
			lblDni.TabIndex = 17;
			lblDni.Text = "labelControl1";
			lblDni.Visible = false;
			ColidGuardiasCabecera.Caption = "idGuardiasCabecera";
			ColidGuardiasCabecera.FieldName = "idGuardiasCabecera";
			ColidGuardiasCabecera.MinWidth = 30;
			ColidGuardiasCabecera.Name = "ColidGuardiasCabecera";
			ColidGuardiasCabecera.Width = 112;
			global::System.Windows.Forms.Control.ControlCollection controls2 = panelControl1.Controls;
			controls2.Add(panelControl3);
			controls2.Add(panelControl2);
			panelControl1.Dock = System.Windows.Forms.DockStyle.Fill;
			panelControl1.Location = new System.Drawing.Point(0, 0);
			panelControl1.Margin = new System.Windows.Forms.Padding(4);
			panelControl1.Name = "panelControl1";
			panelControl1.Size = new System.Drawing.Size(2070, 868);
			panelControl1.TabIndex = 1;
			global::System.Windows.Forms.Control.ControlCollection controls3 = panelControl3.Controls;
			controls3.Add(gridControl1);
			panelControl3.Dock = System.Windows.Forms.DockStyle.Fill;
			panelControl3.Location = new System.Drawing.Point(2, 93);
			panelControl3.Margin = new System.Windows.Forms.Padding(4);
			panelControl3.Name = "panelControl3";
			panelControl3.Size = new System.Drawing.Size(2066, 773);
			panelControl3.TabIndex = 1;
			gridControl1.Dock = System.Windows.Forms.DockStyle.Fill;
			gridControl1.EmbeddedNavigator.Margin = new System.Windows.Forms.Padding(4);
			gridControl1.Location = new System.Drawing.Point(2, 2);
			gridControl1.MainView = gridViewG;
			gridControl1.Margin = new System.Windows.Forms.Padding(4);
			gridControl1.Name = "gridControl1";
			gridControl1.Size = new System.Drawing.Size(2062, 769);
			gridControl1.TabIndex = 0;
			gridControl1.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[1]
			{
				gridViewG
			});
			GridColumn[] columns = new GridColumn[15]
			{
				colidGuardias,
				colidPartidos,
				colstrPartidoCyrobex,
				colstrAnoMes,
				coldtmFecha,
				colidLetrado,
				colNOMBRE,
				ColMovil,
				ColTelefono,
				colintSecuencia,
				colintLetradoSustituido,
				colNOMBRESUSTITUTO,
				colintContadorAsistencias,
				ColidGuardiasCabecera,
				Fecha_Presentación
			};
			gridViewG.Columns.AddRange(columns);
			gridViewG.DetailHeight = 512;
			gridViewG.FixedLineWidth = 3;
			gridViewG.GridControl = gridControl1;
			gridViewG.HorzScrollVisibility = global::DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always;
			gridViewG.Name = "gridViewG";
			gridViewG.OptionsBehavior.AllowAddRows = global::DevExpress.Utils.DefaultBoolean.False;
			gridViewG.OptionsBehavior.AllowDeleteRows = global::DevExpress.Utils.DefaultBoolean.True;
			gridViewG.OptionsFilter.FilterEditorUseMenuForOperandsAndOperators = true;
			gridViewG.OptionsFind.AlwaysVisible = true;
			gridViewG.OptionsPrint.PrintFooter = false;
			gridViewG.OptionsPrint.PrintGroupFooter = false;
			gridViewG.OptionsView.ShowAutoFilterRow = true;
			gridViewG.OptionsView.ShowFilterPanelMode = global::DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.ShowAlways;
			colidGuardias.FieldName = "idGuardias";
			colidGuardias.MinWidth = 30;
			colidGuardias.Name = "colidGuardias";
			colidGuardias.Width = 112;
			colidPartidos.FieldName = "idPartidos";
			colidPartidos.MinWidth = 30;
			colidPartidos.Name = "colidPartidos";
			colidPartidos.Visible = true;
			colidPartidos.VisibleIndex = 0;
			colidPartidos.Width = 112;
			colstrPartidoCyrobex.Caption = "Partido";
			colstrPartidoCyrobex.FieldName = "strPartidoCyrobex";
			colstrPartidoCyrobex.MinWidth = 30;
			colstrPartidoCyrobex.Name = "colstrPartidoCyrobex";
			colstrPartidoCyrobex.OptionsColumn.AllowEdit = false;
			colstrPartidoCyrobex.OptionsColumn.ReadOnly = true;
			colstrPartidoCyrobex.Visible = true;
			colstrPartidoCyrobex.VisibleIndex = 1;
			colstrPartidoCyrobex.Width = 112;
			colstrAnoMes.Caption = "AñoMes";
			colstrAnoMes.FieldName = "strAnoMes";
			colstrAnoMes.MinWidth = 30;
			colstrAnoMes.Name = "colstrAnoMes";
			colstrAnoMes.OptionsColumn.AllowEdit = false;
			colstrAnoMes.OptionsColumn.ReadOnly = true;
			colstrAnoMes.Visible = true;
			colstrAnoMes.VisibleIndex = 2;
			colstrAnoMes.Width = 112;
			coldtmFecha.Caption = "Fecha";
			coldtmFecha.FieldName = "fecha";
			coldtmFecha.MinWidth = 30;
			coldtmFecha.Name = "coldtmFecha";
			coldtmFecha.Visible = true;
			coldtmFecha.VisibleIndex = 3;
			coldtmFecha.Width = 112;
			colidLetrado.Caption = "Letrado";
			colidLetrado.DisplayFormat.FormatType = global::DevExpress.Utils.FormatType.Numeric;
			colidLetrado.FieldName = "idLetrado";
			colidLetrado.MinWidth = 30;
			colidLetrado.Name = "colidLetrado";
			colidLetrado.Visible = true;
			colidLetrado.VisibleIndex = 4;
			colidLetrado.Width = 112;
			colNOMBRE.Caption = "NOMBRE";
			colNOMBRE.FieldName = "NOMBRE";
			colNOMBRE.MinWidth = 30;
			colNOMBRE.Name = "colNOMBRE";
			colNOMBRE.OptionsColumn.AllowEdit = false;
			colNOMBRE.OptionsColumn.ReadOnly = true;
			colNOMBRE.Visible = true;
			colNOMBRE.VisibleIndex = 5;
			colNOMBRE.Width = 112;
			ColMovil.Caption = "Movil";
			ColMovil.FieldName = "strMovil";
			ColMovil.MinWidth = 30;
			ColMovil.Name = "ColMovil";
			ColMovil.Visible = true;
			ColMovil.VisibleIndex = 6;
			ColMovil.Width = 112;
			ColTelefono.Caption = "Telefono";
			ColTelefono.FieldName = "strTelefono";
			ColTelefono.MinWidth = 30;
			ColTelefono.Name = "ColTelefono";
			ColTelefono.Visible = true;
			ColTelefono.VisibleIndex = 7;
			ColTelefono.Width = 112;
			colintSecuencia.Caption = "Secuencia";
			colintSecuencia.FieldName = "intSecuencia";
			colintSecuencia.MinWidth = 30;
			colintSecuencia.Name = "colintSecuencia";
			colintSecuencia.Visible = true;
			colintSecuencia.VisibleIndex = 8;
			colintSecuencia.Width = 112;
			colintLetradoSustituido.Caption = "Letrado Sus.";
			colintLetradoSustituido.FieldName = "intLetradoSustituido";
			colintLetradoSustituido.MinWidth = 30;
			colintLetradoSustituido.Name = "colintLetradoSustituido";
			colintLetradoSustituido.OptionsColumn.ReadOnly = true;
			colintLetradoSustituido.Visible = true;
			colintLetradoSustituido.VisibleIndex = 9;
			colintLetradoSustituido.Width = 112;
			colNOMBRESUSTITUTO.Caption = "Nombre Sus.";
			colNOMBRESUSTITUTO.FieldName = "NOMBRESUSTITUTO";
			colNOMBRESUSTITUTO.MinWidth = 30;
			colNOMBRESUSTITUTO.Name = "colNOMBRESUSTITUTO";
			colNOMBRESUSTITUTO.OptionsColumn.AllowEdit = false;
			colNOMBRESUSTITUTO.OptionsColumn.ReadOnly = true;
			colNOMBRESUSTITUTO.Visible = true;
			colNOMBRESUSTITUTO.VisibleIndex = 10;
			colNOMBRESUSTITUTO.Width = 112;
			colintContadorAsistencias.Caption = "Contador";
			colintContadorAsistencias.FieldName = "intContadorAsistencias";
			colintContadorAsistencias.MinWidth = 30;
			colintContadorAsistencias.Name = "colintContadorAsistencias";
			colintContadorAsistencias.OptionsColumn.AllowEdit = false;
			colintContadorAsistencias.OptionsColumn.ReadOnly = true;
			colintContadorAsistencias.Visible = true;
			colintContadorAsistencias.VisibleIndex = 11;
			colintContadorAsistencias.Width = 112;
			base.AutoScaleDimensions = new System.Drawing.SizeF(9f, 19f);
			base.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			base.ClientSize = new System.Drawing.Size(2070, 868);
			base.Controls.Add(panelControl1);
			base.Name = "FormListasLetradosPartido";
			Text = "FormListasLetradosPartido";
			base.Load += new System.EventHandler(FormListasLetradosPartido_Load);
			((System.ComponentModel.ISupportInitialize)radioGroupLaLinea.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)gridLookUpEditPartido.Properties).EndInit();
			((System.ComponentModel.ISupportInitialize)gridLookUpEdit1View).EndInit();
			((System.ComponentModel.ISupportInitialize)panelControl2).EndInit();
			panelControl2.ResumeLayout(false);
			panelControl2.PerformLayout();
			((System.ComponentModel.ISupportInitialize)panelControl1).EndInit();
			panelControl1.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)panelControl3).EndInit();
			panelControl3.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)gridControl1).EndInit();
			((System.ComponentModel.ISupportInitialize)gridViewG).EndInit();
			ResumeLayout(false);
		}
	}
}
