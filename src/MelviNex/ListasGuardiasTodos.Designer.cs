using MelviNex;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;
using Aspose;
using DevExpress.XtraReports.UI;
using DevExpress.XtraGrid;
using DevExpress.XtraEditors;
using System.Drawing;

namespace MelviNex
{
    partial class ListasGuardiasTodos : DevExpress.XtraEditors.XtraForm
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;
        private DevExpress.XtraEditors.PanelControl panelControl1;
        private DevExpress.XtraEditors.PanelControl panelControl2;
        private DevExpress.XtraGrid.GridControl gridControl1;
        private DevExpress.XtraGrid.Views.Grid.GridView gridViewG;
        private DevExpress.XtraGrid.Columns.GridColumn colidGuardias;
        private DevExpress.XtraGrid.Columns.GridColumn colidPartidos;
        private DevExpress.XtraGrid.Columns.GridColumn colstrPartidoCyrobex;
        private DevExpress.XtraGrid.Columns.GridColumn colstrAnoMes;
        private DevExpress.XtraGrid.Columns.GridColumn coldtmFecha;
        private DevExpress.XtraGrid.Columns.GridColumn colidLetrado;
        private DevExpress.XtraGrid.Columns.GridColumn colNOMBRE;
        private DevExpress.XtraGrid.Columns.GridColumn ColMovil;
        private DevExpress.XtraGrid.Columns.GridColumn colintSecuencia;
        private DevExpress.XtraGrid.Columns.GridColumn colintLetradoSustituido;
        private DevExpress.XtraGrid.Columns.GridColumn colNOMBRESUSTITUTO;
        private DevExpress.XtraGrid.Columns.GridColumn colintContadorAsistencias;
        public DevExpress.XtraEditors.LabelControl LblDelege;
        public DevExpress.XtraEditors.LabelControl lblDni;
        private DevExpress.XtraEditors.LabelControl labelControl2;
        private DevExpress.XtraEditors.LabelControl labelControl1;
        private DevExpress.XtraEditors.SimpleButton BtnBuscar;
        private DevExpress.XtraEditors.ComboBoxEdit comboBoxEditMes;
        private DevExpress.XtraEditors.ComboBoxEdit comboBoxEditAno;
        private DevExpress.XtraEditors.GridLookUpEdit gridLookUpEditPartido;
        private DevExpress.XtraGrid.Views.Grid.GridView gridLookUpEdit1View;
        private DevExpress.XtraGrid.Columns.GridColumn colstrNombre;
        public DevExpress.XtraEditors.LabelControl lbltmpstricac;
        private DevExpress.XtraEditors.LabelControl labelControl3;
        public DevExpress.XtraEditors.LabelControl lblold;
        private DevExpress.XtraEditors.SimpleButton BtnImprimir;
        public DevExpress.XtraEditors.LabelControl lblcolidcabecera;
        public DevExpress.XtraEditors.LabelControl lblidpartido;
        private DevExpress.XtraEditors.LabelControl labelControl4;
        private DevExpress.XtraEditors.LabelControl labelControl5;
        private DevExpress.XtraEditors.RadioGroup radioGroupLaLinea;
        private DevExpress.XtraGrid.Columns.GridColumn ColidGuardiasCabecera;
        private DevExpress.XtraGrid.Columns.GridColumn Fecha_Presentación;
        private DevExpress.XtraGrid.Columns.GridColumn ColTelefono;
        private DevExpress.XtraGrid.Columns.GridColumn ColTelefonoT;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(ListasGuardiasTodos));
            this.panelControl1 = new DevExpress.XtraEditors.PanelControl();
            this.labelControl4 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl5 = new DevExpress.XtraEditors.LabelControl();
            this.radioGroupLaLinea = new DevExpress.XtraEditors.RadioGroup();
            this.BtnImprimir = new DevExpress.XtraEditors.SimpleButton();
            this.lblidpartido = new DevExpress.XtraEditors.LabelControl();
            this.lblcolidcabecera = new DevExpress.XtraEditors.LabelControl();
            this.gridLookUpEditPartido = new DevExpress.XtraEditors.GridLookUpEdit();
            this.gridLookUpEdit1View = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.colstrNombre = new DevExpress.XtraGrid.Columns.GridColumn();
            this.lblold = new DevExpress.XtraEditors.LabelControl();
            this.labelControl3 = new DevExpress.XtraEditors.LabelControl();
            this.lbltmpstricac = new DevExpress.XtraEditors.LabelControl();
            this.comboBoxEditMes = new DevExpress.XtraEditors.ComboBoxEdit();
            this.comboBoxEditAno = new DevExpress.XtraEditors.ComboBoxEdit();
            this.BtnBuscar = new DevExpress.XtraEditors.SimpleButton();
            this.LblDelege = new DevExpress.XtraEditors.LabelControl();
            this.lblDni = new DevExpress.XtraEditors.LabelControl();
            this.labelControl2 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl1 = new DevExpress.XtraEditors.LabelControl();
            this.panelControl2 = new DevExpress.XtraEditors.PanelControl();
            this.gridControl1 = new DevExpress.XtraGrid.GridControl();
            this.gridViewG = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.colidGuardias = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colidPartidos = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colstrPartidoCyrobex = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colstrAnoMes = new DevExpress.XtraGrid.Columns.GridColumn();
            this.coldtmFecha = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colidLetrado = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colNOMBRE = new DevExpress.XtraGrid.Columns.GridColumn();
            this.ColMovil = new DevExpress.XtraGrid.Columns.GridColumn();
            this.ColTelefono = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colintSecuencia = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colintLetradoSustituido = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colNOMBRESUSTITUTO = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colintContadorAsistencias = new DevExpress.XtraGrid.Columns.GridColumn();
            this.ColidGuardiasCabecera = new DevExpress.XtraGrid.Columns.GridColumn();
            this.Fecha_Presentación = new DevExpress.XtraGrid.Columns.GridColumn();
            this.ColTelefonoT = new DevExpress.XtraGrid.Columns.GridColumn();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl1)).BeginInit();
            this.panelControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.radioGroupLaLinea.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridLookUpEditPartido.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridLookUpEdit1View)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.comboBoxEditMes.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.comboBoxEditAno.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl2)).BeginInit();
            this.panelControl2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.gridControl1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridViewG)).BeginInit();
            this.SuspendLayout();
            // 
            // panelControl1
            // 
            this.panelControl1.Controls.Add(this.labelControl4);
            this.panelControl1.Controls.Add(this.labelControl5);
            this.panelControl1.Controls.Add(this.radioGroupLaLinea);
            this.panelControl1.Controls.Add(this.BtnImprimir);
            this.panelControl1.Controls.Add(this.lblidpartido);
            this.panelControl1.Controls.Add(this.lblcolidcabecera);
            this.panelControl1.Controls.Add(this.gridLookUpEditPartido);
            this.panelControl1.Controls.Add(this.lblold);
            this.panelControl1.Controls.Add(this.labelControl3);
            this.panelControl1.Controls.Add(this.lbltmpstricac);
            this.panelControl1.Controls.Add(this.comboBoxEditMes);
            this.panelControl1.Controls.Add(this.comboBoxEditAno);
            this.panelControl1.Controls.Add(this.BtnBuscar);
            this.panelControl1.Controls.Add(this.LblDelege);
            this.panelControl1.Controls.Add(this.lblDni);
            this.panelControl1.Controls.Add(this.labelControl2);
            this.panelControl1.Controls.Add(this.labelControl1);
            this.panelControl1.Dock = System.Windows.Forms.DockStyle.Top;
            this.panelControl1.Location = new System.Drawing.Point(0, 0);
            this.panelControl1.Name = "panelControl1";
            this.panelControl1.Size = new System.Drawing.Size(2070, 85);
            this.panelControl1.TabIndex = 0;
            // 
            // labelControl4
            // 
            this.labelControl4.Location = new System.Drawing.Point(1937, 34);
            this.labelControl4.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl4.Name = "labelControl4";
            this.labelControl4.Size = new System.Drawing.Size(41, 19);
            this.labelControl4.TabIndex = 50;
            this.labelControl4.Text = "lblDni";
            this.labelControl4.Visible = false;
            // 
            // labelControl5
            // 
            this.labelControl5.Location = new System.Drawing.Point(1937, 50);
            this.labelControl5.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl5.Name = "labelControl5";
            this.labelControl5.Size = new System.Drawing.Size(94, 19);
            this.labelControl5.TabIndex = 49;
            this.labelControl5.Text = "labelControl1";
            this.labelControl5.Visible = false;
            // 
            // radioGroupLaLinea
            // 
            this.radioGroupLaLinea.Location = new System.Drawing.Point(1075, 23);
            this.radioGroupLaLinea.Margin = new System.Windows.Forms.Padding(4);
            this.radioGroupLaLinea.Name = "radioGroupLaLinea";
            this.radioGroupLaLinea.Properties.Items.AddRange(new DevExpress.XtraEditors.Controls.RadioGroupItem[] {
            new DevExpress.XtraEditors.Controls.RadioGroupItem("A", "Ascendente"),
            new DevExpress.XtraEditors.Controls.RadioGroupItem("D", "Descente")});
            this.radioGroupLaLinea.Size = new System.Drawing.Size(248, 45);
            this.radioGroupLaLinea.TabIndex = 48;
            // 
            // BtnImprimir
            // 
            this.BtnImprimir.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnImprimir.ImageOptions.Image")));
            this.BtnImprimir.Location = new System.Drawing.Point(1805, 22);
            this.BtnImprimir.Margin = new System.Windows.Forms.Padding(4);
            this.BtnImprimir.Name = "BtnImprimir";
            this.BtnImprimir.Size = new System.Drawing.Size(156, 47);
            this.BtnImprimir.TabIndex = 47;
            this.BtnImprimir.Text = "Imprimir";
            this.BtnImprimir.Click += new System.EventHandler(this.BtnImprimir_Click);
            // 
            // lblidpartido
            // 
            this.lblidpartido.Location = new System.Drawing.Point(1714, 22);
            this.lblidpartido.Margin = new System.Windows.Forms.Padding(4);
            this.lblidpartido.Name = "lblidpartido";
            this.lblidpartido.Size = new System.Drawing.Size(94, 19);
            this.lblidpartido.TabIndex = 46;
            this.lblidpartido.Text = "labelControl1";
            this.lblidpartido.Visible = false;
            // 
            // lblcolidcabecera
            // 
            this.lblcolidcabecera.Location = new System.Drawing.Point(1881, 15);
            this.lblcolidcabecera.Margin = new System.Windows.Forms.Padding(4);
            this.lblcolidcabecera.Name = "lblcolidcabecera";
            this.lblcolidcabecera.Size = new System.Drawing.Size(94, 19);
            this.lblcolidcabecera.TabIndex = 45;
            this.lblcolidcabecera.Text = "labelControl1";
            this.lblcolidcabecera.Visible = false;
            // 
            // gridLookUpEditPartido
            // 
            this.gridLookUpEditPartido.Location = new System.Drawing.Point(639, 32);
            this.gridLookUpEditPartido.Margin = new System.Windows.Forms.Padding(4);
            this.gridLookUpEditPartido.Name = "gridLookUpEditPartido";
            this.gridLookUpEditPartido.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.gridLookUpEditPartido.Properties.PopupView = this.gridLookUpEdit1View;
            this.gridLookUpEditPartido.Size = new System.Drawing.Size(394, 28);
            this.gridLookUpEditPartido.TabIndex = 44;
            // 
            // gridLookUpEdit1View
            // 
            this.gridLookUpEdit1View.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] {
            this.colstrNombre});
            this.gridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus;
            this.gridLookUpEdit1View.Name = "gridLookUpEdit1View";
            this.gridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = false;
            this.gridLookUpEdit1View.OptionsView.ShowGroupPanel = false;
            // 
            // colstrNombre
            // 
            this.colstrNombre.FieldName = "strNombre";
            this.colstrNombre.Name = "colstrNombre";
            this.colstrNombre.Visible = true;
            this.colstrNombre.VisibleIndex = 0;
            // 
            // lblold
            // 
            this.lblold.Location = new System.Drawing.Point(1881, 51);
            this.lblold.Margin = new System.Windows.Forms.Padding(4);
            this.lblold.Name = "lblold";
            this.lblold.Size = new System.Drawing.Size(94, 19);
            this.lblold.TabIndex = 43;
            this.lblold.Text = "labelControl1";
            this.lblold.Visible = false;
            // 
            // labelControl3
            // 
            this.labelControl3.Location = new System.Drawing.Point(547, 37);
            this.labelControl3.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl3.Name = "labelControl3";
            this.labelControl3.Size = new System.Drawing.Size(69, 19);
            this.labelControl3.TabIndex = 42;
            this.labelControl3.Text = "PARTIDO";
            // 
            // lbltmpstricac
            // 
            this.lbltmpstricac.Location = new System.Drawing.Point(1817, 50);
            this.lbltmpstricac.Margin = new System.Windows.Forms.Padding(4);
            this.lbltmpstricac.Name = "lbltmpstricac";
            this.lbltmpstricac.Size = new System.Drawing.Size(94, 19);
            this.lbltmpstricac.TabIndex = 41;
            this.lbltmpstricac.Text = "labelControl1";
            this.lbltmpstricac.Visible = false;
            // 
            // comboBoxEditMes
            // 
            this.comboBoxEditMes.Location = new System.Drawing.Point(339, 32);
            this.comboBoxEditMes.Margin = new System.Windows.Forms.Padding(4);
            this.comboBoxEditMes.Name = "comboBoxEditMes";
            this.comboBoxEditMes.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.comboBoxEditMes.Properties.Items.AddRange(new object[] {
            "Enero",
            "Febrero",
            "Marzo",
            "Abril",
            "Mayo",
            "Junio",
            "Julio",
            "Agosto",
            "Septiembre",
            "Octubre",
            "Noviembre",
            "Diciembre"});
            this.comboBoxEditMes.Size = new System.Drawing.Size(150, 28);
            this.comboBoxEditMes.TabIndex = 40;
            // 
            // comboBoxEditAno
            // 
            this.comboBoxEditAno.Location = new System.Drawing.Point(93, 32);
            this.comboBoxEditAno.Margin = new System.Windows.Forms.Padding(4);
            this.comboBoxEditAno.Name = "comboBoxEditAno";
            this.comboBoxEditAno.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.comboBoxEditAno.Size = new System.Drawing.Size(150, 28);
            this.comboBoxEditAno.TabIndex = 39;
            // 
            // BtnBuscar
            // 
            this.BtnBuscar.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnBuscar.ImageOptions.Image")));
            this.BtnBuscar.Location = new System.Drawing.Point(1357, 22);
            this.BtnBuscar.Margin = new System.Windows.Forms.Padding(4);
            this.BtnBuscar.Name = "BtnBuscar";
            this.BtnBuscar.Size = new System.Drawing.Size(156, 47);
            this.BtnBuscar.TabIndex = 38;
            this.BtnBuscar.Text = "Buscar";
            this.BtnBuscar.Click += new System.EventHandler(this.BtnBuscar_Click);
            // 
            // LblDelege
            // 
            this.LblDelege.Location = new System.Drawing.Point(1817, 22);
            this.LblDelege.Margin = new System.Windows.Forms.Padding(4);
            this.LblDelege.Name = "LblDelege";
            this.LblDelege.Size = new System.Drawing.Size(41, 19);
            this.LblDelege.TabIndex = 37;
            this.LblDelege.Text = "lblDni";
            this.LblDelege.Visible = false;
            // 
            // lblDni
            // 
            this.lblDni.Location = new System.Drawing.Point(1864, 22);
            this.lblDni.Margin = new System.Windows.Forms.Padding(4);
            this.lblDni.Name = "lblDni";
            this.lblDni.Size = new System.Drawing.Size(94, 19);
            this.lblDni.TabIndex = 36;
            this.lblDni.Text = "labelControl1";
            this.lblDni.Visible = false;
            // 
            // labelControl2
            // 
            this.labelControl2.Location = new System.Drawing.Point(285, 37);
            this.labelControl2.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl2.Name = "labelControl2";
            this.labelControl2.Size = new System.Drawing.Size(30, 19);
            this.labelControl2.TabIndex = 35;
            this.labelControl2.Text = "MES";
            // 
            // labelControl1
            // 
            this.labelControl1.Location = new System.Drawing.Point(40, 37);
            this.labelControl1.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl1.Name = "labelControl1";
            this.labelControl1.Size = new System.Drawing.Size(34, 19);
            this.labelControl1.TabIndex = 34;
            this.labelControl1.Text = "AÑO";
            // 
            // panelControl2
            // 
            this.panelControl2.Controls.Add(this.gridControl1);
            this.panelControl2.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panelControl2.Location = new System.Drawing.Point(0, 85);
            this.panelControl2.Name = "panelControl2";
            this.panelControl2.Size = new System.Drawing.Size(2070, 771);
            this.panelControl2.TabIndex = 1;
            // 
            // gridControl1
            // 
            this.gridControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.gridControl1.EmbeddedNavigator.Margin = new System.Windows.Forms.Padding(4);
            this.gridControl1.Location = new System.Drawing.Point(2, 2);
            this.gridControl1.MainView = this.gridViewG;
            this.gridControl1.Margin = new System.Windows.Forms.Padding(4);
            this.gridControl1.Name = "gridControl1";
            this.gridControl1.Size = new System.Drawing.Size(2066, 767);
            this.gridControl1.TabIndex = 1;
            this.gridControl1.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {
            this.gridViewG});
            // 
            // gridViewG
            // 
            this.gridViewG.Columns.AddRange(new DevExpress.XtraGrid.Columns.GridColumn[] {
            this.colidGuardias,
            this.colidPartidos,
            this.colstrPartidoCyrobex,
            this.colstrAnoMes,
            this.coldtmFecha,
            this.colidLetrado,
            this.colNOMBRE,
            this.ColMovil,
            this.ColTelefono,
            this.colintSecuencia,
            this.colintLetradoSustituido,
            this.colNOMBRESUSTITUTO,
            this.colintContadorAsistencias,
            this.ColidGuardiasCabecera,
            this.Fecha_Presentación,
            this.ColTelefonoT});
            this.gridViewG.DetailHeight = 512;
            this.gridViewG.FixedLineWidth = 3;
            this.gridViewG.GridControl = this.gridControl1;
            this.gridViewG.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always;
            this.gridViewG.Name = "gridViewG";
            this.gridViewG.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False;
            this.gridViewG.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.True;
            this.gridViewG.OptionsFilter.FilterEditorUseMenuForOperandsAndOperators = true;
            this.gridViewG.OptionsFind.AlwaysVisible = true;
            this.gridViewG.OptionsPrint.PrintFooter = false;
            this.gridViewG.OptionsPrint.PrintGroupFooter = false;
            this.gridViewG.OptionsView.ShowAutoFilterRow = true;
            this.gridViewG.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.ShowAlways;
            // 
            // colidGuardias
            // 
            this.colidGuardias.FieldName = "idGuardias";
            this.colidGuardias.MinWidth = 30;
            this.colidGuardias.Name = "colidGuardias";
            this.colidGuardias.Width = 112;
            // 
            // colidPartidos
            // 
            this.colidPartidos.FieldName = "idPartidos";
            this.colidPartidos.MinWidth = 30;
            this.colidPartidos.Name = "colidPartidos";
            this.colidPartidos.Visible = true;
            this.colidPartidos.VisibleIndex = 0;
            this.colidPartidos.Width = 112;
            // 
            // colstrPartidoCyrobex
            // 
            this.colstrPartidoCyrobex.Caption = "Partido";
            this.colstrPartidoCyrobex.FieldName = "strPartidoCyrobex";
            this.colstrPartidoCyrobex.MinWidth = 30;
            this.colstrPartidoCyrobex.Name = "colstrPartidoCyrobex";
            this.colstrPartidoCyrobex.OptionsColumn.AllowEdit = false;
            this.colstrPartidoCyrobex.OptionsColumn.ReadOnly = true;
            this.colstrPartidoCyrobex.Visible = true;
            this.colstrPartidoCyrobex.VisibleIndex = 1;
            this.colstrPartidoCyrobex.Width = 112;
            // 
            // colstrAnoMes
            // 
            this.colstrAnoMes.Caption = "AñoMes";
            this.colstrAnoMes.FieldName = "strAnoMes";
            this.colstrAnoMes.MinWidth = 30;
            this.colstrAnoMes.Name = "colstrAnoMes";
            this.colstrAnoMes.OptionsColumn.AllowEdit = false;
            this.colstrAnoMes.OptionsColumn.ReadOnly = true;
            this.colstrAnoMes.Visible = true;
            this.colstrAnoMes.VisibleIndex = 2;
            this.colstrAnoMes.Width = 112;
            // 
            // coldtmFecha
            // 
            this.coldtmFecha.Caption = "Fecha";
            this.coldtmFecha.FieldName = "fecha";
            this.coldtmFecha.MinWidth = 30;
            this.coldtmFecha.Name = "coldtmFecha";
            this.coldtmFecha.Visible = true;
            this.coldtmFecha.VisibleIndex = 3;
            this.coldtmFecha.Width = 112;
            // 
            // colidLetrado
            // 
            this.colidLetrado.Caption = "Letrado";
            this.colidLetrado.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            this.colidLetrado.FieldName = "idLetrado";
            this.colidLetrado.MinWidth = 30;
            this.colidLetrado.Name = "colidLetrado";
            this.colidLetrado.Visible = true;
            this.colidLetrado.VisibleIndex = 4;
            this.colidLetrado.Width = 112;
            // 
            // colNOMBRE
            // 
            this.colNOMBRE.Caption = "NOMBRE";
            this.colNOMBRE.FieldName = "NOMBRE";
            this.colNOMBRE.MinWidth = 30;
            this.colNOMBRE.Name = "colNOMBRE";
            this.colNOMBRE.OptionsColumn.AllowEdit = false;
            this.colNOMBRE.OptionsColumn.ReadOnly = true;
            this.colNOMBRE.Visible = true;
            this.colNOMBRE.VisibleIndex = 5;
            this.colNOMBRE.Width = 112;
            // 
            // ColMovil
            // 
            this.ColMovil.Caption = "Movil";
            this.ColMovil.FieldName = "strMovil";
            this.ColMovil.MinWidth = 30;
            this.ColMovil.Name = "ColMovil";
            this.ColMovil.Visible = true;
            this.ColMovil.VisibleIndex = 6;
            this.ColMovil.Width = 112;
            // 
            // ColTelefono
            // 
            this.ColTelefono.Caption = "Telefono";
            this.ColTelefono.FieldName = "strTelefono";
            this.ColTelefono.MinWidth = 30;
            this.ColTelefono.Name = "ColTelefono";
            this.ColTelefono.Visible = true;
            this.ColTelefono.VisibleIndex = 7;
            this.ColTelefono.Width = 112;
            // 
            // colintSecuencia
            // 
            this.colintSecuencia.Caption = "Secuencia";
            this.colintSecuencia.FieldName = "intSecuencia";
            this.colintSecuencia.MinWidth = 30;
            this.colintSecuencia.Name = "colintSecuencia";
            this.colintSecuencia.Visible = true;
            this.colintSecuencia.VisibleIndex = 8;
            this.colintSecuencia.Width = 112;
            // 
            // colintLetradoSustituido
            // 
            this.colintLetradoSustituido.Caption = "Letrado Sus.";
            this.colintLetradoSustituido.FieldName = "intLetradoSustituido";
            this.colintLetradoSustituido.MinWidth = 30;
            this.colintLetradoSustituido.Name = "colintLetradoSustituido";
            this.colintLetradoSustituido.OptionsColumn.ReadOnly = true;
            this.colintLetradoSustituido.Visible = true;
            this.colintLetradoSustituido.VisibleIndex = 9;
            this.colintLetradoSustituido.Width = 112;
            // 
            // colNOMBRESUSTITUTO
            // 
            this.colNOMBRESUSTITUTO.Caption = "Nombre Sus.";
            this.colNOMBRESUSTITUTO.FieldName = "NOMBRESUSTITUTO";
            this.colNOMBRESUSTITUTO.MinWidth = 30;
            this.colNOMBRESUSTITUTO.Name = "colNOMBRESUSTITUTO";
            this.colNOMBRESUSTITUTO.OptionsColumn.AllowEdit = false;
            this.colNOMBRESUSTITUTO.OptionsColumn.ReadOnly = true;
            this.colNOMBRESUSTITUTO.Visible = true;
            this.colNOMBRESUSTITUTO.VisibleIndex = 10;
            this.colNOMBRESUSTITUTO.Width = 112;
            // 
            // colintContadorAsistencias
            // 
            this.colintContadorAsistencias.Caption = "Contador";
            this.colintContadorAsistencias.FieldName = "intContadorAsistencias";
            this.colintContadorAsistencias.MinWidth = 30;
            this.colintContadorAsistencias.Name = "colintContadorAsistencias";
            this.colintContadorAsistencias.OptionsColumn.AllowEdit = false;
            this.colintContadorAsistencias.OptionsColumn.ReadOnly = true;
            this.colintContadorAsistencias.Visible = true;
            this.colintContadorAsistencias.VisibleIndex = 11;
            this.colintContadorAsistencias.Width = 112;
            // 
            // ColidGuardiasCabecera
            // 
            this.ColidGuardiasCabecera.Caption = "idGuardiasCabecera";
            this.ColidGuardiasCabecera.FieldName = "idGuardiasCabecera";
            this.ColidGuardiasCabecera.MinWidth = 30;
            this.ColidGuardiasCabecera.Name = "ColidGuardiasCabecera";
            this.ColidGuardiasCabecera.Width = 112;
            // 
            // Fecha_Presentación
            // 
            this.Fecha_Presentación.Caption = "Fecha Presentación";
            this.Fecha_Presentación.FieldName = "Fecha_Presentado";
            this.Fecha_Presentación.MinWidth = 30;
            this.Fecha_Presentación.Name = "Fecha_Presentación";
            this.Fecha_Presentación.Visible = true;
            this.Fecha_Presentación.VisibleIndex = 12;
            this.Fecha_Presentación.Width = 112;
            // 
            // ColTelefonoT
            // 
            this.ColTelefonoT.Caption = "Telefonos_OPC";
            this.ColTelefonoT.FieldName = "TELEFONO";
            this.ColTelefonoT.MinWidth = 30;
            this.ColTelefonoT.Name = "ColTelefonoT";
            this.ColTelefonoT.Visible = true;
            this.ColTelefonoT.VisibleIndex = 13;
            this.ColTelefonoT.Width = 112;
            // 
            // ListasGuardiasTodos
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(9F, 19F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(2070, 856);
            this.Controls.Add(this.panelControl2);
            this.Controls.Add(this.panelControl1);
            this.Name = "ListasGuardiasTodos";
            this.Text = "ListasGuardiasTodos";
            this.Load += new System.EventHandler(this.ListasGuardiasTodos_Load);
            ((System.ComponentModel.ISupportInitialize)(this.panelControl1)).EndInit();
            this.panelControl1.ResumeLayout(false);
            this.panelControl1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.radioGroupLaLinea.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridLookUpEditPartido.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridLookUpEdit1View)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.comboBoxEditMes.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.comboBoxEditAno.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl2)).EndInit();
            this.panelControl2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.gridControl1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridViewG)).EndInit();
            this.ResumeLayout(false);

        }

        #endregion
    }
}
