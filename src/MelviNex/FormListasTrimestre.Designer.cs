using System;
using System.Windows;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraGrid.Appearance;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid;

namespace MelviNex
{
    public partial class FormListasTrimestre
    {
        private void InitializeComponent()
        {
            var resources = new System.ComponentModel.ComponentResourceManager(typeof(FormListasTrimestre));
            this.panelControl1 = new DevExpress.XtraEditors.PanelControl();
            this.gridRepe = new DevExpress.XtraGrid.GridControl();
            this.gridView1 = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.panelControl3 = new DevExpress.XtraEditors.PanelControl();
            this.panelControl5 = new DevExpress.XtraEditors.PanelControl();
            this.gridControlLista = new DevExpress.XtraGrid.GridControl();
            this.gridViewG = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.colidGuardias = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colidPartidos = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colstrPartidoCyrobex = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colstrAnoMes = new DevExpress.XtraGrid.Columns.GridColumn();
            this.coldtmFecha = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colidLetrado = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colNOMBRE = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colintSecuencia = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colintLetradoSustituido = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colNOMBRESUSTITUTO = new DevExpress.XtraGrid.Columns.GridColumn();
            this.colintContadorAsistencias = new DevExpress.XtraGrid.Columns.GridColumn();
            this.ColidGuardiasCabecera = new DevExpress.XtraGrid.Columns.GridColumn();
            this.panelControl4 = new DevExpress.XtraEditors.PanelControl();
            this.ListDuplicados = new DevExpress.XtraEditors.ListBoxControl();
            this.panelControl2 = new DevExpress.XtraEditors.PanelControl();
            this.labelControl4 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl5 = new DevExpress.XtraEditors.LabelControl();
            this.lblidpartido = new DevExpress.XtraEditors.LabelControl();
            this.lblcolidcabecera = new DevExpress.XtraEditors.LabelControl();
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
            this.comboPartido = new DevExpress.XtraEditors.ComboBoxEdit();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl1)).BeginInit();
            this.panelControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.gridRepe)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridView1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl3)).BeginInit();
            this.panelControl3.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl5)).BeginInit();
            this.panelControl5.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.gridControlLista)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridViewG)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl4)).BeginInit();
            this.panelControl4.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ListDuplicados)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl2)).BeginInit();
            this.panelControl2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.comboBoxEditMes.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.comboBoxEditAno.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.comboPartido.Properties)).BeginInit();
            this.SuspendLayout();
            // 
            // panelControl1
            // 
            this.panelControl1.Controls.Add(this.gridRepe);
            this.panelControl1.Controls.Add(this.panelControl3);
            this.panelControl1.Controls.Add(this.panelControl2);
            this.panelControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panelControl1.Location = new System.Drawing.Point(0, 0);
            this.panelControl1.Margin = new System.Windows.Forms.Padding(4);
            this.panelControl1.Name = "panelControl1";
            this.panelControl1.Size = new System.Drawing.Size(2070, 856);
            this.panelControl1.TabIndex = 0;
            // 
            // gridRepe
            // 
            this.gridRepe.Dock = System.Windows.Forms.DockStyle.Fill;
            this.gridRepe.EmbeddedNavigator.Margin = new System.Windows.Forms.Padding(4);
            this.gridRepe.Location = new System.Drawing.Point(2, 625);
            this.gridRepe.MainView = this.gridView1;
            this.gridRepe.Margin = new System.Windows.Forms.Padding(4);
            this.gridRepe.Name = "gridRepe";
            this.gridRepe.Size = new System.Drawing.Size(2066, 229);
            this.gridRepe.TabIndex = 3;
            this.gridRepe.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {
            this.gridView1});
            // 
            // gridView1
            // 
            this.gridView1.DetailHeight = 512;
            this.gridView1.FixedLineWidth = 3;
            this.gridView1.GridControl = this.gridRepe;
            this.gridView1.Name = "gridView1";
            // 
            // panelControl3
            // 
            this.panelControl3.Controls.Add(this.panelControl5);
            this.panelControl3.Controls.Add(this.panelControl4);
            this.panelControl3.Dock = System.Windows.Forms.DockStyle.Top;
            this.panelControl3.Location = new System.Drawing.Point(2, 93);
            this.panelControl3.Margin = new System.Windows.Forms.Padding(4);
            this.panelControl3.Name = "panelControl3";
            this.panelControl3.Size = new System.Drawing.Size(2066, 532);
            this.panelControl3.TabIndex = 2;
            // 
            // panelControl5
            // 
            this.panelControl5.Controls.Add(this.gridControlLista);
            this.panelControl5.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panelControl5.Location = new System.Drawing.Point(2, 2);
            this.panelControl5.Margin = new System.Windows.Forms.Padding(4);
            this.panelControl5.Name = "panelControl5";
            this.panelControl5.Size = new System.Drawing.Size(1612, 528);
            this.panelControl5.TabIndex = 1;
            // 
            // gridControlLista
            // 
            this.gridControlLista.Dock = System.Windows.Forms.DockStyle.Fill;
            this.gridControlLista.EmbeddedNavigator.Margin = new System.Windows.Forms.Padding(4);
            this.gridControlLista.Location = new System.Drawing.Point(2, 2);
            this.gridControlLista.MainView = this.gridViewG;
            this.gridControlLista.Margin = new System.Windows.Forms.Padding(4);
            this.gridControlLista.Name = "gridControlLista";
            this.gridControlLista.Size = new System.Drawing.Size(1608, 524);
            this.gridControlLista.TabIndex = 1;
            this.gridControlLista.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {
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
            this.colintSecuencia,
            this.colintLetradoSustituido,
            this.colNOMBRESUSTITUTO,
            this.colintContadorAsistencias,
            this.ColidGuardiasCabecera});
            this.gridViewG.DetailHeight = 512;
            this.gridViewG.FixedLineWidth = 3;
            this.gridViewG.GridControl = this.gridControlLista;
            this.gridViewG.Name = "gridViewG";
            this.gridViewG.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False;
            this.gridViewG.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.True;
            this.gridViewG.OptionsDetail.AllowOnlyOneMasterRowExpanded = true;
            this.gridViewG.OptionsDetail.EnableMasterViewMode = false;
            this.gridViewG.OptionsFilter.FilterEditorUseMenuForOperandsAndOperators = true;
            this.gridViewG.OptionsFind.AlwaysVisible = true;
            this.gridViewG.OptionsPrint.PrintFooter = false;
            this.gridViewG.OptionsPrint.PrintGroupFooter = false;
            this.gridViewG.OptionsView.ColumnAutoWidth = false;
            this.gridViewG.OptionsView.ShowAutoFilterRow = true;
            this.gridViewG.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.ShowAlways;
            // 
            // colidGuardias
            // 
            this.colidGuardias.FieldName = "idGuardias";
            this.colidGuardias.MinWidth = 30;
            this.colidGuardias.Name = "colidGuardias";
            this.colidGuardias.OptionsFilter.AllowFilter = false;
            this.colidGuardias.OptionsFilter.FilterBySortField = DevExpress.Utils.DefaultBoolean.False;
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
            this.colNOMBRE.FieldName = "NOMBRE";
            this.colNOMBRE.MinWidth = 30;
            this.colNOMBRE.Name = "colNOMBRE";
            this.colNOMBRE.OptionsColumn.AllowEdit = false;
            this.colNOMBRE.OptionsColumn.ReadOnly = true;
            this.colNOMBRE.Visible = true;
            this.colNOMBRE.VisibleIndex = 5;
            this.colNOMBRE.Width = 112;
            // 
            // colintSecuencia
            // 
            this.colintSecuencia.Caption = "Secuencia";
            this.colintSecuencia.FieldName = "intSecuencia";
            this.colintSecuencia.MinWidth = 30;
            this.colintSecuencia.Name = "colintSecuencia";
            this.colintSecuencia.Visible = true;
            this.colintSecuencia.VisibleIndex = 6;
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
            this.colintLetradoSustituido.VisibleIndex = 7;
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
            this.colNOMBRESUSTITUTO.VisibleIndex = 8;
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
            this.colintContadorAsistencias.VisibleIndex = 9;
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
            // panelControl4
            // 
            this.panelControl4.Controls.Add(this.ListDuplicados);
            this.panelControl4.Dock = System.Windows.Forms.DockStyle.Right;
            this.panelControl4.Location = new System.Drawing.Point(1614, 2);
            this.panelControl4.Margin = new System.Windows.Forms.Padding(4);
            this.panelControl4.Name = "panelControl4";
            this.panelControl4.Size = new System.Drawing.Size(450, 528);
            this.panelControl4.TabIndex = 0;
            // 
            // ListDuplicados
            // 
            this.ListDuplicados.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ListDuplicados.Location = new System.Drawing.Point(2, 2);
            this.ListDuplicados.Margin = new System.Windows.Forms.Padding(4);
            this.ListDuplicados.Name = "ListDuplicados";
            this.ListDuplicados.Size = new System.Drawing.Size(446, 524);
            this.ListDuplicados.TabIndex = 0;
            // 
            // panelControl2
            // 
            this.panelControl2.Controls.Add(this.labelControl4);
            this.panelControl2.Controls.Add(this.labelControl5);
            this.panelControl2.Controls.Add(this.lblidpartido);
            this.panelControl2.Controls.Add(this.lblcolidcabecera);
            this.panelControl2.Controls.Add(this.lblold);
            this.panelControl2.Controls.Add(this.labelControl3);
            this.panelControl2.Controls.Add(this.lbltmpstricac);
            this.panelControl2.Controls.Add(this.comboBoxEditMes);
            this.panelControl2.Controls.Add(this.comboBoxEditAno);
            this.panelControl2.Controls.Add(this.BtnBuscar);
            this.panelControl2.Controls.Add(this.LblDelege);
            this.panelControl2.Controls.Add(this.lblDni);
            this.panelControl2.Controls.Add(this.labelControl2);
            this.panelControl2.Controls.Add(this.labelControl1);
            this.panelControl2.Controls.Add(this.comboPartido);
            this.panelControl2.Dock = System.Windows.Forms.DockStyle.Top;
            this.panelControl2.Location = new System.Drawing.Point(2, 2);
            this.panelControl2.Margin = new System.Windows.Forms.Padding(4);
            this.panelControl2.Name = "panelControl2";
            this.panelControl2.Size = new System.Drawing.Size(2066, 91);
            this.panelControl2.TabIndex = 1;
            // 
            // labelControl4
            // 
            this.labelControl4.Location = new System.Drawing.Point(1954, 34);
            this.labelControl4.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl4.Name = "labelControl4";
            this.labelControl4.Size = new System.Drawing.Size(41, 19);
            this.labelControl4.TabIndex = 32;
            this.labelControl4.Text = "lblDni";
            this.labelControl4.Visible = false;
            // 
            // labelControl5
            // 
            this.labelControl5.Location = new System.Drawing.Point(1954, 50);
            this.labelControl5.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl5.Name = "labelControl5";
            this.labelControl5.Size = new System.Drawing.Size(94, 19);
            this.labelControl5.TabIndex = 31;
            this.labelControl5.Text = "labelControl1";
            this.labelControl5.Visible = false;
            // 
            // lblidpartido
            // 
            this.lblidpartido.Location = new System.Drawing.Point(1731, 22);
            this.lblidpartido.Margin = new System.Windows.Forms.Padding(4);
            this.lblidpartido.Name = "lblidpartido";
            this.lblidpartido.Size = new System.Drawing.Size(94, 19);
            this.lblidpartido.TabIndex = 28;
            this.lblidpartido.Text = "labelControl1";
            this.lblidpartido.Visible = false;
            // 
            // lblcolidcabecera
            // 
            this.lblcolidcabecera.Location = new System.Drawing.Point(1898, 15);
            this.lblcolidcabecera.Margin = new System.Windows.Forms.Padding(4);
            this.lblcolidcabecera.Name = "lblcolidcabecera";
            this.lblcolidcabecera.Size = new System.Drawing.Size(94, 19);
            this.lblcolidcabecera.TabIndex = 27;
            this.lblcolidcabecera.Text = "labelControl1";
            this.lblcolidcabecera.Visible = false;
            // 
            // lblold
            // 
            this.lblold.Location = new System.Drawing.Point(1898, 51);
            this.lblold.Margin = new System.Windows.Forms.Padding(4);
            this.lblold.Name = "lblold";
            this.lblold.Size = new System.Drawing.Size(94, 19);
            this.lblold.TabIndex = 25;
            this.lblold.Text = "labelControl1";
            this.lblold.Visible = false;
            // 
            // labelControl3
            // 
            this.labelControl3.Location = new System.Drawing.Point(564, 37);
            this.labelControl3.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl3.Name = "labelControl3";
            this.labelControl3.Size = new System.Drawing.Size(69, 19);
            this.labelControl3.TabIndex = 24;
            this.labelControl3.Text = "PARTIDO";
            // 
            // lbltmpstricac
            // 
            this.lbltmpstricac.Location = new System.Drawing.Point(1834, 50);
            this.lbltmpstricac.Margin = new System.Windows.Forms.Padding(4);
            this.lbltmpstricac.Name = "lbltmpstricac";
            this.lbltmpstricac.Size = new System.Drawing.Size(94, 19);
            this.lbltmpstricac.TabIndex = 22;
            this.lbltmpstricac.Text = "labelControl1";
            this.lbltmpstricac.Visible = false;
            // 
            // comboBoxEditMes
            // 
            this.comboBoxEditMes.Location = new System.Drawing.Point(378, 32);
            this.comboBoxEditMes.Margin = new System.Windows.Forms.Padding(4);
            this.comboBoxEditMes.Name = "comboBoxEditMes";
            this.comboBoxEditMes.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.comboBoxEditMes.Properties.Items.AddRange(new object[] {
            "1",
            "2",
            "3",
            "4"});
            this.comboBoxEditMes.Size = new System.Drawing.Size(150, 28);
            this.comboBoxEditMes.TabIndex = 21;
            // 
            // comboBoxEditAno
            // 
            this.comboBoxEditAno.Location = new System.Drawing.Point(110, 32);
            this.comboBoxEditAno.Margin = new System.Windows.Forms.Padding(4);
            this.comboBoxEditAno.Name = "comboBoxEditAno";
            this.comboBoxEditAno.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.comboBoxEditAno.Properties.Items.AddRange(new object[] {
            "2023",
            "2022"});
            this.comboBoxEditAno.Size = new System.Drawing.Size(150, 28);
            this.comboBoxEditAno.TabIndex = 20;
            // 
            // BtnBuscar
            // 
            this.BtnBuscar.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnBuscar.ImageOptions.Image")));
            this.BtnBuscar.Location = new System.Drawing.Point(1374, 22);
            this.BtnBuscar.Margin = new System.Windows.Forms.Padding(4);
            this.BtnBuscar.Name = "BtnBuscar";
            this.BtnBuscar.Size = new System.Drawing.Size(156, 47);
            this.BtnBuscar.TabIndex = 19;
            this.BtnBuscar.Text = "Buscar";
            this.BtnBuscar.Click += new System.EventHandler(this.BtnBuscar_Click);
            // 
            // LblDelege
            // 
            this.LblDelege.Location = new System.Drawing.Point(1834, 22);
            this.LblDelege.Margin = new System.Windows.Forms.Padding(4);
            this.LblDelege.Name = "LblDelege";
            this.LblDelege.Size = new System.Drawing.Size(41, 19);
            this.LblDelege.TabIndex = 18;
            this.LblDelege.Text = "lblDni";
            this.LblDelege.Visible = false;
            // 
            // lblDni
            // 
            this.lblDni.Location = new System.Drawing.Point(1881, 22);
            this.lblDni.Margin = new System.Windows.Forms.Padding(4);
            this.lblDni.Name = "lblDni";
            this.lblDni.Size = new System.Drawing.Size(94, 19);
            this.lblDni.TabIndex = 17;
            this.lblDni.Text = "labelControl1";
            this.lblDni.Visible = false;
            // 
            // labelControl2
            // 
            this.labelControl2.Location = new System.Drawing.Point(302, 37);
            this.labelControl2.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl2.Name = "labelControl2";
            this.labelControl2.Size = new System.Drawing.Size(68, 19);
            this.labelControl2.TabIndex = 16;
            this.labelControl2.Text = "Trimestre";
            // 
            // labelControl1
            // 
            this.labelControl1.Location = new System.Drawing.Point(57, 37);
            this.labelControl1.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl1.Name = "labelControl1";
            this.labelControl1.Size = new System.Drawing.Size(34, 19);
            this.labelControl1.TabIndex = 15;
            this.labelControl1.Text = "AÑO";
            // 
            // comboPartido
            // 
            this.comboPartido.Location = new System.Drawing.Point(656, 32);
            this.comboPartido.Margin = new System.Windows.Forms.Padding(4);
            this.comboPartido.Name = "comboPartido";
            this.comboPartido.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.comboPartido.Properties.Items.AddRange(new object[] {
            "Algeciras",
            "La Linea"});
            this.comboPartido.Properties.NullText = "[Vacío]";
            this.comboPartido.Properties.PopupSizeable = true;
            this.comboPartido.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor;
            this.comboPartido.Size = new System.Drawing.Size(340, 28);
            this.comboPartido.TabIndex = 26;
            // 
            // FormListasTrimestre
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(9F, 19F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(2070, 856);
            this.Controls.Add(this.panelControl1);
            this.Margin = new System.Windows.Forms.Padding(4);
            this.Name = "FormListasTrimestre";
            this.Text = "Form Listas Trimestre";
            this.Load += new System.EventHandler(this.FormListasTrimestre_Load);
            ((System.ComponentModel.ISupportInitialize)(this.panelControl1)).EndInit();
            this.panelControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.gridRepe)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridView1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl3)).EndInit();
            this.panelControl3.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.panelControl5)).EndInit();
            this.panelControl5.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.gridControlLista)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridViewG)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl4)).EndInit();
            this.panelControl4.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ListDuplicados)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl2)).EndInit();
            this.panelControl2.ResumeLayout(false);
            this.panelControl2.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.comboBoxEditMes.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.comboBoxEditAno.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.comboPartido.Properties)).EndInit();
            this.ResumeLayout(false);
        }
    }
}
