namespace MelviNex
{
    partial class FormRepresentante
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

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
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(FormRepresentante));
            this.panelControl1 = new DevExpress.XtraEditors.PanelControl();
            this.panelControl5 = new DevExpress.XtraEditors.PanelControl();
            this.gridControlfamilia = new DevExpress.XtraGrid.GridControl();
            this.gridViewFami = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.gridControlpareja = new DevExpress.XtraGrid.GridControl();
            this.gridViewPAreja = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.gridControlrepres = new DevExpress.XtraGrid.GridControl();
            this.gridViewTutor = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.panelControl3 = new DevExpress.XtraEditors.PanelControl();
            this.Numeroold = new DevExpress.XtraEditors.LabelControl();
            this.lblNie = new DevExpress.XtraEditors.LabelControl();
            this.lbldeleg = new DevExpress.XtraEditors.LabelControl();
            this.lbldnipersonal = new DevExpress.XtraEditors.LabelControl();
            this.BtnAñadir = new DevExpress.XtraEditors.SimpleButton();
            this.RadioSExo = new DevExpress.XtraEditors.RadioGroup();
            this.BtnCAncelar = new DevExpress.XtraEditors.SimpleButton();
            this.BtnAceptar = new DevExpress.XtraEditors.SimpleButton();
            this.checkAuto = new DevExpress.XtraEditors.CheckEdit();
            this.gridLookUpEditparent = new DevExpress.XtraEditors.GridLookUpEdit();
            this.fPARENTESCOBindingSource = new System.Windows.Forms.BindingSource(this.components);
            this.eXPJGDELEGDataSet = new EXPJGDELEGDataSet();
            this.gridView1 = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.labelControl8 = new DevExpress.XtraEditors.LabelControl();
            this.lblnumero = new DevExpress.XtraEditors.LabelControl();
            this.gridLookUpEdittupodoc = new DevExpress.XtraEditors.GridLookUpEdit();
            this.fTIPOIDENTIFICACIONBindingSource = new System.Windows.Forms.BindingSource(this.components);
            this.dataSetTEMISA = new DataSetTEMISA();
            this.gridLookUpEdit1View = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.labelControl6 = new DevExpress.XtraEditors.LabelControl();
            this.textApe2 = new DevExpress.XtraEditors.TextEdit();
            this.labelControl5 = new DevExpress.XtraEditors.LabelControl();
            this.textNom = new DevExpress.XtraEditors.TextEdit();
            this.labelControl4 = new DevExpress.XtraEditors.LabelControl();
            this.texApe1 = new DevExpress.XtraEditors.TextEdit();
            this.labelControl3 = new DevExpress.XtraEditors.LabelControl();
            this.texDNI = new DevExpress.XtraEditors.TextEdit();
            this.labelControl2 = new DevExpress.XtraEditors.LabelControl();
            this.panelControl4 = new DevExpress.XtraEditors.PanelControl();
            this.panelControl2 = new DevExpress.XtraEditors.PanelControl();
            this.LblTitulo = new DevExpress.XtraEditors.LabelControl();
            this.fTIPOIDENTIFICACIONTableAdapter = new MelviNex.DataSetTEMISATableAdapters.FTIPOIDENTIFICACIONTableAdapter();
            this.fPARENTESCOTableAdapter = new MelviNex.EXPJGDELEGDataSetTableAdapters.FPARENTESCOTableAdapter();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl1)).BeginInit();
            this.panelControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl5)).BeginInit();
            this.panelControl5.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.gridControlfamilia)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridViewFami)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridControlpareja)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridViewPAreja)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridControlrepres)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridViewTutor)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl3)).BeginInit();
            this.panelControl3.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.RadioSExo.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.checkAuto.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridLookUpEditparent.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.fPARENTESCOBindingSource)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.eXPJGDELEGDataSet)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridView1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridLookUpEdittupodoc.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.fTIPOIDENTIFICACIONBindingSource)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dataSetTEMISA)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridLookUpEdit1View)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textApe2.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textNom.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.texApe1.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.texDNI.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl4)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl2)).BeginInit();
            this.panelControl2.SuspendLayout();
            this.SuspendLayout();
            // 
            // panelControl1
            // 
            this.panelControl1.Controls.Add(this.panelControl5);
            this.panelControl1.Controls.Add(this.panelControl3);
            this.panelControl1.Controls.Add(this.panelControl2);
            this.panelControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panelControl1.Location = new System.Drawing.Point(0, 0);
            this.panelControl1.Name = "panelControl1";
            this.panelControl1.Size = new System.Drawing.Size(1045, 661);
            this.panelControl1.TabIndex = 0;
            // 
            // panelControl5
            // 
            this.panelControl5.Controls.Add(this.gridControlfamilia);
            this.panelControl5.Controls.Add(this.gridControlpareja);
            this.panelControl5.Controls.Add(this.gridControlrepres);
            this.panelControl5.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panelControl5.Location = new System.Drawing.Point(2, 303);
            this.panelControl5.Name = "panelControl5";
            this.panelControl5.Size = new System.Drawing.Size(1041, 356);
            this.panelControl5.TabIndex = 2;
            // 
            // gridControlfamilia
            // 
            this.gridControlfamilia.Dock = System.Windows.Forms.DockStyle.Fill;
            this.gridControlfamilia.Location = new System.Drawing.Point(2, 180);
            this.gridControlfamilia.MainView = this.gridViewFami;
            this.gridControlfamilia.Name = "gridControlfamilia";
            this.gridControlfamilia.Size = new System.Drawing.Size(1037, 174);
            this.gridControlfamilia.TabIndex = 2;
            this.gridControlfamilia.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {
            this.gridViewFami});
            // 
            // gridViewFami
            // 
            this.gridViewFami.FixedLineWidth = 3;
            this.gridViewFami.GridControl = this.gridControlfamilia;
            this.gridViewFami.Name = "gridViewFami";
            this.gridViewFami.OptionsEditForm.PopupEditFormWidth = 533;
            this.gridViewFami.OptionsView.ShowGroupPanel = false;
            this.gridViewFami.OptionsView.ShowViewCaption = true;
            this.gridViewFami.ViewCaption = "Familiares";
            // 
            // gridControlpareja
            // 
            this.gridControlpareja.Dock = System.Windows.Forms.DockStyle.Top;
            this.gridControlpareja.Location = new System.Drawing.Point(2, 91);
            this.gridControlpareja.MainView = this.gridViewPAreja;
            this.gridControlpareja.Name = "gridControlpareja";
            this.gridControlpareja.Size = new System.Drawing.Size(1037, 89);
            this.gridControlpareja.TabIndex = 1;
            this.gridControlpareja.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {
            this.gridViewPAreja});
            // 
            // gridViewPAreja
            // 
            this.gridViewPAreja.FixedLineWidth = 3;
            this.gridViewPAreja.GridControl = this.gridControlpareja;
            this.gridViewPAreja.Name = "gridViewPAreja";
            this.gridViewPAreja.OptionsEditForm.PopupEditFormWidth = 533;
            this.gridViewPAreja.OptionsView.ShowGroupPanel = false;
            this.gridViewPAreja.OptionsView.ShowViewCaption = true;
            this.gridViewPAreja.ViewCaption = "Pareja/Conyugue";
            // 
            // gridControlrepres
            // 
            this.gridControlrepres.Dock = System.Windows.Forms.DockStyle.Top;
            this.gridControlrepres.Location = new System.Drawing.Point(2, 2);
            this.gridControlrepres.MainView = this.gridViewTutor;
            this.gridControlrepres.Name = "gridControlrepres";
            this.gridControlrepres.Size = new System.Drawing.Size(1037, 89);
            this.gridControlrepres.TabIndex = 0;
            this.gridControlrepres.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {
            this.gridViewTutor});
            // 
            // gridViewTutor
            // 
            this.gridViewTutor.FixedLineWidth = 3;
            this.gridViewTutor.GridControl = this.gridControlrepres;
            this.gridViewTutor.Name = "gridViewTutor";
            this.gridViewTutor.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.Click;
            this.gridViewTutor.OptionsEditForm.PopupEditFormWidth = 533;
            this.gridViewTutor.OptionsEditForm.ShowUpdateCancelPanel = DevExpress.Utils.DefaultBoolean.True;
            this.gridViewTutor.OptionsView.ShowGroupPanel = false;
            this.gridViewTutor.OptionsView.ShowViewCaption = true;
            this.gridViewTutor.ViewCaption = "Representante Legal";
            // 
            // panelControl3
            // 
            this.panelControl3.Controls.Add(this.Numeroold);
            this.panelControl3.Controls.Add(this.lblNie);
            this.panelControl3.Controls.Add(this.lbldeleg);
            this.panelControl3.Controls.Add(this.lbldnipersonal);
            this.panelControl3.Controls.Add(this.BtnAñadir);
            this.panelControl3.Controls.Add(this.RadioSExo);
            this.panelControl3.Controls.Add(this.BtnCAncelar);
            this.panelControl3.Controls.Add(this.BtnAceptar);
            this.panelControl3.Controls.Add(this.checkAuto);
            this.panelControl3.Controls.Add(this.gridLookUpEditparent);
            this.panelControl3.Controls.Add(this.labelControl8);
            this.panelControl3.Controls.Add(this.lblnumero);
            this.panelControl3.Controls.Add(this.gridLookUpEdittupodoc);
            this.panelControl3.Controls.Add(this.labelControl6);
            this.panelControl3.Controls.Add(this.textApe2);
            this.panelControl3.Controls.Add(this.labelControl5);
            this.panelControl3.Controls.Add(this.textNom);
            this.panelControl3.Controls.Add(this.labelControl4);
            this.panelControl3.Controls.Add(this.texApe1);
            this.panelControl3.Controls.Add(this.labelControl3);
            this.panelControl3.Controls.Add(this.texDNI);
            this.panelControl3.Controls.Add(this.labelControl2);
            this.panelControl3.Controls.Add(this.panelControl4);
            this.panelControl3.Dock = System.Windows.Forms.DockStyle.Top;
            this.panelControl3.Location = new System.Drawing.Point(2, 69);
            this.panelControl3.Name = "panelControl3";
            this.panelControl3.Size = new System.Drawing.Size(1041, 234);
            this.panelControl3.TabIndex = 1;
            // 
            // Numeroold
            // 
            this.Numeroold.Location = new System.Drawing.Point(900, 19);
            this.Numeroold.Name = "Numeroold";
            this.Numeroold.Size = new System.Drawing.Size(6, 13);
            this.Numeroold.TabIndex = 161;
            this.Numeroold.Text = "0";
            this.Numeroold.Visible = false;
            // 
            // lblNie
            // 
            this.lblNie.Location = new System.Drawing.Point(871, 19);
            this.lblNie.Name = "lblNie";
            this.lblNie.Size = new System.Drawing.Size(6, 13);
            this.lblNie.TabIndex = 160;
            this.lblNie.Text = "0";
            this.lblNie.Visible = false;
            // 
            // lbldeleg
            // 
            this.lbldeleg.Location = new System.Drawing.Point(948, 35);
            this.lbldeleg.Name = "lbldeleg";
            this.lbldeleg.Size = new System.Drawing.Size(6, 13);
            this.lbldeleg.TabIndex = 159;
            this.lbldeleg.Text = "0";
            this.lbldeleg.Visible = false;
            // 
            // lbldnipersonal
            // 
            this.lbldnipersonal.Location = new System.Drawing.Point(948, 16);
            this.lbldnipersonal.Name = "lbldnipersonal";
            this.lbldnipersonal.Size = new System.Drawing.Size(6, 13);
            this.lbldnipersonal.TabIndex = 158;
            this.lbldnipersonal.Text = "0";
            this.lbldnipersonal.Visible = false;
            // 
            // BtnAñadir
            // 
            this.BtnAñadir.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnAñadir.ImageOptions.Image")));
            this.BtnAñadir.Location = new System.Drawing.Point(366, 185);
            this.BtnAñadir.Name = "BtnAñadir";
            this.BtnAñadir.Size = new System.Drawing.Size(178, 33);
            this.BtnAñadir.TabIndex = 7;
            this.BtnAñadir.Text = "Añadir/Pedir Datos";
            this.BtnAñadir.Click += new System.EventHandler(this.BtnAñadir_Click);
            // 
            // RadioSExo
            // 
            this.RadioSExo.EnterMoveNextControl = true;
            this.RadioSExo.Location = new System.Drawing.Point(587, 125);
            this.RadioSExo.Name = "RadioSExo";
            this.RadioSExo.Properties.Appearance.ForeColor = System.Drawing.Color.DarkRed;
            this.RadioSExo.Properties.Appearance.Options.UseForeColor = true;
            this.RadioSExo.Properties.Columns = 3;
            this.RadioSExo.Properties.Items.AddRange(new DevExpress.XtraEditors.Controls.RadioGroupItem[] {
            new DevExpress.XtraEditors.Controls.RadioGroupItem("H", "MASCULINO"),
            new DevExpress.XtraEditors.Controls.RadioGroupItem("M", "FEMENINO"),
            new DevExpress.XtraEditors.Controls.RadioGroupItem("N", "NO CONSTA")});
            this.RadioSExo.Size = new System.Drawing.Size(350, 39);
            this.RadioSExo.TabIndex = 6;
            // 
            // BtnCAncelar
            // 
            this.BtnCAncelar.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnCAncelar.ImageOptions.Image")));
            this.BtnCAncelar.Location = new System.Drawing.Point(890, 185);
            this.BtnCAncelar.Name = "BtnCAncelar";
            this.BtnCAncelar.Size = new System.Drawing.Size(119, 33);
            this.BtnCAncelar.TabIndex = 33;
            this.BtnCAncelar.Text = "Cancelaar";
            this.BtnCAncelar.Click += new System.EventHandler(this.BtnCAncelar_Click);
            // 
            // BtnAceptar
            // 
            this.BtnAceptar.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnAceptar.ImageOptions.Image")));
            this.BtnAceptar.Location = new System.Drawing.Point(705, 185);
            this.BtnAceptar.Name = "BtnAceptar";
            this.BtnAceptar.Size = new System.Drawing.Size(119, 33);
            this.BtnAceptar.TabIndex = 8;
            this.BtnAceptar.Text = "Aceptar";
            this.BtnAceptar.Click += new System.EventHandler(this.BtnAceptar_Click);
            // 
            // checkAuto
            // 
            this.checkAuto.Location = new System.Drawing.Point(396, 13);
            this.checkAuto.Name = "checkAuto";
            this.checkAuto.Properties.Caption = "Autorización";
            this.checkAuto.Size = new System.Drawing.Size(111, 20);
            this.checkAuto.TabIndex = 31;
            // 
            // gridLookUpEditparent
            // 
            this.gridLookUpEditparent.Location = new System.Drawing.Point(334, 134);
            this.gridLookUpEditparent.Name = "gridLookUpEditparent";
            this.gridLookUpEditparent.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.gridLookUpEditparent.Properties.DataSource = this.fPARENTESCOBindingSource;
            this.gridLookUpEditparent.Properties.DisplayMember = "TEXTO";
            this.gridLookUpEditparent.Properties.PopupView = this.gridView1;
            this.gridLookUpEditparent.Properties.ValueMember = "CODIGO";
            this.gridLookUpEditparent.Size = new System.Drawing.Size(178, 20);
            this.gridLookUpEditparent.TabIndex = 5;
            // 
            // fPARENTESCOBindingSource
            // 
            this.fPARENTESCOBindingSource.DataMember = "FPARENTESCO";
            this.fPARENTESCOBindingSource.DataSource = this.eXPJGDELEGDataSet;
            // 
            // eXPJGDELEGDataSet
            // 
            this.eXPJGDELEGDataSet.DataSetName = "EXPJGDELEGDataSet";
            this.eXPJGDELEGDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema;
            // 
            // gridView1
            // 
            this.gridView1.DetailHeight = 227;
            this.gridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus;
            this.gridView1.Name = "gridView1";
            this.gridView1.OptionsEditForm.PopupEditFormWidth = 533;
            this.gridView1.OptionsSelection.EnableAppearanceFocusedCell = false;
            this.gridView1.OptionsView.ShowGroupPanel = false;
            // 
            // labelControl8
            // 
            this.labelControl8.Location = new System.Drawing.Point(334, 115);
            this.labelControl8.Name = "labelControl8";
            this.labelControl8.Size = new System.Drawing.Size(66, 13);
            this.labelControl8.TabIndex = 29;
            this.labelControl8.Text = "PARENTESCO";
            // 
            // lblnumero
            // 
            this.lblnumero.Location = new System.Drawing.Point(818, 19);
            this.lblnumero.Name = "lblnumero";
            this.lblnumero.Size = new System.Drawing.Size(6, 13);
            this.lblnumero.TabIndex = 28;
            this.lblnumero.Text = "0";
            this.lblnumero.Visible = false;
            // 
            // gridLookUpEdittupodoc
            // 
            this.gridLookUpEdittupodoc.Location = new System.Drawing.Point(104, 134);
            this.gridLookUpEdittupodoc.Name = "gridLookUpEdittupodoc";
            this.gridLookUpEdittupodoc.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.gridLookUpEdittupodoc.Properties.DataSource = this.fTIPOIDENTIFICACIONBindingSource;
            this.gridLookUpEdittupodoc.Properties.DisplayMember = "descripcion";
            this.gridLookUpEdittupodoc.Properties.PopupView = this.gridLookUpEdit1View;
            this.gridLookUpEdittupodoc.Properties.ValueMember = "GESCOL";
            this.gridLookUpEdittupodoc.Size = new System.Drawing.Size(178, 20);
            this.gridLookUpEdittupodoc.TabIndex = 4;
            // 
            // fTIPOIDENTIFICACIONBindingSource
            // 
            this.fTIPOIDENTIFICACIONBindingSource.DataMember = "FTIPOIDENTIFICACION";
            this.fTIPOIDENTIFICACIONBindingSource.DataSource = this.dataSetTEMISA;
            // 
            // dataSetTEMISA
            // 
            this.dataSetTEMISA.DataSetName = "DataSetTEMISA";
            this.dataSetTEMISA.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema;
            // 
            // gridLookUpEdit1View
            // 
            this.gridLookUpEdit1View.DetailHeight = 227;
            this.gridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus;
            this.gridLookUpEdit1View.Name = "gridLookUpEdit1View";
            this.gridLookUpEdit1View.OptionsEditForm.PopupEditFormWidth = 533;
            this.gridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = false;
            this.gridLookUpEdit1View.OptionsView.ShowGroupPanel = false;
            // 
            // labelControl6
            // 
            this.labelControl6.Location = new System.Drawing.Point(104, 115);
            this.labelControl6.Name = "labelControl6";
            this.labelControl6.Size = new System.Drawing.Size(91, 13);
            this.labelControl6.TabIndex = 26;
            this.labelControl6.Text = "TIPO DOCUMENTO";
            // 
            // textApe2
            // 
            this.textApe2.Location = new System.Drawing.Point(396, 73);
            this.textApe2.Name = "textApe2";
            this.textApe2.Size = new System.Drawing.Size(249, 20);
            this.textApe2.TabIndex = 2;
            // 
            // labelControl5
            // 
            this.labelControl5.Location = new System.Drawing.Point(396, 54);
            this.labelControl5.Name = "labelControl5";
            this.labelControl5.Size = new System.Drawing.Size(57, 13);
            this.labelControl5.TabIndex = 24;
            this.labelControl5.Text = "APELLIDO 2";
            // 
            // textNom
            // 
            this.textNom.Location = new System.Drawing.Point(688, 73);
            this.textNom.Name = "textNom";
            this.textNom.Size = new System.Drawing.Size(249, 20);
            this.textNom.TabIndex = 3;
            // 
            // labelControl4
            // 
            this.labelControl4.Location = new System.Drawing.Point(688, 54);
            this.labelControl4.Name = "labelControl4";
            this.labelControl4.Size = new System.Drawing.Size(42, 13);
            this.labelControl4.TabIndex = 22;
            this.labelControl4.Text = "NOMBRE";
            // 
            // texApe1
            // 
            this.texApe1.Location = new System.Drawing.Point(104, 73);
            this.texApe1.Name = "texApe1";
            this.texApe1.Size = new System.Drawing.Size(249, 20);
            this.texApe1.TabIndex = 0;
            // 
            // labelControl3
            // 
            this.labelControl3.Location = new System.Drawing.Point(104, 54);
            this.labelControl3.Name = "labelControl3";
            this.labelControl3.Size = new System.Drawing.Size(57, 13);
            this.labelControl3.TabIndex = 20;
            this.labelControl3.Text = "APELLIDO 1";
            // 
            // texDNI
            // 
            this.texDNI.Location = new System.Drawing.Point(167, 16);
            this.texDNI.Name = "texDNI";
            this.texDNI.Size = new System.Drawing.Size(100, 20);
            this.texDNI.TabIndex = 19;
            // 
            // labelControl2
            // 
            this.labelControl2.Location = new System.Drawing.Point(104, 19);
            this.labelControl2.Name = "labelControl2";
            this.labelControl2.Size = new System.Drawing.Size(18, 13);
            this.labelControl2.TabIndex = 18;
            this.labelControl2.Text = "DNI";
            // 
            // panelControl4
            // 
            this.panelControl4.Location = new System.Drawing.Point(344, 366);
            this.panelControl4.Name = "panelControl4";
            this.panelControl4.Size = new System.Drawing.Size(200, 100);
            this.panelControl4.TabIndex = 17;
            // 
            // panelControl2
            // 
            this.panelControl2.Controls.Add(this.LblTitulo);
            this.panelControl2.Dock = System.Windows.Forms.DockStyle.Top;
            this.panelControl2.Location = new System.Drawing.Point(2, 2);
            this.panelControl2.Name = "panelControl2";
            this.panelControl2.Size = new System.Drawing.Size(1041, 67);
            this.panelControl2.TabIndex = 0;
            // 
            // LblTitulo
            // 
            this.LblTitulo.Appearance.Font = new System.Drawing.Font("Tahoma", 14F, System.Drawing.FontStyle.Bold);
            this.LblTitulo.Appearance.Options.UseFont = true;
            this.LblTitulo.Location = new System.Drawing.Point(480, 22);
            this.LblTitulo.Name = "LblTitulo";
            this.LblTitulo.Size = new System.Drawing.Size(98, 23);
            this.LblTitulo.TabIndex = 0;
            this.LblTitulo.Text = "Familiares";
            // 
            // fTIPOIDENTIFICACIONTableAdapter
            // 
            this.fTIPOIDENTIFICACIONTableAdapter.ClearBeforeFill = true;
            // 
            // fPARENTESCOTableAdapter
            // 
            this.fPARENTESCOTableAdapter.ClearBeforeFill = true;
            // 
            // FormRepresentante
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(1045, 661);
            this.Controls.Add(this.panelControl1);
            this.Name = "FormRepresentante";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "FormRepresentante";
            this.TopMost = true;
            this.Load += new System.EventHandler(this.FormRepresentante_Load);
            ((System.ComponentModel.ISupportInitialize)(this.panelControl1)).EndInit();
            this.panelControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.panelControl5)).EndInit();
            this.panelControl5.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.gridControlfamilia)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridViewFami)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridControlpareja)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridViewPAreja)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridControlrepres)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridViewTutor)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl3)).EndInit();
            this.panelControl3.ResumeLayout(false);
            this.panelControl3.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.RadioSExo.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.checkAuto.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridLookUpEditparent.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.fPARENTESCOBindingSource)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.eXPJGDELEGDataSet)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridView1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridLookUpEdittupodoc.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.fTIPOIDENTIFICACIONBindingSource)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dataSetTEMISA)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridLookUpEdit1View)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textApe2.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textNom.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.texApe1.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.texDNI.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl4)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl2)).EndInit();
            this.panelControl2.ResumeLayout(false);
            this.panelControl2.PerformLayout();
            this.ResumeLayout(false);

        }

        #endregion

        private DevExpress.XtraEditors.PanelControl panelControl1;
        private DevExpress.XtraEditors.PanelControl panelControl3;
        private DevExpress.XtraEditors.PanelControl panelControl2;
        private DataSetTEMISA dataSetTEMISA;
        private System.Windows.Forms.BindingSource fTIPOIDENTIFICACIONBindingSource;
        private DataSetTEMISATableAdapters.FTIPOIDENTIFICACIONTableAdapter fTIPOIDENTIFICACIONTableAdapter;
        private DevExpress.XtraEditors.PanelControl panelControl5;
        private DevExpress.XtraGrid.GridControl gridControlrepres;
        private DevExpress.XtraGrid.Views.Grid.GridView gridViewTutor;
        private DevExpress.XtraEditors.SimpleButton BtnCAncelar;
        private DevExpress.XtraEditors.SimpleButton BtnAceptar;
        private DevExpress.XtraEditors.CheckEdit checkAuto;
        private DevExpress.XtraEditors.GridLookUpEdit gridLookUpEditparent;
        private DevExpress.XtraGrid.Views.Grid.GridView gridView1;
        private DevExpress.XtraEditors.LabelControl labelControl8;
        private DevExpress.XtraEditors.GridLookUpEdit gridLookUpEdittupodoc;
        private DevExpress.XtraGrid.Views.Grid.GridView gridLookUpEdit1View;
        private DevExpress.XtraEditors.LabelControl labelControl6;
        private DevExpress.XtraEditors.TextEdit textApe2;
        private DevExpress.XtraEditors.LabelControl labelControl5;
        private DevExpress.XtraEditors.TextEdit textNom;
        private DevExpress.XtraEditors.LabelControl labelControl4;
        private DevExpress.XtraEditors.TextEdit texApe1;
        private DevExpress.XtraEditors.LabelControl labelControl3;
        private DevExpress.XtraEditors.TextEdit texDNI;
        private DevExpress.XtraEditors.LabelControl labelControl2;
        private DevExpress.XtraEditors.PanelControl panelControl4;
        internal DevExpress.XtraEditors.RadioGroup RadioSExo;
        private DevExpress.XtraGrid.GridControl gridControlpareja;
        private DevExpress.XtraGrid.Views.Grid.GridView gridViewPAreja;
        private DevExpress.XtraGrid.GridControl gridControlfamilia;
        private DevExpress.XtraGrid.Views.Grid.GridView gridViewFami;
        private DevExpress.XtraEditors.SimpleButton BtnAñadir;
        private EXPJGDELEGDataSet eXPJGDELEGDataSet;
        private System.Windows.Forms.BindingSource fPARENTESCOBindingSource;
        private EXPJGDELEGDataSetTableAdapters.FPARENTESCOTableAdapter fPARENTESCOTableAdapter;
        public DevExpress.XtraEditors.LabelControl lblNie;
        public DevExpress.XtraEditors.LabelControl lblnumero;
        public DevExpress.XtraEditors.LabelControl lbldeleg;
        public DevExpress.XtraEditors.LabelControl lbldnipersonal;
        public DevExpress.XtraEditors.LabelControl Numeroold;
        public DevExpress.XtraEditors.LabelControl LblTitulo;
    }
}
