namespace MelviNex
{
    partial class FormNies
    {
        #region Código generado por el Diseñador de Windows Forms

        /// <summary>
        /// Método necesario para admitir el Diseñador. No se puede modificar
        /// el contenido de este método con el editor de código.
        /// </summary>
    private void InitializeComponent()
    {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(FormNies));
            this.panelControl1 = new DevExpress.XtraEditors.PanelControl();
            this.panelControl3 = new DevExpress.XtraEditors.PanelControl();
            this.xtraTabControl1 = new DevExpress.XtraTab.XtraTabControl();
            this.Asignacion = new DevExpress.XtraTab.XtraTabPage();
            this.panelControlpag1 = new DevExpress.XtraEditors.PanelControl();
            this.panelControl6 = new DevExpress.XtraEditors.PanelControl();
            this.panelControlBotones = new DevExpress.XtraEditors.PanelControl();
            this.BtnImpform = new DevExpress.XtraEditors.SimpleButton();
            this.BtnNienuevo = new DevExpress.XtraEditors.SimpleButton();
            this.BtnAceptar = new DevExpress.XtraEditors.SimpleButton();
            this.BtnModificar = new DevExpress.XtraEditors.SimpleButton();
            this.BtnCancelar = new DevExpress.XtraEditors.SimpleButton();
            this.BtnBorrar = new DevExpress.XtraEditors.SimpleButton();
            this.BtnImpColeg = new DevExpress.XtraEditors.SimpleButton();
            this.BtnImprimir = new DevExpress.XtraEditors.SimpleButton();
            this.BtnImprmirOtra = new DevExpress.XtraEditors.SimpleButton();
            this.BtnImpJuzgado = new DevExpress.XtraEditors.SimpleButton();
            this.GroupControl1 = new DevExpress.XtraEditors.GroupControl();
            this.TextPretension = new System.Windows.Forms.TextBox();
            this.TextObservaint = new System.Windows.Forms.TextBox();
            this.TextObserva = new System.Windows.Forms.TextBox();
            this.Texttipoproc = new System.Windows.Forms.TextBox();
            this.TextProc = new System.Windows.Forms.TextBox();
            this.labelControl34 = new DevExpress.XtraEditors.LabelControl();
            this.TextPortal = new DevExpress.XtraEditors.TextEdit();
            this.labelControl33 = new DevExpress.XtraEditors.LabelControl();
            this.TextBlq = new DevExpress.XtraEditors.TextEdit();
            this.labelControl31 = new DevExpress.XtraEditors.LabelControl();
            this.Combotipodoc = new DevExpress.XtraEditors.LookUpEdit();
            this.fTIPOIDENTIFICACIONBindingSource = new System.Windows.Forms.BindingSource(this.components);
            this.dataSetTEMISA = new DataSetTEMISA();
            this.combotEstcivil = new DevExpress.XtraEditors.LookUpEdit();
            this.fECIVILBindingSource1 = new System.Windows.Forms.BindingSource(this.components);
            this.eXPJGDELEGDataSet = new EXPJGDELEGDataSet();
            this.TextOtros = new DevExpress.XtraEditors.TextEdit();
            this.TextEscalera = new DevExpress.XtraEditors.TextEdit();
            this.TextLetra = new DevExpress.XtraEditors.TextEdit();
            this.TextPiso = new DevExpress.XtraEditors.TextEdit();
            this.TextPuerta = new DevExpress.XtraEditors.TextEdit();
            this.TextNumvia = new DevExpress.XtraEditors.TextEdit();
            this.TextVia = new DevExpress.XtraEditors.TextEdit();
            this.BtnBuscarVia = new DevExpress.XtraEditors.SimpleButton();
            this.TextTipoVia = new DevExpress.XtraEditors.TextEdit();
            this.RadioRegeco = new DevExpress.XtraEditors.RadioGroup();
            this.lblpress = new DevExpress.XtraEditors.LabelControl();
            this.RadioSExo = new DevExpress.XtraEditors.RadioGroup();
            this.textFechaNacim = new DevExpress.XtraEditors.TextEdit();
            this.texNunintFam = new DevExpress.XtraEditors.TextEdit();
            this.TextDni = new DevExpress.XtraEditors.TextEdit();
            this.TextNombre = new DevExpress.XtraEditors.TextEdit();
            this.TextApellido2 = new DevExpress.XtraEditors.TextEdit();
            this.TextApellido1 = new DevExpress.XtraEditors.TextEdit();
            this.labelControl2 = new DevExpress.XtraEditors.LabelControl();
            this.LabelControl56 = new DevExpress.XtraEditors.LabelControl();
            this.BtnAbogado = new DevExpress.XtraEditors.SimpleButton();
            this.LblSituacion = new DevExpress.XtraEditors.LabelControl();
            this.TextSituacion = new DevExpress.XtraEditors.TextEdit();
            this.LabelControl32 = new DevExpress.XtraEditors.LabelControl();
            this.LblLetrado = new DevExpress.XtraEditors.LabelControl();
            this.TextLetrado = new DevExpress.XtraEditors.TextEdit();
            this.LabelControl47 = new DevExpress.XtraEditors.LabelControl();
            this.TextDNIContrario = new DevExpress.XtraEditors.TextEdit();
            this.LabelControl54 = new DevExpress.XtraEditors.LabelControl();
            this.TexNIG = new DevExpress.XtraEditors.TextEdit();
            this.LabelControl44 = new DevExpress.XtraEditors.LabelControl();
            this.TextNautos = new DevExpress.XtraEditors.TextEdit();
            this.LabelControl43 = new DevExpress.XtraEditors.LabelControl();
            this.BtnTRibunal = new DevExpress.XtraEditors.SimpleButton();
            this.TextTribunal = new DevExpress.XtraEditors.TextEdit();
            this.LabelControl39 = new DevExpress.XtraEditors.LabelControl();
            this.LabelControl38 = new DevExpress.XtraEditors.LabelControl();
            this.LblTribunal = new DevExpress.XtraEditors.LabelControl();
            this.LabelControl28 = new DevExpress.XtraEditors.LabelControl();
            this.labelCodnacionalidad = new DevExpress.XtraEditors.LabelControl();
            this.BtnRepresentante = new DevExpress.XtraEditors.SimpleButton();
            this.CheckREnuncia = new DevExpress.XtraEditors.CheckEdit();
            this.LblCP = new DevExpress.XtraEditors.LabelControl();
            this.labelControl35 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl30 = new DevExpress.XtraEditors.LabelControl();
            this.lblregimen = new DevExpress.XtraEditors.LabelControl();
            this.LabelControl42 = new DevExpress.XtraEditors.LabelControl();
            this.LblDefendido = new DevExpress.XtraEditors.LabelControl();
            this.BtnPareja = new DevExpress.XtraEditors.SimpleButton();
            this.BtnFamiliares = new DevExpress.XtraEditors.SimpleButton();
            this.LblNacionalidad = new DevExpress.XtraEditors.LabelControl();
            this.CheckAUto = new DevExpress.XtraEditors.CheckEdit();
            this.BtnPais = new DevExpress.XtraEditors.SimpleButton();
            this.TextPais = new DevExpress.XtraEditors.TextEdit();
            this.LabelControl27 = new DevExpress.XtraEditors.LabelControl();
            this.LabelControl26 = new DevExpress.XtraEditors.LabelControl();
            this.CheckSociedad = new DevExpress.XtraEditors.CheckEdit();
            this.CheckMenor = new DevExpress.XtraEditors.CheckEdit();
            this.RadioEnvio = new DevExpress.XtraEditors.RadioGroup();
            this.TextEmail = new DevExpress.XtraEditors.TextEdit();
            this.LabelControl25 = new DevExpress.XtraEditors.LabelControl();
            this.LblDomicilio = new DevExpress.XtraEditors.LabelControl();
            this.TextMovil = new DevExpress.XtraEditors.TextEdit();
            this.LabelControl24 = new DevExpress.XtraEditors.LabelControl();
            this.Textfijo = new DevExpress.XtraEditors.TextEdit();
            this.LabelControl23 = new DevExpress.XtraEditors.LabelControl();
            this.Textmuniine = new DevExpress.XtraEditors.TextEdit();
            this.TextProvinne = new DevExpress.XtraEditors.TextEdit();
            this.LabelControl22 = new DevExpress.XtraEditors.LabelControl();
            this.LabelControl21 = new DevExpress.XtraEditors.LabelControl();
            this.TextProvi = new DevExpress.XtraEditors.TextEdit();
            this.LabelControl20 = new DevExpress.XtraEditors.LabelControl();
            this.TextCP = new DevExpress.XtraEditors.TextEdit();
            this.LabelControl19 = new DevExpress.XtraEditors.LabelControl();
            this.LabelControl18 = new DevExpress.XtraEditors.LabelControl();
            this.LabelControl17 = new DevExpress.XtraEditors.LabelControl();
            this.LabelControl16 = new DevExpress.XtraEditors.LabelControl();
            this.LabelControl15 = new DevExpress.XtraEditors.LabelControl();
            this.LabelControl14 = new DevExpress.XtraEditors.LabelControl();
            this.LabelControl13 = new DevExpress.XtraEditors.LabelControl();
            this.LabelControl8 = new DevExpress.XtraEditors.LabelControl();
            this.LabelControl12 = new DevExpress.XtraEditors.LabelControl();
            this.LabelControl11 = new DevExpress.XtraEditors.LabelControl();
            this.LabelControl10 = new DevExpress.XtraEditors.LabelControl();
            this.Nombretotal = new DevExpress.XtraEditors.LabelControl();
            this.LabelControl9 = new DevExpress.XtraEditors.LabelControl();
            this.texFechaSent = new DevExpress.XtraEditors.TextEdit();
            this.panelControl5 = new DevExpress.XtraEditors.PanelControl();
            this.comboPArtePRoc = new System.Windows.Forms.ComboBox();
            this.fPARTEPROCESALBindingSource = new System.Windows.Forms.BindingSource(this.components);
            this.comboMateria = new DevExpress.XtraEditors.LookUpEdit();
            this.fMATERIABindingSource = new System.Windows.Forms.BindingSource(this.components);
            this.dataSetBradetor = new DataSetBradetor();
            this.comboJuris1 = new DevExpress.XtraEditors.LookUpEdit();
            this.fJURISDICCIONBindingSource = new System.Windows.Forms.BindingSource(this.components);
            this.textFEcha = new DevExpress.XtraEditors.TextEdit();
            this.labelControl58 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl40 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl48 = new DevExpress.XtraEditors.LabelControl();
            this.textTipoCP = new DevExpress.XtraEditors.TextEdit();
            this.BtnPress = new DevExpress.XtraEditors.SimpleButton();
            this.LblViolencia = new DevExpress.XtraEditors.LabelControl();
            this.TextPress = new DevExpress.XtraEditors.TextEdit();
            this.BtnViolencia = new DevExpress.XtraEditors.SimpleButton();
            this.TextViolencia = new DevExpress.XtraEditors.TextEdit();
            this.LabelControl37 = new DevExpress.XtraEditors.LabelControl();
            this.LabelControl45 = new DevExpress.XtraEditors.LabelControl();
            this.LblPartidoINE = new DevExpress.XtraEditors.LabelControl();
            this.LblOrgJUD = new DevExpress.XtraEditors.LabelControl();
            this.lblestado = new DevExpress.XtraEditors.LabelControl();
            this.TextNIE = new DevExpress.XtraEditors.TextEdit();
            this.TextNumero = new DevExpress.XtraEditors.TextEdit();
            this.LabelControl4 = new DevExpress.XtraEditors.LabelControl();
            this.LabelControl3 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl57 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl5 = new DevExpress.XtraEditors.LabelControl();
            this.texPartido = new DevExpress.XtraEditors.TextEdit();
            this.BtnPartido = new DevExpress.XtraEditors.SimpleButton();
            this.LblNombrePArtido = new DevExpress.XtraEditors.LabelControl();
            this.labelControl7 = new DevExpress.XtraEditors.LabelControl();
            this.Documentos = new DevExpress.XtraTab.XtraTabPage();
            this.panelControl4 = new DevExpress.XtraEditors.PanelControl();
            this.splitContainerControl1 = new DevExpress.XtraEditors.SplitContainerControl();
            this.panelControlGrid = new DevExpress.XtraEditors.PanelControl();
            this.gridControlSal = new DevExpress.XtraGrid.GridControl();
            this.gridViewsal = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.panelControl7 = new DevExpress.XtraEditors.PanelControl();
            this.gridControlEnt = new DevExpress.XtraGrid.GridControl();
            this.gridViewEnt = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.panelControlVisor = new DevExpress.XtraEditors.PanelControl();
            this.visor2 = new Visor();
            this.DocCGAE = new DevExpress.XtraTab.XtraTabPage();
            this.panelControl8 = new DevExpress.XtraEditors.PanelControl();
            this.gridControl1 = new DevExpress.XtraGrid.GridControl();
            this.gridView2 = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.panelControl2 = new DevExpress.XtraEditors.PanelControl();
            this.panelControlbusca = new DevExpress.XtraEditors.PanelControl();
            this.BtnMasc = new DevExpress.XtraEditors.SimpleButton();
            this.BtnClose = new DevExpress.XtraEditors.SimpleButton();
            this.NumeroOld = new System.Windows.Forms.Label();
            this.TextBusNIE = new System.Windows.Forms.TextBox();
            this.simpleButton1 = new DevExpress.XtraEditors.SimpleButton();
            this.label1 = new System.Windows.Forms.Label();
            this.label2 = new System.Windows.Forms.Label();
            this.BtniDni2 = new DevExpress.XtraEditors.SimpleButton();
            this.BtnDni = new DevExpress.XtraEditors.SimpleButton();
            this.Btnsolicitud = new DevExpress.XtraEditors.SimpleButton();
            this.BtnOtros = new DevExpress.XtraEditors.SimpleButton();
            this.BtnSenetecia = new DevExpress.XtraEditors.SimpleButton();
            this.labelControl6 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl29 = new DevExpress.XtraEditors.LabelControl();
            this.lblclaveu = new DevExpress.XtraEditors.LabelControl();
            this.lbldeleg = new DevExpress.XtraEditors.LabelControl();
            this.BtnNIE = new DevExpress.XtraEditors.SimpleButton();
            this.Btndefen = new DevExpress.XtraEditors.SimpleButton();
            this.lbldniper = new DevExpress.XtraEditors.LabelControl();
            this.BtnFecha = new DevExpress.XtraEditors.SimpleButton();
            this.BtnBuscarNIE = new DevExpress.XtraEditors.SimpleButton();
            this.LabelControl1 = new DevExpress.XtraEditors.LabelControl();
            this.fMATERIATableAdapter = new MelviNex.DataSetBradetorTableAdapters.FMATERIATableAdapter();
            this.fTIPOVIABindingSource = new System.Windows.Forms.BindingSource(this.components);
            this.fTIPOVIATableAdapter = new MelviNex.DataSetTEMISATableAdapters.FTIPOVIATableAdapter();
            this.fECIVILTableAdapter1 = new MelviNex.EXPJGDELEGDataSetTableAdapters.FECIVILTableAdapter();
            this.fTIPOIDENTIFICACIONTableAdapter = new MelviNex.DataSetTEMISATableAdapters.FTIPOIDENTIFICACIONTableAdapter();
            this.fPARTEPROCESALTableAdapter = new MelviNex.DataSetTEMISATableAdapters.FPARTEPROCESALTableAdapter();
            this.fJURISDICCIONTableAdapter = new MelviNex.EXPJGDELEGDataSetTableAdapters.FJURISDICCIONTableAdapter();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl1)).BeginInit();
            this.panelControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl3)).BeginInit();
            this.panelControl3.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.xtraTabControl1)).BeginInit();
            this.xtraTabControl1.SuspendLayout();
            this.Asignacion.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.panelControlpag1)).BeginInit();
            this.panelControlpag1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl6)).BeginInit();
            this.panelControl6.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.panelControlBotones)).BeginInit();
            this.panelControlBotones.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.GroupControl1)).BeginInit();
            this.GroupControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.TextPortal.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextBlq.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.Combotipodoc.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.fTIPOIDENTIFICACIONBindingSource)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dataSetTEMISA)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.combotEstcivil.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.fECIVILBindingSource1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.eXPJGDELEGDataSet)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextOtros.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextEscalera.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextLetra.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextPiso.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextPuerta.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextNumvia.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextVia.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextTipoVia.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.RadioRegeco.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.RadioSExo.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textFechaNacim.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.texNunintFam.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextDni.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextNombre.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextApellido2.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextApellido1.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextSituacion.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextLetrado.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextDNIContrario.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TexNIG.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextNautos.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextTribunal.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.CheckREnuncia.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.CheckAUto.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextPais.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.CheckSociedad.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.CheckMenor.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.RadioEnvio.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextEmail.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextMovil.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.Textfijo.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.Textmuniine.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextProvinne.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextProvi.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextCP.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.texFechaSent.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl5)).BeginInit();
            this.panelControl5.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.fPARTEPROCESALBindingSource)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.comboMateria.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dataSetBradetor)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.comboJuris1.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.fJURISDICCIONBindingSource)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textFEcha.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textTipoCP.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextPress.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextViolencia.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextNIE.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextNumero.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.texPartido.Properties)).BeginInit();
            this.Documentos.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl4)).BeginInit();
            this.panelControl4.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.splitContainerControl1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.splitContainerControl1.Panel1)).BeginInit();
            this.splitContainerControl1.Panel1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.splitContainerControl1.Panel2)).BeginInit();
            this.splitContainerControl1.Panel2.SuspendLayout();
            this.splitContainerControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.panelControlGrid)).BeginInit();
            this.panelControlGrid.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.gridControlSal)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridViewsal)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl7)).BeginInit();
            this.panelControl7.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.gridControlEnt)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridViewEnt)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.panelControlVisor)).BeginInit();
            this.panelControlVisor.SuspendLayout();
            this.DocCGAE.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl8)).BeginInit();
            this.panelControl8.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.gridControl1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridView2)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl2)).BeginInit();
            this.panelControl2.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.panelControlbusca)).BeginInit();
            this.panelControlbusca.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.fTIPOVIABindingSource)).BeginInit();
            this.SuspendLayout();
            // 
            // panelControl1
            // 
            this.panelControl1.Controls.Add(this.panelControl3);
            this.panelControl1.Controls.Add(this.panelControl2);
            this.panelControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panelControl1.Location = new System.Drawing.Point(0, 0);
            this.panelControl1.Name = "panelControl1";
            this.panelControl1.Size = new System.Drawing.Size(1145, 586);
            this.panelControl1.TabIndex = 0;
            // 
            // panelControl3
            // 
            this.panelControl3.Controls.Add(this.xtraTabControl1);
            this.panelControl3.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panelControl3.Location = new System.Drawing.Point(2, 45);
            this.panelControl3.Name = "panelControl3";
            this.panelControl3.Size = new System.Drawing.Size(1141, 539);
            this.panelControl3.TabIndex = 1;
            // 
            // xtraTabControl1
            // 
            this.xtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.xtraTabControl1.Location = new System.Drawing.Point(2, 2);
            this.xtraTabControl1.Name = "xtraTabControl1";
            this.xtraTabControl1.PageImagePosition = DevExpress.XtraTab.TabPageImagePosition.Near;
            this.xtraTabControl1.SelectedTabPage = this.Asignacion;
            this.xtraTabControl1.Size = new System.Drawing.Size(1137, 535);
            this.xtraTabControl1.TabIndex = 0;
            this.xtraTabControl1.TabPages.AddRange(new DevExpress.XtraTab.XtraTabPage[] {
            this.Asignacion,
            this.Documentos,
            this.DocCGAE});
            // 
            // Asignacion
            // 
            this.Asignacion.Controls.Add(this.panelControlpag1);
            this.Asignacion.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("Asignacion.ImageOptions.Image")));
            this.Asignacion.Name = "Asignacion";
            this.Asignacion.Size = new System.Drawing.Size(1135, 491);
            this.Asignacion.Text = "Asignación";
            // 
            // panelControlpag1
            // 
            this.panelControlpag1.Controls.Add(this.panelControl6);
            this.panelControlpag1.Controls.Add(this.panelControl5);
            this.panelControlpag1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panelControlpag1.Location = new System.Drawing.Point(0, 0);
            this.panelControlpag1.Name = "panelControlpag1";
            this.panelControlpag1.Size = new System.Drawing.Size(1135, 491);
            this.panelControlpag1.TabIndex = 0;
            // 
            // panelControl6
            // 
            this.panelControl6.Controls.Add(this.panelControlBotones);
            this.panelControl6.Controls.Add(this.GroupControl1);
            this.panelControl6.Dock = System.Windows.Forms.DockStyle.Top;
            this.panelControl6.Location = new System.Drawing.Point(2, 48);
            this.panelControl6.Name = "panelControl6";
            this.panelControl6.Size = new System.Drawing.Size(1131, 435);
            this.panelControl6.TabIndex = 3;
            // 
            // panelControlBotones
            // 
            this.panelControlBotones.Controls.Add(this.BtnImpform);
            this.panelControlBotones.Controls.Add(this.BtnNienuevo);
            this.panelControlBotones.Controls.Add(this.BtnAceptar);
            this.panelControlBotones.Controls.Add(this.BtnModificar);
            this.panelControlBotones.Controls.Add(this.BtnCancelar);
            this.panelControlBotones.Controls.Add(this.BtnBorrar);
            this.panelControlBotones.Controls.Add(this.BtnImpColeg);
            this.panelControlBotones.Controls.Add(this.BtnImprimir);
            this.panelControlBotones.Controls.Add(this.BtnImprmirOtra);
            this.panelControlBotones.Controls.Add(this.BtnImpJuzgado);
            this.panelControlBotones.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.panelControlBotones.Location = new System.Drawing.Point(2, 392);
            this.panelControlBotones.Name = "panelControlBotones";
            this.panelControlBotones.Size = new System.Drawing.Size(1127, 41);
            this.panelControlBotones.TabIndex = 67;
            // 
            // BtnImpform
            // 
            this.BtnImpform.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnImpform.ImageOptions.Image")));
            this.BtnImpform.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter;
            this.BtnImpform.Location = new System.Drawing.Point(611, 11);
            this.BtnImpform.Name = "BtnImpform";
            this.BtnImpform.Size = new System.Drawing.Size(148, 23);
            this.BtnImpform.TabIndex = 62;
            this.BtnImpform.Text = "Imprimir Formulario.";
            this.BtnImpform.Click += new System.EventHandler(this.BtnImpform_Click);
            // 
            // BtnNienuevo
            // 
            this.BtnNienuevo.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnNienuevo.ImageOptions.Image")));
            this.BtnNienuevo.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter;
            this.BtnNienuevo.Location = new System.Drawing.Point(393, 11);
            this.BtnNienuevo.Name = "BtnNienuevo";
            this.BtnNienuevo.Size = new System.Drawing.Size(99, 23);
            this.BtnNienuevo.TabIndex = 61;
            this.BtnNienuevo.Text = "Asignar NIE";
            this.BtnNienuevo.Click += new System.EventHandler(this.BtnNienuevo_Click);
            // 
            // BtnAceptar
            // 
            this.BtnAceptar.Enabled = false;
            this.BtnAceptar.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnAceptar.ImageOptions.Image")));
            this.BtnAceptar.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter;
            this.BtnAceptar.Location = new System.Drawing.Point(5, 11);
            this.BtnAceptar.Name = "BtnAceptar";
            this.BtnAceptar.Size = new System.Drawing.Size(87, 23);
            this.BtnAceptar.TabIndex = 57;
            this.BtnAceptar.Text = "Aceptar";
            this.BtnAceptar.Click += new System.EventHandler(this.BtnAceptar_Click);
            // 
            // BtnModificar
            // 
            this.BtnModificar.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnModificar.ImageOptions.Image")));
            this.BtnModificar.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter;
            this.BtnModificar.Location = new System.Drawing.Point(194, 11);
            this.BtnModificar.Name = "BtnModificar";
            this.BtnModificar.Size = new System.Drawing.Size(93, 23);
            this.BtnModificar.TabIndex = 59;
            this.BtnModificar.Text = "Modificar";
            this.BtnModificar.Click += new System.EventHandler(this.BtnModificar_Click);
            // 
            // BtnCancelar
            // 
            this.BtnCancelar.Enabled = false;
            this.BtnCancelar.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnCancelar.ImageOptions.Image")));
            this.BtnCancelar.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter;
            this.BtnCancelar.Location = new System.Drawing.Point(99, 11);
            this.BtnCancelar.Name = "BtnCancelar";
            this.BtnCancelar.Size = new System.Drawing.Size(90, 23);
            this.BtnCancelar.TabIndex = 58;
            this.BtnCancelar.Text = "Cancelar";
            this.BtnCancelar.Click += new System.EventHandler(this.BtnCancelar_Click);
            // 
            // BtnBorrar
            // 
            this.BtnBorrar.Enabled = false;
            this.BtnBorrar.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnBorrar.ImageOptions.Image")));
            this.BtnBorrar.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter;
            this.BtnBorrar.Location = new System.Drawing.Point(299, 11);
            this.BtnBorrar.Name = "BtnBorrar";
            this.BtnBorrar.Size = new System.Drawing.Size(82, 23);
            this.BtnBorrar.TabIndex = 60;
            this.BtnBorrar.Text = "Borrar";
            // 
            // BtnImpColeg
            // 
            this.BtnImpColeg.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnImpColeg.ImageOptions.Image")));
            this.BtnImpColeg.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter;
            this.BtnImpColeg.Location = new System.Drawing.Point(765, 11);
            this.BtnImpColeg.Name = "BtnImpColeg";
            this.BtnImpColeg.Size = new System.Drawing.Size(148, 23);
            this.BtnImpColeg.TabIndex = 63;
            this.BtnImpColeg.Text = "Imprimir Colegiado";
            this.BtnImpColeg.Click += new System.EventHandler(this.BtnImpColeg_Click);
            // 
            // BtnImprimir
            // 
            this.BtnImprimir.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnImprimir.ImageOptions.Image")));
            this.BtnImprimir.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter;
            this.BtnImprimir.Location = new System.Drawing.Point(919, 11);
            this.BtnImprimir.Name = "BtnImprimir";
            this.BtnImprimir.Size = new System.Drawing.Size(134, 23);
            this.BtnImprimir.TabIndex = 64;
            this.BtnImprimir.Text = "Imprimir Defendido";
            this.BtnImprimir.Click += new System.EventHandler(this.BtnImprimir_Click);
            // 
            // BtnImprmirOtra
            // 
            this.BtnImprmirOtra.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnImprmirOtra.ImageOptions.Image")));
            this.BtnImprmirOtra.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter;
            this.BtnImprmirOtra.Location = new System.Drawing.Point(1059, 11);
            this.BtnImprmirOtra.Name = "BtnImprmirOtra";
            this.BtnImprmirOtra.Size = new System.Drawing.Size(148, 23);
            this.BtnImprmirOtra.TabIndex = 65;
            this.BtnImprmirOtra.Text = "Imprimir Proc.";
            this.BtnImprmirOtra.Click += new System.EventHandler(this.BtnImprmirOtra_Click);
            // 
            // BtnImpJuzgado
            // 
            this.BtnImpJuzgado.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnImpJuzgado.ImageOptions.Image")));
            this.BtnImpJuzgado.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter;
            this.BtnImpJuzgado.Location = new System.Drawing.Point(1213, 11);
            this.BtnImpJuzgado.Name = "BtnImpJuzgado";
            this.BtnImpJuzgado.Size = new System.Drawing.Size(124, 23);
            this.BtnImpJuzgado.TabIndex = 66;
            this.BtnImpJuzgado.Text = "Impimir Juzgado";
            this.BtnImpJuzgado.Click += new System.EventHandler(this.BtnImpJuzgado_Click);
            // 
            // GroupControl1
            // 
            this.GroupControl1.Appearance.BackColor = System.Drawing.Color.DarkGray;
            this.GroupControl1.Appearance.Options.UseBackColor = true;
            this.GroupControl1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink;
            this.GroupControl1.CaptionLocation = DevExpress.Utils.Locations.Top;
            this.GroupControl1.Controls.Add(this.TextPretension);
            this.GroupControl1.Controls.Add(this.TextObservaint);
            this.GroupControl1.Controls.Add(this.TextObserva);
            this.GroupControl1.Controls.Add(this.Texttipoproc);
            this.GroupControl1.Controls.Add(this.TextProc);
            this.GroupControl1.Controls.Add(this.labelControl34);
            this.GroupControl1.Controls.Add(this.TextPortal);
            this.GroupControl1.Controls.Add(this.labelControl33);
            this.GroupControl1.Controls.Add(this.TextBlq);
            this.GroupControl1.Controls.Add(this.labelControl31);
            this.GroupControl1.Controls.Add(this.Combotipodoc);
            this.GroupControl1.Controls.Add(this.combotEstcivil);
            this.GroupControl1.Controls.Add(this.TextOtros);
            this.GroupControl1.Controls.Add(this.TextEscalera);
            this.GroupControl1.Controls.Add(this.TextLetra);
            this.GroupControl1.Controls.Add(this.TextPiso);
            this.GroupControl1.Controls.Add(this.TextPuerta);
            this.GroupControl1.Controls.Add(this.TextNumvia);
            this.GroupControl1.Controls.Add(this.TextVia);
            this.GroupControl1.Controls.Add(this.BtnBuscarVia);
            this.GroupControl1.Controls.Add(this.TextTipoVia);
            this.GroupControl1.Controls.Add(this.RadioRegeco);
            this.GroupControl1.Controls.Add(this.lblpress);
            this.GroupControl1.Controls.Add(this.RadioSExo);
            this.GroupControl1.Controls.Add(this.textFechaNacim);
            this.GroupControl1.Controls.Add(this.texNunintFam);
            this.GroupControl1.Controls.Add(this.TextDni);
            this.GroupControl1.Controls.Add(this.TextNombre);
            this.GroupControl1.Controls.Add(this.TextApellido2);
            this.GroupControl1.Controls.Add(this.TextApellido1);
            this.GroupControl1.Controls.Add(this.labelControl2);
            this.GroupControl1.Controls.Add(this.LabelControl56);
            this.GroupControl1.Controls.Add(this.BtnAbogado);
            this.GroupControl1.Controls.Add(this.LblSituacion);
            this.GroupControl1.Controls.Add(this.TextSituacion);
            this.GroupControl1.Controls.Add(this.LabelControl32);
            this.GroupControl1.Controls.Add(this.LblLetrado);
            this.GroupControl1.Controls.Add(this.TextLetrado);
            this.GroupControl1.Controls.Add(this.LabelControl47);
            this.GroupControl1.Controls.Add(this.TextDNIContrario);
            this.GroupControl1.Controls.Add(this.LabelControl54);
            this.GroupControl1.Controls.Add(this.TexNIG);
            this.GroupControl1.Controls.Add(this.LabelControl44);
            this.GroupControl1.Controls.Add(this.TextNautos);
            this.GroupControl1.Controls.Add(this.LabelControl43);
            this.GroupControl1.Controls.Add(this.BtnTRibunal);
            this.GroupControl1.Controls.Add(this.TextTribunal);
            this.GroupControl1.Controls.Add(this.LabelControl39);
            this.GroupControl1.Controls.Add(this.LabelControl38);
            this.GroupControl1.Controls.Add(this.LblTribunal);
            this.GroupControl1.Controls.Add(this.LabelControl28);
            this.GroupControl1.Controls.Add(this.labelCodnacionalidad);
            this.GroupControl1.Controls.Add(this.BtnRepresentante);
            this.GroupControl1.Controls.Add(this.CheckREnuncia);
            this.GroupControl1.Controls.Add(this.LblCP);
            this.GroupControl1.Controls.Add(this.labelControl35);
            this.GroupControl1.Controls.Add(this.labelControl30);
            this.GroupControl1.Controls.Add(this.lblregimen);
            this.GroupControl1.Controls.Add(this.LabelControl42);
            this.GroupControl1.Controls.Add(this.LblDefendido);
            this.GroupControl1.Controls.Add(this.BtnPareja);
            this.GroupControl1.Controls.Add(this.BtnFamiliares);
            this.GroupControl1.Controls.Add(this.LblNacionalidad);
            this.GroupControl1.Controls.Add(this.CheckAUto);
            this.GroupControl1.Controls.Add(this.BtnPais);
            this.GroupControl1.Controls.Add(this.TextPais);
            this.GroupControl1.Controls.Add(this.LabelControl27);
            this.GroupControl1.Controls.Add(this.LabelControl26);
            this.GroupControl1.Controls.Add(this.CheckSociedad);
            this.GroupControl1.Controls.Add(this.CheckMenor);
            this.GroupControl1.Controls.Add(this.RadioEnvio);
            this.GroupControl1.Controls.Add(this.TextEmail);
            this.GroupControl1.Controls.Add(this.LabelControl25);
            this.GroupControl1.Controls.Add(this.LblDomicilio);
            this.GroupControl1.Controls.Add(this.TextMovil);
            this.GroupControl1.Controls.Add(this.LabelControl24);
            this.GroupControl1.Controls.Add(this.Textfijo);
            this.GroupControl1.Controls.Add(this.LabelControl23);
            this.GroupControl1.Controls.Add(this.Textmuniine);
            this.GroupControl1.Controls.Add(this.TextProvinne);
            this.GroupControl1.Controls.Add(this.LabelControl22);
            this.GroupControl1.Controls.Add(this.LabelControl21);
            this.GroupControl1.Controls.Add(this.TextProvi);
            this.GroupControl1.Controls.Add(this.LabelControl20);
            this.GroupControl1.Controls.Add(this.TextCP);
            this.GroupControl1.Controls.Add(this.LabelControl19);
            this.GroupControl1.Controls.Add(this.LabelControl18);
            this.GroupControl1.Controls.Add(this.LabelControl17);
            this.GroupControl1.Controls.Add(this.LabelControl16);
            this.GroupControl1.Controls.Add(this.LabelControl15);
            this.GroupControl1.Controls.Add(this.LabelControl14);
            this.GroupControl1.Controls.Add(this.LabelControl13);
            this.GroupControl1.Controls.Add(this.LabelControl8);
            this.GroupControl1.Controls.Add(this.LabelControl12);
            this.GroupControl1.Controls.Add(this.LabelControl11);
            this.GroupControl1.Controls.Add(this.LabelControl10);
            this.GroupControl1.Controls.Add(this.Nombretotal);
            this.GroupControl1.Controls.Add(this.LabelControl9);
            this.GroupControl1.Controls.Add(this.texFechaSent);
            this.GroupControl1.Dock = System.Windows.Forms.DockStyle.Top;
            this.GroupControl1.GroupStyle = DevExpress.Utils.GroupStyle.Card;
            this.GroupControl1.Location = new System.Drawing.Point(2, 2);
            this.GroupControl1.Margin = new System.Windows.Forms.Padding(1);
            this.GroupControl1.Name = "GroupControl1";
            this.GroupControl1.Size = new System.Drawing.Size(1127, 375);
            this.GroupControl1.TabIndex = 16;
            this.GroupControl1.Text = "Datos Solicitante";
            // 
            // TextPretension
            // 
            this.TextPretension.Location = new System.Drawing.Point(593, 202);
            this.TextPretension.Margin = new System.Windows.Forms.Padding(2);
            this.TextPretension.MaxLength = 100;
            this.TextPretension.Name = "TextPretension";
            this.TextPretension.Size = new System.Drawing.Size(400, 21);
            this.TextPretension.TabIndex = 41;
            this.TextPretension.TextChanged += new System.EventHandler(this.TextPretension_TextChanged);
            // 
            // TextObservaint
            // 
            this.TextObservaint.Location = new System.Drawing.Point(643, 286);
            this.TextObservaint.MaxLength = 255;
            this.TextObservaint.Multiline = true;
            this.TextObservaint.Name = "TextObservaint";
            this.TextObservaint.Size = new System.Drawing.Size(375, 40);
            this.TextObservaint.TabIndex = 54;
            // 
            // TextObserva
            // 
            this.TextObserva.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
            this.TextObserva.Location = new System.Drawing.Point(1033, 286);
            this.TextObserva.MaxLength = 255;
            this.TextObserva.Multiline = true;
            this.TextObserva.Name = "TextObserva";
            this.TextObserva.Size = new System.Drawing.Size(318, 40);
            this.TextObserva.TabIndex = 55;
            // 
            // Texttipoproc
            // 
            this.Texttipoproc.Location = new System.Drawing.Point(414, 244);
            this.Texttipoproc.Margin = new System.Windows.Forms.Padding(2);
            this.Texttipoproc.MaxLength = 20;
            this.Texttipoproc.Name = "Texttipoproc";
            this.Texttipoproc.Size = new System.Drawing.Size(207, 21);
            this.Texttipoproc.TabIndex = 44;
            // 
            // TextProc
            // 
            this.TextProc.Location = new System.Drawing.Point(628, 245);
            this.TextProc.Margin = new System.Windows.Forms.Padding(2);
            this.TextProc.MaxLength = 40;
            this.TextProc.Name = "TextProc";
            this.TextProc.Size = new System.Drawing.Size(255, 21);
            this.TextProc.TabIndex = 45;
            // 
            // labelControl34
            // 
            this.labelControl34.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.labelControl34.Location = new System.Drawing.Point(479, 275);
            this.labelControl34.Name = "labelControl34";
            this.labelControl34.Size = new System.Drawing.Size(79, 13);
            this.labelControl34.TabIndex = 173;
            this.labelControl34.Text = "Fecha Sentencia";
            // 
            // TextPortal
            // 
            this.TextPortal.EditValue = "";
            this.TextPortal.EnterMoveNextControl = true;
            this.TextPortal.Location = new System.Drawing.Point(730, 100);
            this.TextPortal.Name = "TextPortal";
            this.TextPortal.Properties.MaxLength = 2;
            this.TextPortal.Size = new System.Drawing.Size(26, 20);
            this.TextPortal.TabIndex = 28;
            // 
            // labelControl33
            // 
            this.labelControl33.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.labelControl33.Location = new System.Drawing.Point(730, 80);
            this.labelControl33.Name = "labelControl33";
            this.labelControl33.Size = new System.Drawing.Size(28, 13);
            this.labelControl33.TabIndex = 171;
            this.labelControl33.Text = "Portal";
            // 
            // TextBlq
            // 
            this.TextBlq.EditValue = "";
            this.TextBlq.EnterMoveNextControl = true;
            this.TextBlq.Location = new System.Drawing.Point(691, 99);
            this.TextBlq.Name = "TextBlq";
            this.TextBlq.Properties.MaxLength = 2;
            this.TextBlq.Size = new System.Drawing.Size(26, 20);
            this.TextBlq.TabIndex = 27;
            // 
            // labelControl31
            // 
            this.labelControl31.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.labelControl31.Location = new System.Drawing.Point(691, 80);
            this.labelControl31.Name = "labelControl31";
            this.labelControl31.Size = new System.Drawing.Size(18, 13);
            this.labelControl31.TabIndex = 169;
            this.labelControl31.Text = "Blq.";
            // 
            // Combotipodoc
            // 
            this.Combotipodoc.EnterMoveNextControl = true;
            this.Combotipodoc.Location = new System.Drawing.Point(9, 43);
            this.Combotipodoc.Name = "Combotipodoc";
            this.Combotipodoc.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.Combotipodoc.Properties.DataSource = this.fTIPOIDENTIFICACIONBindingSource;
            this.Combotipodoc.Properties.DisplayMember = "descripcion";
            this.Combotipodoc.Properties.ValueMember = "GESCOL";
            this.Combotipodoc.Size = new System.Drawing.Size(144, 20);
            this.Combotipodoc.TabIndex = 14;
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
            // combotEstcivil
            // 
            this.combotEstcivil.EnterMoveNextControl = true;
            this.combotEstcivil.Location = new System.Drawing.Point(1038, 43);
            this.combotEstcivil.Name = "combotEstcivil";
            this.combotEstcivil.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.combotEstcivil.Properties.DataSource = this.fECIVILBindingSource1;
            this.combotEstcivil.Properties.DisplayMember = "TEXTO";
            this.combotEstcivil.Properties.ValueMember = "CODIGO";
            this.combotEstcivil.Size = new System.Drawing.Size(153, 20);
            this.combotEstcivil.TabIndex = 20;
            // 
            // fECIVILBindingSource1
            // 
            this.fECIVILBindingSource1.DataMember = "FECIVIL";
            this.fECIVILBindingSource1.DataSource = this.eXPJGDELEGDataSet;
            // 
            // eXPJGDELEGDataSet
            // 
            this.eXPJGDELEGDataSet.DataSetName = "EXPJGDELEGDataSet";
            this.eXPJGDELEGDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema;
            // 
            // TextOtros
            // 
            this.TextOtros.EditValue = "";
            this.TextOtros.EnterMoveNextControl = true;
            this.TextOtros.Location = new System.Drawing.Point(901, 100);
            this.TextOtros.Name = "TextOtros";
            this.TextOtros.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
            this.TextOtros.Properties.MaxLength = 25;
            this.TextOtros.Size = new System.Drawing.Size(199, 20);
            this.TextOtros.TabIndex = 32;
            // 
            // TextEscalera
            // 
            this.TextEscalera.EditValue = "";
            this.TextEscalera.EnterMoveNextControl = true;
            this.TextEscalera.Location = new System.Drawing.Point(769, 99);
            this.TextEscalera.Name = "TextEscalera";
            this.TextEscalera.Properties.MaxLength = 2;
            this.TextEscalera.Size = new System.Drawing.Size(26, 20);
            this.TextEscalera.TabIndex = 29;
            // 
            // TextLetra
            // 
            this.TextLetra.EditValue = "";
            this.TextLetra.EnterMoveNextControl = true;
            this.TextLetra.Location = new System.Drawing.Point(649, 99);
            this.TextLetra.Name = "TextLetra";
            this.TextLetra.Properties.MaxLength = 3;
            this.TextLetra.Size = new System.Drawing.Size(26, 20);
            this.TextLetra.TabIndex = 26;
            // 
            // TextPiso
            // 
            this.TextPiso.EditValue = "";
            this.TextPiso.EnterMoveNextControl = true;
            this.TextPiso.Location = new System.Drawing.Point(807, 99);
            this.TextPiso.Name = "TextPiso";
            this.TextPiso.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            this.TextPiso.Properties.MaskSettings.Set("MaskManagerType", typeof(DevExpress.Data.Mask.NumericMaskManager));
            this.TextPiso.Properties.MaxLength = 3;
            this.TextPiso.Size = new System.Drawing.Size(26, 20);
            this.TextPiso.TabIndex = 30;
            // 
            // TextPuerta
            // 
            this.TextPuerta.EditValue = "";
            this.TextPuerta.EnterMoveNextControl = true;
            this.TextPuerta.Location = new System.Drawing.Point(850, 101);
            this.TextPuerta.Name = "TextPuerta";
            this.TextPuerta.Properties.MaxLength = 3;
            this.TextPuerta.Size = new System.Drawing.Size(39, 20);
            this.TextPuerta.TabIndex = 31;
            // 
            // TextNumvia
            // 
            this.TextNumvia.EditValue = "";
            this.TextNumvia.EnterMoveNextControl = true;
            this.TextNumvia.Location = new System.Drawing.Point(611, 99);
            this.TextNumvia.Name = "TextNumvia";
            this.TextNumvia.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            this.TextNumvia.Properties.MaxLength = 4;
            this.TextNumvia.Size = new System.Drawing.Size(26, 20);
            this.TextNumvia.TabIndex = 25;
            // 
            // TextVia
            // 
            this.TextVia.EditValue = "";
            this.TextVia.EnterMoveNextControl = true;
            this.TextVia.Location = new System.Drawing.Point(197, 100);
            this.TextVia.Name = "TextVia";
            this.TextVia.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
            this.TextVia.Properties.MaxLength = 65;
            this.TextVia.Size = new System.Drawing.Size(403, 20);
            this.TextVia.TabIndex = 24;
            // 
            // BtnBuscarVia
            // 
            this.BtnBuscarVia.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnBuscarVia.ImageOptions.Image")));
            this.BtnBuscarVia.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter;
            this.BtnBuscarVia.Location = new System.Drawing.Point(128, 98);
            this.BtnBuscarVia.Name = "BtnBuscarVia";
            this.BtnBuscarVia.Size = new System.Drawing.Size(41, 23);
            this.BtnBuscarVia.TabIndex = 23;
            this.BtnBuscarVia.Text = "...";
            this.BtnBuscarVia.Click += new System.EventHandler(this.BtnBuscarVia_Click);
            // 
            // TextTipoVia
            // 
            this.TextTipoVia.EditValue = "";
            this.TextTipoVia.EnterMoveNextControl = true;
            this.TextTipoVia.Location = new System.Drawing.Point(11, 100);
            this.TextTipoVia.Name = "TextTipoVia";
            this.TextTipoVia.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
            this.TextTipoVia.Properties.MaxLength = 15;
            this.TextTipoVia.Size = new System.Drawing.Size(111, 20);
            this.TextTipoVia.TabIndex = 22;
            // 
            // RadioRegeco
            // 
            this.RadioRegeco.EnterMoveNextControl = true;
            this.RadioRegeco.Location = new System.Drawing.Point(1172, 102);
            this.RadioRegeco.Name = "RadioRegeco";
            this.RadioRegeco.Properties.Appearance.ForeColor = System.Drawing.Color.DarkRed;
            this.RadioRegeco.Properties.Appearance.Options.UseForeColor = true;
            this.RadioRegeco.Properties.Columns = 1;
            this.RadioRegeco.Properties.Items.AddRange(new DevExpress.XtraEditors.Controls.RadioGroupItem[] {
            new DevExpress.XtraEditors.Controls.RadioGroupItem("D", "DESCONOCIDO/NO PROCEDE"),
            new DevExpress.XtraEditors.Controls.RadioGroupItem("G", "GANANCIALES"),
            new DevExpress.XtraEditors.Controls.RadioGroupItem("P", "PARTICIPACION"),
            new DevExpress.XtraEditors.Controls.RadioGroupItem("S", "SEPARACION DE BIENES")});
            this.RadioRegeco.Size = new System.Drawing.Size(181, 82);
            this.RadioRegeco.TabIndex = 37;
            // 
            // lblpress
            // 
            this.lblpress.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal;
            this.lblpress.Location = new System.Drawing.Point(981, 70);
            this.lblpress.Name = "lblpress";
            this.lblpress.Size = new System.Drawing.Size(123, 15);
            this.lblpress.TabIndex = 112;
            this.lblpress.Visible = false;
            // 
            // RadioSExo
            // 
            this.RadioSExo.EnterMoveNextControl = true;
            this.RadioSExo.Location = new System.Drawing.Point(1205, 18);
            this.RadioSExo.Name = "RadioSExo";
            this.RadioSExo.Properties.Appearance.ForeColor = System.Drawing.Color.DarkRed;
            this.RadioSExo.Properties.Appearance.Options.UseForeColor = true;
            this.RadioSExo.Properties.Columns = 1;
            this.RadioSExo.Properties.Items.AddRange(new DevExpress.XtraEditors.Controls.RadioGroupItem[] {
            new DevExpress.XtraEditors.Controls.RadioGroupItem("H", "MASCULINO"),
            new DevExpress.XtraEditors.Controls.RadioGroupItem("M", "FEMENINO"),
            new DevExpress.XtraEditors.Controls.RadioGroupItem("N", "NO CONSTA")});
            this.RadioSExo.Size = new System.Drawing.Size(102, 59);
            this.RadioSExo.TabIndex = 21;
            // 
            // textFechaNacim
            // 
            this.textFechaNacim.EditValue = "";
            this.textFechaNacim.EnterMoveNextControl = true;
            this.textFechaNacim.Location = new System.Drawing.Point(842, 44);
            this.textFechaNacim.Name = "textFechaNacim";
            this.textFechaNacim.Properties.DisplayFormat.FormatString = "d";
            this.textFechaNacim.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime;
            this.textFechaNacim.Properties.EditFormat.FormatString = "dd/MM/yyyy";
            this.textFechaNacim.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom;
            this.textFechaNacim.Properties.Mask.EditMask = "d";
            this.textFechaNacim.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTime;
            this.textFechaNacim.Properties.Mask.SaveLiteral = false;
            this.textFechaNacim.Properties.ReadOnly = true;
            this.textFechaNacim.Size = new System.Drawing.Size(100, 20);
            this.textFechaNacim.TabIndex = 153;
            // 
            // texNunintFam
            // 
            this.texNunintFam.EditValue = "";
            this.texNunintFam.EnterMoveNextControl = true;
            this.texNunintFam.Location = new System.Drawing.Point(954, 43);
            this.texNunintFam.Name = "texNunintFam";
            this.texNunintFam.Properties.Mask.EditMask = "\\d";
            this.texNunintFam.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx;
            this.texNunintFam.Properties.MaxLength = 2;
            this.texNunintFam.Size = new System.Drawing.Size(27, 20);
            this.texNunintFam.TabIndex = 19;
            // 
            // TextDni
            // 
            this.TextDni.EditValue = "";
            this.TextDni.EnterMoveNextControl = true;
            this.TextDni.Location = new System.Drawing.Point(159, 43);
            this.TextDni.Name = "TextDni";
            this.TextDni.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
            this.TextDni.Properties.MaxLength = 15;
            this.TextDni.Size = new System.Drawing.Size(111, 20);
            this.TextDni.TabIndex = 15;
            this.TextDni.Leave += new System.EventHandler(this.TextDni_Leave);
            // 
            // TextNombre
            // 
            this.TextNombre.EditValue = "";
            this.TextNombre.EnterMoveNextControl = true;
            this.TextNombre.Location = new System.Drawing.Point(661, 44);
            this.TextNombre.Name = "TextNombre";
            this.TextNombre.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
            this.TextNombre.Properties.MaxLength = 25;
            this.TextNombre.Size = new System.Drawing.Size(175, 20);
            this.TextNombre.TabIndex = 18;
            // 
            // TextApellido2
            // 
            this.TextApellido2.EditValue = "";
            this.TextApellido2.EnterMoveNextControl = true;
            this.TextApellido2.Location = new System.Drawing.Point(476, 44);
            this.TextApellido2.Name = "TextApellido2";
            this.TextApellido2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
            this.TextApellido2.Properties.MaxLength = 25;
            this.TextApellido2.Size = new System.Drawing.Size(175, 20);
            this.TextApellido2.TabIndex = 17;
            // 
            // TextApellido1
            // 
            this.TextApellido1.EditValue = "";
            this.TextApellido1.EnterMoveNextControl = true;
            this.TextApellido1.Location = new System.Drawing.Point(287, 44);
            this.TextApellido1.Name = "TextApellido1";
            this.TextApellido1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
            this.TextApellido1.Properties.MaxLength = 25;
            this.TextApellido1.Size = new System.Drawing.Size(172, 20);
            this.TextApellido1.TabIndex = 16;
            // 
            // labelControl2
            // 
            this.labelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None;
            this.labelControl2.Location = new System.Drawing.Point(1033, 269);
            this.labelControl2.Name = "labelControl2";
            this.labelControl2.Size = new System.Drawing.Size(129, 13);
            this.labelControl2.TabIndex = 142;
            this.labelControl2.Text = "Obervaciones";
            // 
            // LabelControl56
            // 
            this.LabelControl56.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None;
            this.LabelControl56.Location = new System.Drawing.Point(643, 269);
            this.LabelControl56.Name = "LabelControl56";
            this.LabelControl56.Size = new System.Drawing.Size(129, 13);
            this.LabelControl56.TabIndex = 141;
            this.LabelControl56.Text = "Obervaciones Internas";
            // 
            // BtnAbogado
            // 
            this.BtnAbogado.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnAbogado.ImageOptions.Image")));
            this.BtnAbogado.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter;
            this.BtnAbogado.Location = new System.Drawing.Point(60, 284);
            this.BtnAbogado.Name = "BtnAbogado";
            this.BtnAbogado.Size = new System.Drawing.Size(41, 23);
            this.BtnAbogado.TabIndex = 53;
            this.BtnAbogado.Text = "...";
            this.BtnAbogado.Click += new System.EventHandler(this.BtnAbogado_Click);
            // 
            // LblSituacion
            // 
            this.LblSituacion.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal;
            this.LblSituacion.Location = new System.Drawing.Point(175, 331);
            this.LblSituacion.Name = "LblSituacion";
            this.LblSituacion.Size = new System.Drawing.Size(263, 18);
            this.LblSituacion.TabIndex = 140;
            // 
            // TextSituacion
            // 
            this.TextSituacion.EditValue = "";
            this.TextSituacion.EnterMoveNextControl = true;
            this.TextSituacion.Location = new System.Drawing.Point(128, 331);
            this.TextSituacion.Name = "TextSituacion";
            this.TextSituacion.Properties.MaxLength = 5;
            this.TextSituacion.Properties.ReadOnly = true;
            this.TextSituacion.Size = new System.Drawing.Size(41, 20);
            this.TextSituacion.TabIndex = 133;
            // 
            // LabelControl32
            // 
            this.LabelControl32.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LabelControl32.Location = new System.Drawing.Point(128, 314);
            this.LabelControl32.Name = "LabelControl32";
            this.LabelControl32.Size = new System.Drawing.Size(43, 13);
            this.LabelControl32.TabIndex = 136;
            this.LabelControl32.Text = "Situación";
            // 
            // LblLetrado
            // 
            this.LblLetrado.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LblLetrado.Location = new System.Drawing.Point(107, 289);
            this.LblLetrado.Name = "LblLetrado";
            this.LblLetrado.Size = new System.Drawing.Size(0, 13);
            this.LblLetrado.TabIndex = 135;
            // 
            // TextLetrado
            // 
            this.TextLetrado.CausesValidation = false;
            this.TextLetrado.EditValue = "";
            this.TextLetrado.EnterMoveNextControl = true;
            this.TextLetrado.Location = new System.Drawing.Point(9, 286);
            this.TextLetrado.Name = "TextLetrado";
            this.TextLetrado.Properties.Appearance.Options.UseTextOptions = true;
            this.TextLetrado.Properties.AppearanceFocused.Options.UseTextOptions = true;
            this.TextLetrado.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            this.TextLetrado.Properties.MaxLength = 5;
            this.TextLetrado.Size = new System.Drawing.Size(43, 20);
            this.TextLetrado.TabIndex = 52;
            this.TextLetrado.Leave += new System.EventHandler(this.TextLetrado_Leave);
            // 
            // LabelControl47
            // 
            this.LabelControl47.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LabelControl47.Location = new System.Drawing.Point(11, 269);
            this.LabelControl47.Name = "LabelControl47";
            this.LabelControl47.Size = new System.Drawing.Size(37, 13);
            this.LabelControl47.TabIndex = 134;
            this.LabelControl47.Text = "Letrado";
            // 
            // TextDNIContrario
            // 
            this.TextDNIContrario.EditValue = "";
            this.TextDNIContrario.EnterMoveNextControl = true;
            this.TextDNIContrario.Location = new System.Drawing.Point(1011, 203);
            this.TextDNIContrario.Name = "TextDNIContrario";
            this.TextDNIContrario.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
            this.TextDNIContrario.Properties.MaxLength = 25;
            this.TextDNIContrario.Size = new System.Drawing.Size(96, 20);
            this.TextDNIContrario.TabIndex = 42;
            // 
            // LabelControl54
            // 
            this.LabelControl54.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LabelControl54.Location = new System.Drawing.Point(1011, 187);
            this.LabelControl54.Name = "LabelControl54";
            this.LabelControl54.Size = new System.Drawing.Size(82, 13);
            this.LabelControl54.TabIndex = 131;
            this.LabelControl54.Text = "DNI CONTRARIO";
            // 
            // TexNIG
            // 
            this.TexNIG.EditValue = "";
            this.TexNIG.EnterMoveNextControl = true;
            this.TexNIG.Location = new System.Drawing.Point(1017, 244);
            this.TexNIG.Name = "TexNIG";
            this.TexNIG.Properties.MaxLength = 19;
            this.TexNIG.Size = new System.Drawing.Size(135, 20);
            this.TexNIG.TabIndex = 48;
            // 
            // LabelControl44
            // 
            this.LabelControl44.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LabelControl44.Location = new System.Drawing.Point(1020, 228);
            this.LabelControl44.Name = "LabelControl44";
            this.LabelControl44.Size = new System.Drawing.Size(18, 13);
            this.LabelControl44.TabIndex = 130;
            this.LabelControl44.Text = "NIG";
            // 
            // TextNautos
            // 
            this.TextNautos.EditValue = "";
            this.TextNautos.EnterMoveNextControl = true;
            this.TextNautos.Location = new System.Drawing.Point(906, 243);
            this.TextNautos.Name = "TextNautos";
            this.TextNautos.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
            this.TextNautos.Properties.Mask.EditMask = "99999.99/9999";
            this.TextNautos.Properties.MaxLength = 13;
            this.TextNautos.Size = new System.Drawing.Size(89, 20);
            this.TextNautos.TabIndex = 47;
            // 
            // LabelControl43
            // 
            this.LabelControl43.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LabelControl43.Location = new System.Drawing.Point(906, 227);
            this.LabelControl43.Name = "LabelControl43";
            this.LabelControl43.Size = new System.Drawing.Size(43, 13);
            this.LabelControl43.TabIndex = 129;
            this.LabelControl43.Text = "Nº Autos";
            // 
            // BtnTRibunal
            // 
            this.BtnTRibunal.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnTRibunal.ImageOptions.Image")));
            this.BtnTRibunal.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter;
            this.BtnTRibunal.Location = new System.Drawing.Point(58, 240);
            this.BtnTRibunal.Name = "BtnTRibunal";
            this.BtnTRibunal.Size = new System.Drawing.Size(41, 23);
            this.BtnTRibunal.TabIndex = 44;
            this.BtnTRibunal.Text = "...";
            this.BtnTRibunal.Click += new System.EventHandler(this.BtnTRibunal_Click);
            // 
            // TextTribunal
            // 
            this.TextTribunal.EditValue = "";
            this.TextTribunal.EnterMoveNextControl = true;
            this.TextTribunal.Location = new System.Drawing.Point(10, 242);
            this.TextTribunal.Name = "TextTribunal";
            this.TextTribunal.Properties.MaxLength = 5;
            this.TextTribunal.Properties.Validating += new System.ComponentModel.CancelEventHandler(this.TextTribunal_Properties_Validating);
            this.TextTribunal.Size = new System.Drawing.Size(41, 20);
            this.TextTribunal.TabIndex = 43;
            this.TextTribunal.TextChanged += new System.EventHandler(this.TextTribunal_TextChanged);
            this.TextTribunal.Leave += new System.EventHandler(this.TextTribunal_Leave);
            // 
            // LabelControl39
            // 
            this.LabelControl39.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LabelControl39.Location = new System.Drawing.Point(413, 227);
            this.LabelControl39.Name = "LabelControl39";
            this.LabelControl39.Size = new System.Drawing.Size(90, 13);
            this.LabelControl39.TabIndex = 128;
            this.LabelControl39.Text = "Tipo Procedimiento";
            // 
            // LabelControl38
            // 
            this.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LabelControl38.Location = new System.Drawing.Point(628, 227);
            this.LabelControl38.Name = "LabelControl38";
            this.LabelControl38.Size = new System.Drawing.Size(67, 13);
            this.LabelControl38.TabIndex = 127;
            this.LabelControl38.Text = "Procedimiento";
            // 
            // LblTribunal
            // 
            this.LblTribunal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LblTribunal.Location = new System.Drawing.Point(105, 246);
            this.LblTribunal.Name = "LblTribunal";
            this.LblTribunal.Size = new System.Drawing.Size(0, 13);
            this.LblTribunal.TabIndex = 120;
            // 
            // LabelControl28
            // 
            this.LabelControl28.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LabelControl28.Location = new System.Drawing.Point(11, 227);
            this.LabelControl28.Name = "LabelControl28";
            this.LabelControl28.Size = new System.Drawing.Size(38, 13);
            this.LabelControl28.TabIndex = 118;
            this.LabelControl28.Text = "Tribunal";
            // 
            // labelCodnacionalidad
            // 
            this.labelCodnacionalidad.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.labelCodnacionalidad.LineVisible = true;
            this.labelCodnacionalidad.Location = new System.Drawing.Point(799, 158);
            this.labelCodnacionalidad.Name = "labelCodnacionalidad";
            this.labelCodnacionalidad.Size = new System.Drawing.Size(0, 13);
            this.labelCodnacionalidad.TabIndex = 114;
            this.labelCodnacionalidad.Visible = false;
            // 
            // BtnRepresentante
            // 
            this.BtnRepresentante.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnRepresentante.ImageOptions.Image")));
            this.BtnRepresentante.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.RightCenter;
            this.BtnRepresentante.Location = new System.Drawing.Point(1101, 335);
            this.BtnRepresentante.Name = "BtnRepresentante";
            this.BtnRepresentante.Size = new System.Drawing.Size(147, 23);
            this.BtnRepresentante.TabIndex = 113;
            this.BtnRepresentante.Text = "Representante Legal";
            this.BtnRepresentante.Click += new System.EventHandler(this.BtnRepresentante_Click);
            // 
            // CheckREnuncia
            // 
            this.CheckREnuncia.EnterMoveNextControl = true;
            this.CheckREnuncia.Location = new System.Drawing.Point(1185, 253);
            this.CheckREnuncia.Name = "CheckREnuncia";
            this.CheckREnuncia.Properties.Caption = "Renuncia Honorarios";
            this.CheckREnuncia.Size = new System.Drawing.Size(123, 20);
            this.CheckREnuncia.TabIndex = 51;
            // 
            // LblCP
            // 
            this.LblCP.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LblCP.LineVisible = true;
            this.LblCP.Location = new System.Drawing.Point(84, 158);
            this.LblCP.Name = "LblCP";
            this.LblCP.Size = new System.Drawing.Size(0, 13);
            this.LblCP.TabIndex = 108;
            // 
            // labelControl35
            // 
            this.labelControl35.Location = new System.Drawing.Point(842, 24);
            this.labelControl35.Name = "labelControl35";
            this.labelControl35.Size = new System.Drawing.Size(99, 13);
            this.labelControl35.TabIndex = 105;
            this.labelControl35.Text = "Fecha de Nacimiento";
            // 
            // labelControl30
            // 
            this.labelControl30.Appearance.ForeColor = System.Drawing.Color.DarkRed;
            this.labelControl30.Appearance.Options.UseForeColor = true;
            this.labelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.labelControl30.Location = new System.Drawing.Point(954, 24);
            this.labelControl30.Name = "labelControl30";
            this.labelControl30.Size = new System.Drawing.Size(75, 13);
            this.labelControl30.TabIndex = 103;
            this.labelControl30.Text = "Nº Unidad Fam.";
            // 
            // lblregimen
            // 
            this.lblregimen.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.lblregimen.Location = new System.Drawing.Point(1257, 144);
            this.lblregimen.Name = "lblregimen";
            this.lblregimen.Size = new System.Drawing.Size(0, 13);
            this.lblregimen.TabIndex = 102;
            this.lblregimen.Visible = false;
            // 
            // LabelControl42
            // 
            this.LabelControl42.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LabelControl42.Location = new System.Drawing.Point(593, 187);
            this.LabelControl42.Name = "LabelControl42";
            this.LabelControl42.Size = new System.Drawing.Size(51, 13);
            this.LabelControl42.TabIndex = 71;
            this.LabelControl42.Text = "Pretensión";
            // 
            // LblDefendido
            // 
            this.LblDefendido.Appearance.ForeColor = System.Drawing.Color.Blue;
            this.LblDefendido.Appearance.Options.UseForeColor = true;
            this.LblDefendido.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LblDefendido.Location = new System.Drawing.Point(292, 69);
            this.LblDefendido.Name = "LblDefendido";
            this.LblDefendido.Size = new System.Drawing.Size(0, 13);
            this.LblDefendido.TabIndex = 70;
            // 
            // BtnPareja
            // 
            this.BtnPareja.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnPareja.ImageOptions.Image")));
            this.BtnPareja.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.RightCenter;
            this.BtnPareja.Location = new System.Drawing.Point(981, 335);
            this.BtnPareja.Name = "BtnPareja";
            this.BtnPareja.Size = new System.Drawing.Size(102, 23);
            this.BtnPareja.TabIndex = 57;
            this.BtnPareja.Text = "Pareja";
            this.BtnPareja.Click += new System.EventHandler(this.BtnPareja_Click);
            // 
            // BtnFamiliares
            // 
            this.BtnFamiliares.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnFamiliares.ImageOptions.Image")));
            this.BtnFamiliares.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.RightCenter;
            this.BtnFamiliares.Location = new System.Drawing.Point(861, 335);
            this.BtnFamiliares.Name = "BtnFamiliares";
            this.BtnFamiliares.Size = new System.Drawing.Size(102, 23);
            this.BtnFamiliares.TabIndex = 56;
            this.BtnFamiliares.Text = "Familiares";
            this.BtnFamiliares.Click += new System.EventHandler(this.BtnFamiliares_Click);
            // 
            // LblNacionalidad
            // 
            this.LblNacionalidad.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LblNacionalidad.Location = new System.Drawing.Point(793, 158);
            this.LblNacionalidad.Name = "LblNacionalidad";
            this.LblNacionalidad.Size = new System.Drawing.Size(0, 13);
            this.LblNacionalidad.TabIndex = 65;
            // 
            // CheckAUto
            // 
            this.CheckAUto.EditValue = "N";
            this.CheckAUto.EnterMoveNextControl = true;
            this.CheckAUto.Location = new System.Drawing.Point(1185, 203);
            this.CheckAUto.Name = "CheckAUto";
            this.CheckAUto.Properties.Caption = "Autorización";
            this.CheckAUto.Properties.ValueChecked = "S";
            this.CheckAUto.Properties.ValueUnchecked = "N";
            this.CheckAUto.Size = new System.Drawing.Size(87, 20);
            this.CheckAUto.TabIndex = 49;
            // 
            // BtnPais
            // 
            this.BtnPais.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnPais.ImageOptions.Image")));
            this.BtnPais.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter;
            this.BtnPais.Location = new System.Drawing.Point(746, 153);
            this.BtnPais.Name = "BtnPais";
            this.BtnPais.Size = new System.Drawing.Size(41, 23);
            this.BtnPais.TabIndex = 35;
            this.BtnPais.Text = "...";
            this.BtnPais.Click += new System.EventHandler(this.BtnPais_Click);
            // 
            // TextPais
            // 
            this.TextPais.EditValue = "ESP";
            this.TextPais.EnterMoveNextControl = true;
            this.TextPais.Location = new System.Drawing.Point(698, 155);
            this.TextPais.Name = "TextPais";
            this.TextPais.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
            this.TextPais.Properties.MaxLength = 3;
            this.TextPais.Size = new System.Drawing.Size(41, 20);
            this.TextPais.TabIndex = 34;
            // 
            // LabelControl27
            // 
            this.LabelControl27.Appearance.ForeColor = System.Drawing.Color.DarkRed;
            this.LabelControl27.Appearance.Options.UseForeColor = true;
            this.LabelControl27.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LabelControl27.Location = new System.Drawing.Point(1038, 24);
            this.LabelControl27.Name = "LabelControl27";
            this.LabelControl27.Size = new System.Drawing.Size(55, 13);
            this.LabelControl27.TabIndex = 59;
            this.LabelControl27.Text = "Estado Civil";
            // 
            // LabelControl26
            // 
            this.LabelControl26.Appearance.ForeColor = System.Drawing.Color.DarkRed;
            this.LabelControl26.Appearance.Options.UseForeColor = true;
            this.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LabelControl26.Location = new System.Drawing.Point(697, 139);
            this.LabelControl26.Name = "LabelControl26";
            this.LabelControl26.Size = new System.Drawing.Size(60, 13);
            this.LabelControl26.TabIndex = 58;
            this.LabelControl26.Text = "Nacionalidad";
            // 
            // CheckSociedad
            // 
            this.CheckSociedad.EditValue = "N";
            this.CheckSociedad.EnterMoveNextControl = true;
            this.CheckSociedad.Location = new System.Drawing.Point(11, 332);
            this.CheckSociedad.Name = "CheckSociedad";
            this.CheckSociedad.Properties.Caption = "Sociedad Mercantil";
            this.CheckSociedad.Properties.ValueChecked = "S";
            this.CheckSociedad.Properties.ValueUnchecked = "N";
            this.CheckSociedad.Size = new System.Drawing.Size(121, 20);
            this.CheckSociedad.TabIndex = 56;
            // 
            // CheckMenor
            // 
            this.CheckMenor.EditValue = "N";
            this.CheckMenor.EnterMoveNextControl = true;
            this.CheckMenor.Location = new System.Drawing.Point(1185, 228);
            this.CheckMenor.Name = "CheckMenor";
            this.CheckMenor.Properties.Caption = "MENOR";
            this.CheckMenor.Properties.ValueChecked = "S";
            this.CheckMenor.Properties.ValueUnchecked = "N";
            this.CheckMenor.Size = new System.Drawing.Size(75, 20);
            this.CheckMenor.TabIndex = 50;
            // 
            // RadioEnvio
            // 
            this.RadioEnvio.EditValue = "P";
            this.RadioEnvio.EnterMoveNextControl = true;
            this.RadioEnvio.Location = new System.Drawing.Point(972, 153);
            this.RadioEnvio.Name = "RadioEnvio";
            this.RadioEnvio.Properties.Items.AddRange(new DevExpress.XtraEditors.Controls.RadioGroupItem[] {
            new DevExpress.XtraEditors.Controls.RadioGroupItem("P", "PAPEL"),
            new DevExpress.XtraEditors.Controls.RadioGroupItem("E", "EMAIL"),
            new DevExpress.XtraEditors.Controls.RadioGroupItem("S", "SMS")});
            this.RadioEnvio.Size = new System.Drawing.Size(167, 23);
            this.RadioEnvio.TabIndex = 36;
            // 
            // TextEmail
            // 
            this.TextEmail.EditValue = "";
            this.TextEmail.EnterMoveNextControl = true;
            this.TextEmail.Location = new System.Drawing.Point(304, 203);
            this.TextEmail.Name = "TextEmail";
            this.TextEmail.Properties.MaxLength = 70;
            this.TextEmail.Size = new System.Drawing.Size(268, 20);
            this.TextEmail.TabIndex = 40;
            // 
            // LabelControl25
            // 
            this.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LabelControl25.Location = new System.Drawing.Point(304, 189);
            this.LabelControl25.Name = "LabelControl25";
            this.LabelControl25.Size = new System.Drawing.Size(30, 13);
            this.LabelControl25.TabIndex = 50;
            this.LabelControl25.Text = "EMAIL";
            // 
            // LblDomicilio
            // 
            this.LblDomicilio.Appearance.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(0)))), ((int)(((byte)(192)))));
            this.LblDomicilio.Appearance.Options.UseForeColor = true;
            this.LblDomicilio.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LblDomicilio.Location = new System.Drawing.Point(197, 125);
            this.LblDomicilio.Name = "LblDomicilio";
            this.LblDomicilio.Size = new System.Drawing.Size(0, 13);
            this.LblDomicilio.TabIndex = 49;
            // 
            // TextMovil
            // 
            this.TextMovil.EditValue = "";
            this.TextMovil.EnterMoveNextControl = true;
            this.TextMovil.Location = new System.Drawing.Point(164, 203);
            this.TextMovil.Name = "TextMovil";
            this.TextMovil.Properties.MaxLength = 20;
            this.TextMovil.Size = new System.Drawing.Size(134, 20);
            this.TextMovil.TabIndex = 39;
            // 
            // LabelControl24
            // 
            this.LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LabelControl24.Location = new System.Drawing.Point(164, 189);
            this.LabelControl24.Name = "LabelControl24";
            this.LabelControl24.Size = new System.Drawing.Size(24, 13);
            this.LabelControl24.TabIndex = 47;
            this.LabelControl24.Text = "Movil";
            // 
            // Textfijo
            // 
            this.Textfijo.EditValue = "";
            this.Textfijo.EnterMoveNextControl = true;
            this.Textfijo.Location = new System.Drawing.Point(11, 203);
            this.Textfijo.Name = "Textfijo";
            this.Textfijo.Properties.MaxLength = 20;
            this.Textfijo.Size = new System.Drawing.Size(138, 20);
            this.Textfijo.TabIndex = 38;
            // 
            // LabelControl23
            // 
            this.LabelControl23.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LabelControl23.Location = new System.Drawing.Point(11, 189);
            this.LabelControl23.Name = "LabelControl23";
            this.LabelControl23.Size = new System.Drawing.Size(62, 13);
            this.LabelControl23.TabIndex = 45;
            this.LabelControl23.Text = "Telefono Fijo";
            // 
            // Textmuniine
            // 
            this.Textmuniine.EditValue = "";
            this.Textmuniine.EnterMoveNextControl = true;
            this.Textmuniine.Location = new System.Drawing.Point(606, 155);
            this.Textmuniine.Name = "Textmuniine";
            this.Textmuniine.Properties.MaxLength = 25;
            this.Textmuniine.Properties.ReadOnly = true;
            this.Textmuniine.Size = new System.Drawing.Size(46, 20);
            this.Textmuniine.TabIndex = 40;
            // 
            // TextProvinne
            // 
            this.TextProvinne.EditValue = "";
            this.TextProvinne.EnterMoveNextControl = true;
            this.TextProvinne.Location = new System.Drawing.Point(515, 155);
            this.TextProvinne.Name = "TextProvinne";
            this.TextProvinne.Properties.MaxLength = 25;
            this.TextProvinne.Properties.ReadOnly = true;
            this.TextProvinne.Size = new System.Drawing.Size(64, 20);
            this.TextProvinne.TabIndex = 150;
            // 
            // LabelControl22
            // 
            this.LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LabelControl22.Location = new System.Drawing.Point(606, 138);
            this.LabelControl22.Name = "LabelControl22";
            this.LabelControl22.Size = new System.Drawing.Size(79, 13);
            this.LabelControl22.TabIndex = 42;
            this.LabelControl22.Text = "COD. MUNI. INE";
            // 
            // LabelControl21
            // 
            this.LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LabelControl21.Location = new System.Drawing.Point(515, 138);
            this.LabelControl21.Name = "LabelControl21";
            this.LabelControl21.Size = new System.Drawing.Size(80, 13);
            this.LabelControl21.TabIndex = 41;
            this.LabelControl21.Text = "COD. PROV. INE";
            // 
            // TextProvi
            // 
            this.TextProvi.EditValue = "";
            this.TextProvi.EnterMoveNextControl = true;
            this.TextProvi.Location = new System.Drawing.Point(256, 155);
            this.TextProvi.Name = "TextProvi";
            this.TextProvi.Properties.MaxLength = 25;
            this.TextProvi.Properties.ReadOnly = true;
            this.TextProvi.Size = new System.Drawing.Size(247, 20);
            this.TextProvi.TabIndex = 38;
            // 
            // LabelControl20
            // 
            this.LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LabelControl20.Location = new System.Drawing.Point(256, 139);
            this.LabelControl20.Name = "LabelControl20";
            this.LabelControl20.Size = new System.Drawing.Size(56, 13);
            this.LabelControl20.TabIndex = 39;
            this.LabelControl20.Text = "PROVINCIA";
            // 
            // TextCP
            // 
            this.TextCP.EditValue = "";
            this.TextCP.EnterMoveNextControl = true;
            this.TextCP.Location = new System.Drawing.Point(13, 155);
            this.TextCP.Name = "TextCP";
            this.TextCP.Properties.MaxLength = 5;
            this.TextCP.Size = new System.Drawing.Size(64, 20);
            this.TextCP.TabIndex = 33;
            this.TextCP.Leave += new System.EventHandler(this.TextCP_Leave);
            // 
            // LabelControl19
            // 
            this.LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LabelControl19.Location = new System.Drawing.Point(13, 139);
            this.LabelControl19.Name = "LabelControl19";
            this.LabelControl19.Size = new System.Drawing.Size(21, 13);
            this.LabelControl19.TabIndex = 37;
            this.LabelControl19.Text = "C.P.";
            // 
            // LabelControl18
            // 
            this.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LabelControl18.Location = new System.Drawing.Point(894, 81);
            this.LabelControl18.Name = "LabelControl18";
            this.LabelControl18.Size = new System.Drawing.Size(27, 13);
            this.LabelControl18.TabIndex = 30;
            this.LabelControl18.Text = "Otros";
            // 
            // LabelControl17
            // 
            this.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LabelControl17.Location = new System.Drawing.Point(769, 80);
            this.LabelControl17.Name = "LabelControl17";
            this.LabelControl17.Size = new System.Drawing.Size(20, 13);
            this.LabelControl17.TabIndex = 29;
            this.LabelControl17.Text = "Esc.";
            // 
            // LabelControl16
            // 
            this.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LabelControl16.Location = new System.Drawing.Point(850, 80);
            this.LabelControl16.Name = "LabelControl16";
            this.LabelControl16.Size = new System.Drawing.Size(32, 13);
            this.LabelControl16.TabIndex = 28;
            this.LabelControl16.Text = "Puerta";
            // 
            // LabelControl15
            // 
            this.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LabelControl15.Location = new System.Drawing.Point(649, 80);
            this.LabelControl15.Name = "LabelControl15";
            this.LabelControl15.Size = new System.Drawing.Size(25, 13);
            this.LabelControl15.TabIndex = 27;
            this.LabelControl15.Text = "Letra";
            // 
            // LabelControl14
            // 
            this.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LabelControl14.Location = new System.Drawing.Point(807, 80);
            this.LabelControl14.Name = "LabelControl14";
            this.LabelControl14.Size = new System.Drawing.Size(30, 13);
            this.LabelControl14.TabIndex = 26;
            this.LabelControl14.Text = "Planta";
            // 
            // LabelControl13
            // 
            this.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LabelControl13.Location = new System.Drawing.Point(611, 80);
            this.LabelControl13.Name = "LabelControl13";
            this.LabelControl13.Size = new System.Drawing.Size(12, 13);
            this.LabelControl13.TabIndex = 25;
            this.LabelControl13.Text = "Nº";
            // 
            // LabelControl8
            // 
            this.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LabelControl8.Location = new System.Drawing.Point(198, 80);
            this.LabelControl8.Name = "LabelControl8";
            this.LabelControl8.Size = new System.Drawing.Size(54, 13);
            this.LabelControl8.TabIndex = 23;
            this.LabelControl8.Text = "Nombre Via";
            // 
            // LabelControl12
            // 
            this.LabelControl12.Appearance.ForeColor = System.Drawing.Color.DarkRed;
            this.LabelControl12.Appearance.Options.UseForeColor = true;
            this.LabelControl12.Location = new System.Drawing.Point(661, 25);
            this.LabelControl12.Name = "LabelControl12";
            this.LabelControl12.Size = new System.Drawing.Size(37, 13);
            this.LabelControl12.TabIndex = 20;
            this.LabelControl12.Text = "Nombre";
            // 
            // LabelControl11
            // 
            this.LabelControl11.Appearance.ForeColor = System.Drawing.Color.DarkRed;
            this.LabelControl11.Appearance.Options.UseForeColor = true;
            this.LabelControl11.Location = new System.Drawing.Point(9, 24);
            this.LabelControl11.Name = "LabelControl11";
            this.LabelControl11.Size = new System.Drawing.Size(41, 13);
            this.LabelControl11.TabIndex = 12;
            this.LabelControl11.Text = "Tipo Doc";
            // 
            // LabelControl10
            // 
            this.LabelControl10.Location = new System.Drawing.Point(9, 81);
            this.LabelControl10.Name = "LabelControl10";
            this.LabelControl10.Size = new System.Drawing.Size(37, 13);
            this.LabelControl10.TabIndex = 15;
            this.LabelControl10.Text = "Tipo Via";
            // 
            // Nombretotal
            // 
            this.Nombretotal.Location = new System.Drawing.Point(162, 24);
            this.Nombretotal.Name = "Nombretotal";
            this.Nombretotal.Size = new System.Drawing.Size(39, 13);
            this.Nombretotal.TabIndex = 15;
            this.Nombretotal.Text = "CIF/DNI";
            // 
            // LabelControl9
            // 
            this.LabelControl9.Appearance.ForeColor = System.Drawing.Color.DarkRed;
            this.LabelControl9.Appearance.Options.UseForeColor = true;
            this.LabelControl9.Location = new System.Drawing.Point(287, 25);
            this.LabelControl9.Name = "LabelControl9";
            this.LabelControl9.Size = new System.Drawing.Size(42, 13);
            this.LabelControl9.TabIndex = 17;
            this.LabelControl9.Text = "Apellidos";
            // 
            // texFechaSent
            // 
            this.texFechaSent.EditValue = "";
            this.texFechaSent.Location = new System.Drawing.Point(479, 306);
            this.texFechaSent.Name = "texFechaSent";
            this.texFechaSent.Properties.EditFormat.FormatString = "dd/MM/yyyy";
            this.texFechaSent.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime;
            this.texFechaSent.Properties.MaxLength = 10;
            this.texFechaSent.Size = new System.Drawing.Size(135, 20);
            this.texFechaSent.TabIndex = 53;
            this.texFechaSent.EditValueChanged += new System.EventHandler(this.texFechaSent_EditValueChanged);
            // 
            // panelControl5
            // 
            this.panelControl5.Controls.Add(this.comboPArtePRoc);
            this.panelControl5.Controls.Add(this.comboMateria);
            this.panelControl5.Controls.Add(this.comboJuris1);
            this.panelControl5.Controls.Add(this.textFEcha);
            this.panelControl5.Controls.Add(this.labelControl58);
            this.panelControl5.Controls.Add(this.labelControl40);
            this.panelControl5.Controls.Add(this.labelControl48);
            this.panelControl5.Controls.Add(this.textTipoCP);
            this.panelControl5.Controls.Add(this.BtnPress);
            this.panelControl5.Controls.Add(this.LblViolencia);
            this.panelControl5.Controls.Add(this.TextPress);
            this.panelControl5.Controls.Add(this.BtnViolencia);
            this.panelControl5.Controls.Add(this.TextViolencia);
            this.panelControl5.Controls.Add(this.LabelControl37);
            this.panelControl5.Controls.Add(this.LabelControl45);
            this.panelControl5.Controls.Add(this.LblPartidoINE);
            this.panelControl5.Controls.Add(this.LblOrgJUD);
            this.panelControl5.Controls.Add(this.lblestado);
            this.panelControl5.Controls.Add(this.TextNIE);
            this.panelControl5.Controls.Add(this.TextNumero);
            this.panelControl5.Controls.Add(this.LabelControl4);
            this.panelControl5.Controls.Add(this.LabelControl3);
            this.panelControl5.Controls.Add(this.labelControl57);
            this.panelControl5.Controls.Add(this.labelControl5);
            this.panelControl5.Controls.Add(this.texPartido);
            this.panelControl5.Controls.Add(this.BtnPartido);
            this.panelControl5.Controls.Add(this.LblNombrePArtido);
            this.panelControl5.Controls.Add(this.labelControl7);
            this.panelControl5.Dock = System.Windows.Forms.DockStyle.Top;
            this.panelControl5.Location = new System.Drawing.Point(2, 2);
            this.panelControl5.Name = "panelControl5";
            this.panelControl5.Size = new System.Drawing.Size(1131, 46);
            this.panelControl5.TabIndex = 2;
            // 
            // comboPArtePRoc
            // 
            this.comboPArtePRoc.DataSource = this.fPARTEPROCESALBindingSource;
            this.comboPArtePRoc.DisplayMember = "descripcion";
            this.comboPArtePRoc.FormattingEnabled = true;
            this.comboPArtePRoc.Location = new System.Drawing.Point(895, 21);
            this.comboPArtePRoc.Margin = new System.Windows.Forms.Padding(2);
            this.comboPArtePRoc.Name = "comboPArtePRoc";
            this.comboPArtePRoc.Size = new System.Drawing.Size(109, 21);
            this.comboPArtePRoc.TabIndex = 3;
            this.comboPArtePRoc.ValueMember = "codigo";
            // 
            // fPARTEPROCESALBindingSource
            // 
            this.fPARTEPROCESALBindingSource.DataMember = "FPARTEPROCESAL";
            this.fPARTEPROCESALBindingSource.DataSource = this.dataSetTEMISA;
            // 
            // comboMateria
            // 
            this.comboMateria.EnterMoveNextControl = true;
            this.comboMateria.Location = new System.Drawing.Point(715, 18);
            this.comboMateria.Name = "comboMateria";
            this.comboMateria.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.comboMateria.Properties.DataSource = this.fMATERIABindingSource;
            this.comboMateria.Properties.DisplayMember = "NOMBRE";
            this.comboMateria.Properties.ValueMember = "CODIGO";
            this.comboMateria.Size = new System.Drawing.Size(100, 20);
            this.comboMateria.TabIndex = 8;
            this.comboMateria.EditValueChanged += new System.EventHandler(this.comboMateria_EditValueChanged);
            // 
            // fMATERIABindingSource
            // 
            this.fMATERIABindingSource.DataMember = "FMATERIA";
            this.fMATERIABindingSource.DataSource = this.dataSetBradetor;
            this.fMATERIABindingSource.Sort = "NOMBRE";
            // 
            // dataSetBradetor
            // 
            this.dataSetBradetor.DataSetName = "DataSetBradetor";
            this.dataSetBradetor.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema;
            // 
            // comboJuris1
            // 
            this.comboJuris1.EnterMoveNextControl = true;
            this.comboJuris1.Location = new System.Drawing.Point(438, 20);
            this.comboJuris1.Name = "comboJuris1";
            this.comboJuris1.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.comboJuris1.Properties.DataSource = this.fJURISDICCIONBindingSource;
            this.comboJuris1.Properties.DisplayMember = "NOMBRE";
            this.comboJuris1.Properties.ValueMember = "CODIGO";
            this.comboJuris1.Size = new System.Drawing.Size(100, 20);
            this.comboJuris1.TabIndex = 5;
            // 
            // fJURISDICCIONBindingSource
            // 
            this.fJURISDICCIONBindingSource.DataMember = "FJURISDICCION";
            this.fJURISDICCIONBindingSource.DataSource = this.eXPJGDELEGDataSet;
            // 
            // textFEcha
            // 
            this.textFEcha.EditValue = "";
            this.textFEcha.EnterMoveNextControl = true;
            this.textFEcha.Location = new System.Drawing.Point(270, 18);
            this.textFEcha.Name = "textFEcha";
            this.textFEcha.Properties.DisplayFormat.FormatString = "dd/MM/yyyy";
            this.textFEcha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime;
            this.textFEcha.Properties.HideSelection = false;
            this.textFEcha.Properties.Mask.EditMask = "d";
            this.textFEcha.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTime;
            this.textFEcha.Size = new System.Drawing.Size(100, 20);
            this.textFEcha.TabIndex = 147;
            // 
            // labelControl58
            // 
            this.labelControl58.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.labelControl58.Location = new System.Drawing.Point(270, 3);
            this.labelControl58.Name = "labelControl58";
            this.labelControl58.Size = new System.Drawing.Size(29, 13);
            this.labelControl58.TabIndex = 146;
            this.labelControl58.Text = "Fecha";
            // 
            // labelControl40
            // 
            this.labelControl40.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.labelControl40.Location = new System.Drawing.Point(388, 3);
            this.labelControl40.Name = "labelControl40";
            this.labelControl40.Size = new System.Drawing.Size(20, 13);
            this.labelControl40.TabIndex = 143;
            this.labelControl40.Text = "Tipo";
            // 
            // labelControl48
            // 
            this.labelControl48.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.labelControl48.Location = new System.Drawing.Point(438, 3);
            this.labelControl48.Name = "labelControl48";
            this.labelControl48.Size = new System.Drawing.Size(54, 13);
            this.labelControl48.TabIndex = 145;
            this.labelControl48.Text = "Jurisdicción";
            // 
            // textTipoCP
            // 
            this.textTipoCP.CausesValidation = false;
            this.textTipoCP.EditValue = "C";
            this.textTipoCP.EnterMoveNextControl = true;
            this.textTipoCP.Location = new System.Drawing.Point(389, 18);
            this.textTipoCP.Name = "textTipoCP";
            this.textTipoCP.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
            this.textTipoCP.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            this.textTipoCP.Properties.Mask.EditMask = "C|P|E";
            this.textTipoCP.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx;
            this.textTipoCP.Properties.Mask.SaveLiteral = false;
            this.textTipoCP.Properties.MaxLength = 5;
            this.textTipoCP.Size = new System.Drawing.Size(36, 20);
            this.textTipoCP.TabIndex = 4;
            // 
            // BtnPress
            // 
            this.BtnPress.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnPress.ImageOptions.Image")));
            this.BtnPress.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter;
            this.BtnPress.Location = new System.Drawing.Point(1280, 18);
            this.BtnPress.Name = "BtnPress";
            this.BtnPress.Size = new System.Drawing.Size(41, 23);
            this.BtnPress.TabIndex = 13;
            this.BtnPress.Text = "...";
            this.BtnPress.Click += new System.EventHandler(this.BtnPress_Click);
            // 
            // LblViolencia
            // 
            this.LblViolencia.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LblViolencia.Location = new System.Drawing.Point(1101, 21);
            this.LblViolencia.Name = "LblViolencia";
            this.LblViolencia.Size = new System.Drawing.Size(0, 13);
            this.LblViolencia.TabIndex = 142;
            // 
            // TextPress
            // 
            this.TextPress.EditValue = "00";
            this.TextPress.EnterMoveNextControl = true;
            this.TextPress.Location = new System.Drawing.Point(1227, 18);
            this.TextPress.Name = "TextPress";
            this.TextPress.Properties.MaxLength = 25;
            this.TextPress.Size = new System.Drawing.Size(47, 20);
            this.TextPress.TabIndex = 12;
            // 
            // BtnViolencia
            // 
            this.BtnViolencia.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnViolencia.ImageOptions.Image")));
            this.BtnViolencia.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter;
            this.BtnViolencia.Location = new System.Drawing.Point(1054, 16);
            this.BtnViolencia.Name = "BtnViolencia";
            this.BtnViolencia.Size = new System.Drawing.Size(41, 23);
            this.BtnViolencia.TabIndex = 11;
            this.BtnViolencia.Text = "...";
            this.BtnViolencia.Click += new System.EventHandler(this.BtnViolencia_Click);
            // 
            // TextViolencia
            // 
            this.TextViolencia.EditValue = "";
            this.TextViolencia.EnterMoveNextControl = true;
            this.TextViolencia.Location = new System.Drawing.Point(1019, 18);
            this.TextViolencia.Name = "TextViolencia";
            this.TextViolencia.Properties.MaxLength = 5;
            this.TextViolencia.Size = new System.Drawing.Size(28, 20);
            this.TextViolencia.TabIndex = 10;
            // 
            // LabelControl37
            // 
            this.LabelControl37.Appearance.ForeColor = System.Drawing.Color.DarkRed;
            this.LabelControl37.Appearance.Options.UseForeColor = true;
            this.LabelControl37.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LabelControl37.Location = new System.Drawing.Point(1227, 3);
            this.LabelControl37.Name = "LabelControl37";
            this.LabelControl37.Size = new System.Drawing.Size(61, 13);
            this.LabelControl37.TabIndex = 111;
            this.LabelControl37.Text = "Prestaciones";
            // 
            // LabelControl45
            // 
            this.LabelControl45.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LabelControl45.Location = new System.Drawing.Point(1019, 3);
            this.LabelControl45.Name = "LabelControl45";
            this.LabelControl45.Size = new System.Drawing.Size(41, 13);
            this.LabelControl45.TabIndex = 141;
            this.LabelControl45.Text = "Violencia";
            // 
            // LblPartidoINE
            // 
            this.LblPartidoINE.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LblPartidoINE.Location = new System.Drawing.Point(1206, 32);
            this.LblPartidoINE.Name = "LblPartidoINE";
            this.LblPartidoINE.Size = new System.Drawing.Size(111, 13);
            this.LblPartidoINE.TabIndex = 127;
            this.LblPartidoINE.Text = " PARTIDOJUDICIALINE";
            this.LblPartidoINE.Visible = false;
            // 
            // LblOrgJUD
            // 
            this.LblOrgJUD.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LblOrgJUD.Location = new System.Drawing.Point(1263, 5);
            this.LblOrgJUD.Name = "LblOrgJUD";
            this.LblOrgJUD.Size = new System.Drawing.Size(88, 13);
            this.LblOrgJUD.TabIndex = 97;
            this.LblOrgJUD.Text = "ORGJUDADRIANO";
            this.LblOrgJUD.Visible = false;
            // 
            // lblestado
            // 
            this.lblestado.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.lblestado.Location = new System.Drawing.Point(1270, 18);
            this.lblestado.Name = "lblestado";
            this.lblestado.Size = new System.Drawing.Size(66, 13);
            this.lblestado.TabIndex = 93;
            this.lblestado.Text = " CLAVEUNICA";
            this.lblestado.Visible = false;
            // 
            // TextNIE
            // 
            this.TextNIE.EnterMoveNextControl = true;
            this.TextNIE.Location = new System.Drawing.Point(147, 18);
            this.TextNIE.Name = "TextNIE";
            this.TextNIE.Properties.MaxLength = 11;
            this.TextNIE.Properties.ReadOnly = true;
            this.TextNIE.Size = new System.Drawing.Size(100, 20);
            this.TextNIE.TabIndex = 137;
            // 
            // TextNumero
            // 
            this.TextNumero.EnterMoveNextControl = true;
            this.TextNumero.Location = new System.Drawing.Point(12, 18);
            this.TextNumero.Name = "TextNumero";
            this.TextNumero.Properties.ReadOnly = true;
            this.TextNumero.Size = new System.Drawing.Size(100, 20);
            this.TextNumero.TabIndex = 136;
            // 
            // LabelControl4
            // 
            this.LabelControl4.Location = new System.Drawing.Point(147, 3);
            this.LabelControl4.Name = "LabelControl4";
            this.LabelControl4.Size = new System.Drawing.Size(17, 13);
            this.LabelControl4.TabIndex = 135;
            this.LabelControl4.Text = "NIE";
            // 
            // LabelControl3
            // 
            this.LabelControl3.Location = new System.Drawing.Point(15, 3);
            this.LabelControl3.Name = "LabelControl3";
            this.LabelControl3.Size = new System.Drawing.Size(37, 13);
            this.LabelControl3.TabIndex = 134;
            this.LabelControl3.Text = "Número";
            // 
            // labelControl57
            // 
            this.labelControl57.Appearance.ForeColor = System.Drawing.Color.DarkRed;
            this.labelControl57.Appearance.Options.UseForeColor = true;
            this.labelControl57.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.labelControl57.Location = new System.Drawing.Point(896, 3);
            this.labelControl57.Name = "labelControl57";
            this.labelControl57.Size = new System.Drawing.Size(69, 13);
            this.labelControl57.TabIndex = 132;
            this.labelControl57.Text = "Parte Procesal";
            // 
            // labelControl5
            // 
            this.labelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.labelControl5.Location = new System.Drawing.Point(571, 3);
            this.labelControl5.Name = "labelControl5";
            this.labelControl5.Size = new System.Drawing.Size(34, 13);
            this.labelControl5.TabIndex = 112;
            this.labelControl5.Text = "Partido";
            // 
            // texPartido
            // 
            this.texPartido.CausesValidation = false;
            this.texPartido.EditValue = "";
            this.texPartido.EnterMoveNextControl = true;
            this.texPartido.Location = new System.Drawing.Point(569, 18);
            this.texPartido.Name = "texPartido";
            this.texPartido.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric;
            this.texPartido.Properties.MaxLength = 5;
            this.texPartido.Size = new System.Drawing.Size(52, 20);
            this.texPartido.TabIndex = 6;
            // 
            // BtnPartido
            // 
            this.BtnPartido.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnPartido.ImageOptions.Image")));
            this.BtnPartido.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter;
            this.BtnPartido.Location = new System.Drawing.Point(627, 16);
            this.BtnPartido.Name = "BtnPartido";
            this.BtnPartido.Size = new System.Drawing.Size(41, 23);
            this.BtnPartido.TabIndex = 7;
            this.BtnPartido.Text = "...";
            this.BtnPartido.Click += new System.EventHandler(this.BtnPartido_Click);
            // 
            // LblNombrePArtido
            // 
            this.LblNombrePArtido.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.LblNombrePArtido.Location = new System.Drawing.Point(674, 21);
            this.LblNombrePArtido.Name = "LblNombrePArtido";
            this.LblNombrePArtido.Size = new System.Drawing.Size(0, 13);
            this.LblNombrePArtido.TabIndex = 115;
            // 
            // labelControl7
            // 
            this.labelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.labelControl7.Location = new System.Drawing.Point(715, 3);
            this.labelControl7.Name = "labelControl7";
            this.labelControl7.Size = new System.Drawing.Size(36, 13);
            this.labelControl7.TabIndex = 117;
            this.labelControl7.Text = "Materia";
            // 
            // Documentos
            // 
            this.Documentos.Controls.Add(this.panelControl4);
            this.Documentos.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("Documentos.ImageOptions.Image")));
            this.Documentos.Name = "Documentos";
            this.Documentos.Size = new System.Drawing.Size(1135, 491);
            this.Documentos.Text = "Documentos";
            // 
            // panelControl4
            // 
            this.panelControl4.Controls.Add(this.splitContainerControl1);
            this.panelControl4.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panelControl4.Location = new System.Drawing.Point(0, 0);
            this.panelControl4.Name = "panelControl4";
            this.panelControl4.Size = new System.Drawing.Size(1135, 491);
            this.panelControl4.TabIndex = 0;
            // 
            // splitContainerControl1
            // 
            this.splitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.splitContainerControl1.Location = new System.Drawing.Point(2, 2);
            this.splitContainerControl1.Margin = new System.Windows.Forms.Padding(2);
            this.splitContainerControl1.Name = "splitContainerControl1";
            // 
            // splitContainerControl1.Panel1
            // 
            this.splitContainerControl1.Panel1.Controls.Add(this.panelControlGrid);
            this.splitContainerControl1.Panel1.Text = "Panel1";
            // 
            // splitContainerControl1.Panel2
            // 
            this.splitContainerControl1.Panel2.Controls.Add(this.panelControlVisor);
            this.splitContainerControl1.Panel2.Text = "Panel2";
            this.splitContainerControl1.Size = new System.Drawing.Size(1131, 487);
            this.splitContainerControl1.SplitterPosition = 854;
            this.splitContainerControl1.TabIndex = 1;
            // 
            // panelControlGrid
            // 
            this.panelControlGrid.Controls.Add(this.gridControlSal);
            this.panelControlGrid.Controls.Add(this.panelControl7);
            this.panelControlGrid.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panelControlGrid.Location = new System.Drawing.Point(0, 0);
            this.panelControlGrid.Name = "panelControlGrid";
            this.panelControlGrid.Size = new System.Drawing.Size(854, 487);
            this.panelControlGrid.TabIndex = 2;
            // 
            // gridControlSal
            // 
            this.gridControlSal.Dock = System.Windows.Forms.DockStyle.Fill;
            this.gridControlSal.Location = new System.Drawing.Point(2, 186);
            this.gridControlSal.MainView = this.gridViewsal;
            this.gridControlSal.Name = "gridControlSal";
            this.gridControlSal.Size = new System.Drawing.Size(850, 299);
            this.gridControlSal.TabIndex = 1;
            this.gridControlSal.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {
            this.gridViewsal});
            this.gridControlSal.Click += new System.EventHandler(this.gridViewsal_Click);
            this.gridControlSal.DoubleClick += new System.EventHandler(this.gridViewsal_Click);
            // 
            // gridViewsal
            // 
            this.gridViewsal.FixedLineWidth = 3;
            this.gridViewsal.GridControl = this.gridControlSal;
            this.gridViewsal.Name = "gridViewsal";
            this.gridViewsal.OptionsBehavior.Editable = false;
            this.gridViewsal.OptionsBehavior.ReadOnly = true;
            this.gridViewsal.OptionsEditForm.PopupEditFormWidth = 533;
            this.gridViewsal.OptionsEditForm.ShowOnDoubleClick = DevExpress.Utils.DefaultBoolean.False;
            this.gridViewsal.OptionsEditForm.ShowOnEnterKey = DevExpress.Utils.DefaultBoolean.False;
            this.gridViewsal.OptionsEditForm.ShowOnF2Key = DevExpress.Utils.DefaultBoolean.False;
            this.gridViewsal.OptionsEditForm.ShowUpdateCancelPanel = DevExpress.Utils.DefaultBoolean.False;
            this.gridViewsal.OptionsView.ColumnAutoWidth = false;
            this.gridViewsal.OptionsView.ShowGroupPanel = false;
            this.gridViewsal.OptionsView.ShowViewCaption = true;
            this.gridViewsal.ViewCaption = "Registro Salida";
            // 
            // panelControl7
            // 
            this.panelControl7.Controls.Add(this.gridControlEnt);
            this.panelControl7.Dock = System.Windows.Forms.DockStyle.Top;
            this.panelControl7.Location = new System.Drawing.Point(2, 2);
            this.panelControl7.Name = "panelControl7";
            this.panelControl7.Size = new System.Drawing.Size(850, 184);
            this.panelControl7.TabIndex = 0;
            // 
            // gridControlEnt
            // 
            this.gridControlEnt.Dock = System.Windows.Forms.DockStyle.Fill;
            this.gridControlEnt.Location = new System.Drawing.Point(2, 2);
            this.gridControlEnt.MainView = this.gridViewEnt;
            this.gridControlEnt.Name = "gridControlEnt";
            this.gridControlEnt.Size = new System.Drawing.Size(846, 180);
            this.gridControlEnt.TabIndex = 1;
            this.gridControlEnt.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {
            this.gridViewEnt});
            this.gridControlEnt.Click += new System.EventHandler(this.gridViewEnt_Click);
            this.gridControlEnt.DoubleClick += new System.EventHandler(this.gridViewEnt_Click);
            // 
            // gridViewEnt
            // 
            this.gridViewEnt.FixedLineWidth = 3;
            this.gridViewEnt.GridControl = this.gridControlEnt;
            this.gridViewEnt.Name = "gridViewEnt";
            this.gridViewEnt.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.False;
            this.gridViewEnt.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.False;
            this.gridViewEnt.OptionsBehavior.Editable = false;
            this.gridViewEnt.OptionsEditForm.PopupEditFormWidth = 533;
            this.gridViewEnt.OptionsEditForm.ShowOnDoubleClick = DevExpress.Utils.DefaultBoolean.False;
            this.gridViewEnt.OptionsEditForm.ShowOnEnterKey = DevExpress.Utils.DefaultBoolean.False;
            this.gridViewEnt.OptionsEditForm.ShowOnF2Key = DevExpress.Utils.DefaultBoolean.False;
            this.gridViewEnt.OptionsEditForm.ShowUpdateCancelPanel = DevExpress.Utils.DefaultBoolean.False;
            this.gridViewEnt.OptionsView.ColumnAutoWidth = false;
            this.gridViewEnt.OptionsView.ShowGroupPanel = false;
            this.gridViewEnt.OptionsView.ShowViewCaption = true;
            this.gridViewEnt.ViewCaption = "Registro de Entrada";
            // 
            // panelControlVisor
            // 
            this.panelControlVisor.Controls.Add(this.visor2);
            this.panelControlVisor.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panelControlVisor.Location = new System.Drawing.Point(0, 0);
            this.panelControlVisor.Name = "panelControlVisor";
            this.panelControlVisor.Size = new System.Drawing.Size(267, 487);
            this.panelControlVisor.TabIndex = 1;
            // 
            // visor2
            // 
            this.visor2.Dock = System.Windows.Forms.DockStyle.Fill;
            this.visor2.Location = new System.Drawing.Point(2, 2);
            this.visor2.Margin = new System.Windows.Forms.Padding(4);
            this.visor2.Name = "visor2";
            this.visor2.Size = new System.Drawing.Size(263, 483);
            this.visor2.TabIndex = 0;
            // 
            // DocCGAE
            // 
            this.DocCGAE.Controls.Add(this.panelControl8);
            this.DocCGAE.Margin = new System.Windows.Forms.Padding(2);
            this.DocCGAE.Name = "DocCGAE";
            this.DocCGAE.Size = new System.Drawing.Size(1135, 491);
            this.DocCGAE.Text = "Documentación Económica";
            // 
            // panelControl8
            // 
            this.panelControl8.Controls.Add(this.gridControl1);
            this.panelControl8.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panelControl8.Location = new System.Drawing.Point(0, 0);
            this.panelControl8.Margin = new System.Windows.Forms.Padding(2);
            this.panelControl8.Name = "panelControl8";
            this.panelControl8.Size = new System.Drawing.Size(1135, 491);
            this.panelControl8.TabIndex = 0;
            // 
            // gridControl1
            // 
            this.gridControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.gridControl1.EmbeddedNavigator.Margin = new System.Windows.Forms.Padding(2);
            this.gridControl1.Location = new System.Drawing.Point(2, 2);
            this.gridControl1.MainView = this.gridView2;
            this.gridControl1.Margin = new System.Windows.Forms.Padding(2);
            this.gridControl1.Name = "gridControl1";
            this.gridControl1.Size = new System.Drawing.Size(1131, 487);
            this.gridControl1.TabIndex = 0;
            this.gridControl1.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {
            this.gridView2});
            // 
            // gridView2
            // 
            this.gridView2.DetailHeight = 239;
            this.gridView2.FixedLineWidth = 1;
            this.gridView2.GridControl = this.gridControl1;
            this.gridView2.Name = "gridView2";
            this.gridView2.OptionsEditForm.PopupEditFormWidth = 533;
            this.gridView2.OptionsView.ShowViewCaption = true;
            this.gridView2.ViewCaption = "Documentación Ecónomica";
            // 
            // panelControl2
            // 
            this.panelControl2.Controls.Add(this.panelControlbusca);
            this.panelControl2.Dock = System.Windows.Forms.DockStyle.Top;
            this.panelControl2.Location = new System.Drawing.Point(2, 2);
            this.panelControl2.Name = "panelControl2";
            this.panelControl2.Size = new System.Drawing.Size(1141, 43);
            this.panelControl2.TabIndex = 0;
            // 
            // panelControlbusca
            // 
            this.panelControlbusca.Controls.Add(this.BtnMasc);
            this.panelControlbusca.Controls.Add(this.BtnClose);
            this.panelControlbusca.Controls.Add(this.NumeroOld);
            this.panelControlbusca.Controls.Add(this.TextBusNIE);
            this.panelControlbusca.Controls.Add(this.simpleButton1);
            this.panelControlbusca.Controls.Add(this.label1);
            this.panelControlbusca.Controls.Add(this.label2);
            this.panelControlbusca.Controls.Add(this.BtniDni2);
            this.panelControlbusca.Controls.Add(this.BtnDni);
            this.panelControlbusca.Controls.Add(this.Btnsolicitud);
            this.panelControlbusca.Controls.Add(this.BtnOtros);
            this.panelControlbusca.Controls.Add(this.BtnSenetecia);
            this.panelControlbusca.Controls.Add(this.labelControl6);
            this.panelControlbusca.Controls.Add(this.labelControl29);
            this.panelControlbusca.Controls.Add(this.lblclaveu);
            this.panelControlbusca.Controls.Add(this.lbldeleg);
            this.panelControlbusca.Controls.Add(this.BtnNIE);
            this.panelControlbusca.Controls.Add(this.Btndefen);
            this.panelControlbusca.Controls.Add(this.lbldniper);
            this.panelControlbusca.Controls.Add(this.BtnFecha);
            this.panelControlbusca.Controls.Add(this.BtnBuscarNIE);
            this.panelControlbusca.Controls.Add(this.LabelControl1);
            this.panelControlbusca.Dock = System.Windows.Forms.DockStyle.Top;
            this.panelControlbusca.Location = new System.Drawing.Point(2, 2);
            this.panelControlbusca.Name = "panelControlbusca";
            this.panelControlbusca.Size = new System.Drawing.Size(1137, 34);
            this.panelControlbusca.TabIndex = 67;
            // 
            // BtnMasc
            // 
            this.BtnMasc.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnMasc.ImageOptions.Image")));
            this.BtnMasc.Location = new System.Drawing.Point(822, 7);
            this.BtnMasc.Name = "BtnMasc";
            this.BtnMasc.Size = new System.Drawing.Size(73, 23);
            this.BtnMasc.TabIndex = 173;
            this.BtnMasc.Text = "MASC";
            this.BtnMasc.Click += new System.EventHandler(this.BtnMasc_Click);
            // 
            // BtnClose
            // 
            this.BtnClose.Dock = System.Windows.Forms.DockStyle.Right;
            this.BtnClose.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnClose.ImageOptions.Image")));
            this.BtnClose.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter;
            this.BtnClose.Location = new System.Drawing.Point(1098, 2);
            this.BtnClose.Name = "BtnClose";
            this.BtnClose.Size = new System.Drawing.Size(37, 30);
            this.BtnClose.TabIndex = 67;
            this.BtnClose.Click += new System.EventHandler(this.BtnClose_Click);
            // 
            // NumeroOld
            // 
            this.NumeroOld.AutoSize = true;
            this.NumeroOld.Location = new System.Drawing.Point(269, 3);
            this.NumeroOld.Margin = new System.Windows.Forms.Padding(2, 0, 2, 0);
            this.NumeroOld.Name = "NumeroOld";
            this.NumeroOld.Size = new System.Drawing.Size(13, 13);
            this.NumeroOld.TabIndex = 172;
            this.NumeroOld.Text = "0";
            this.NumeroOld.Visible = false;
            // 
            // TextBusNIE
            // 
            this.TextBusNIE.Location = new System.Drawing.Point(73, 12);
            this.TextBusNIE.Margin = new System.Windows.Forms.Padding(2);
            this.TextBusNIE.MaxLength = 11;
            this.TextBusNIE.Name = "TextBusNIE";
            this.TextBusNIE.Size = new System.Drawing.Size(101, 21);
            this.TextBusNIE.TabIndex = 2;
            // 
            // simpleButton1
            // 
            this.simpleButton1.Appearance.BackColor = System.Drawing.SystemColors.ActiveCaption;
            this.simpleButton1.Appearance.Options.UseBackColor = true;
            this.simpleButton1.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("simpleButton1.ImageOptions.Image")));
            this.simpleButton1.Location = new System.Drawing.Point(526, 9);
            this.simpleButton1.Name = "simpleButton1";
            this.simpleButton1.Size = new System.Drawing.Size(84, 23);
            this.simpleButton1.TabIndex = 171;
            this.simpleButton1.Text = "NUEVO";
            this.simpleButton1.Click += new System.EventHandler(this.simpleButton1_Click);
            // 
            // label1
            // 
            this.label1.AutoSize = true;
            this.label1.Location = new System.Drawing.Point(648, 13);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(35, 13);
            this.label1.TabIndex = 170;
            this.label1.Text = "label1";
            this.label1.Visible = false;
            // 
            // label2
            // 
            this.label2.AutoSize = true;
            this.label2.Location = new System.Drawing.Point(618, 13);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(35, 13);
            this.label2.TabIndex = 169;
            this.label2.Text = "label1";
            this.label2.Visible = false;
            // 
            // BtniDni2
            // 
            this.BtniDni2.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtniDni2.ImageOptions.Image")));
            this.BtniDni2.Location = new System.Drawing.Point(6, -3);
            this.BtniDni2.Name = "BtniDni2";
            this.BtniDni2.Size = new System.Drawing.Size(72, 23);
            this.BtniDni2.TabIndex = 135;
            this.BtniDni2.Text = "Dni 2";
            this.BtniDni2.Visible = false;
            this.BtniDni2.Click += new System.EventHandler(this.BtniDni2_Click);
            // 
            // BtnDni
            // 
            this.BtnDni.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnDni.ImageOptions.Image")));
            this.BtnDni.Location = new System.Drawing.Point(651, 7);
            this.BtnDni.Name = "BtnDni";
            this.BtnDni.Size = new System.Drawing.Size(74, 23);
            this.BtnDni.TabIndex = 134;
            this.BtnDni.Text = "Dni";
            this.BtnDni.Click += new System.EventHandler(this.BtnDni_Click);
            // 
            // Btnsolicitud
            // 
            this.Btnsolicitud.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("Btnsolicitud.ImageOptions.Image")));
            this.Btnsolicitud.Location = new System.Drawing.Point(727, 7);
            this.Btnsolicitud.Name = "Btnsolicitud";
            this.Btnsolicitud.Size = new System.Drawing.Size(89, 23);
            this.Btnsolicitud.TabIndex = 133;
            this.Btnsolicitud.Text = "Solicitud";
            this.Btnsolicitud.Click += new System.EventHandler(this.Btnsolicitud_Click);
            // 
            // BtnOtros
            // 
            this.BtnOtros.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnOtros.ImageOptions.Image")));
            this.BtnOtros.Location = new System.Drawing.Point(993, 8);
            this.BtnOtros.Name = "BtnOtros";
            this.BtnOtros.Size = new System.Drawing.Size(67, 23);
            this.BtnOtros.TabIndex = 132;
            this.BtnOtros.Text = "Otros";
            this.BtnOtros.Click += new System.EventHandler(this.simpleButton2_Click);
            // 
            // BtnSenetecia
            // 
            this.BtnSenetecia.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnSenetecia.ImageOptions.Image")));
            this.BtnSenetecia.Location = new System.Drawing.Point(900, 8);
            this.BtnSenetecia.Name = "BtnSenetecia";
            this.BtnSenetecia.Size = new System.Drawing.Size(88, 23);
            this.BtnSenetecia.TabIndex = 131;
            this.BtnSenetecia.Text = "Sentencia";
            this.BtnSenetecia.Click += new System.EventHandler(this.BtnSenetecia_Click);
            // 
            // labelControl6
            // 
            this.labelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.labelControl6.Location = new System.Drawing.Point(937, 21);
            this.labelControl6.Name = "labelControl6";
            this.labelControl6.Size = new System.Drawing.Size(111, 13);
            this.labelControl6.TabIndex = 130;
            this.labelControl6.Text = " PARTIDOJUDICIALINE";
            this.labelControl6.Visible = false;
            // 
            // labelControl29
            // 
            this.labelControl29.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.labelControl29.Location = new System.Drawing.Point(1040, -6);
            this.labelControl29.Name = "labelControl29";
            this.labelControl29.Size = new System.Drawing.Size(88, 13);
            this.labelControl29.TabIndex = 129;
            this.labelControl29.Text = "ORGJUDADRIANO";
            this.labelControl29.Visible = false;
            // 
            // lblclaveu
            // 
            this.lblclaveu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.lblclaveu.Location = new System.Drawing.Point(914, 7);
            this.lblclaveu.Name = "lblclaveu";
            this.lblclaveu.Size = new System.Drawing.Size(66, 13);
            this.lblclaveu.TabIndex = 128;
            this.lblclaveu.Text = " CLAVEUNICA";
            this.lblclaveu.Visible = false;
            // 
            // lbldeleg
            // 
            this.lbldeleg.Location = new System.Drawing.Point(1101, 12);
            this.lbldeleg.Name = "lbldeleg";
            this.lbldeleg.Size = new System.Drawing.Size(6, 13);
            this.lbldeleg.TabIndex = 104;
            this.lbldeleg.Text = "0";
            this.lbldeleg.Visible = false;
            // 
            // BtnNIE
            // 
            this.BtnNIE.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnNIE.ImageOptions.Image")));
            this.BtnNIE.Location = new System.Drawing.Point(273, 7);
            this.BtnNIE.Name = "BtnNIE";
            this.BtnNIE.Size = new System.Drawing.Size(80, 23);
            this.BtnNIE.TabIndex = 10;
            this.BtnNIE.Text = "DNI";
            this.BtnNIE.Click += new System.EventHandler(this.BtnNIE_Click);
            // 
            // Btndefen
            // 
            this.Btndefen.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("Btndefen.ImageOptions.Image")));
            this.Btndefen.Location = new System.Drawing.Point(443, 7);
            this.Btndefen.Name = "Btndefen";
            this.Btndefen.Size = new System.Drawing.Size(78, 23);
            this.Btndefen.TabIndex = 7;
            this.Btndefen.Text = "Defendido";
            this.Btndefen.Click += new System.EventHandler(this.Btndefen_Click);
            // 
            // lbldniper
            // 
            this.lbldniper.Location = new System.Drawing.Point(1199, 11);
            this.lbldniper.Name = "lbldniper";
            this.lbldniper.Size = new System.Drawing.Size(63, 13);
            this.lbldniper.TabIndex = 103;
            this.lbldniper.Text = "labelControl2";
            this.lbldniper.Visible = false;
            // 
            // BtnFecha
            // 
            this.BtnFecha.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnFecha.ImageOptions.Image")));
            this.BtnFecha.Location = new System.Drawing.Point(359, 7);
            this.BtnFecha.Name = "BtnFecha";
            this.BtnFecha.Size = new System.Drawing.Size(77, 23);
            this.BtnFecha.TabIndex = 6;
            this.BtnFecha.Text = "Fecha";
            this.BtnFecha.Click += new System.EventHandler(this.BtnFecha_Click);
            // 
            // BtnBuscarNIE
            // 
            this.BtnBuscarNIE.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnBuscarNIE.ImageOptions.Image")));
            this.BtnBuscarNIE.Location = new System.Drawing.Point(178, 7);
            this.BtnBuscarNIE.Name = "BtnBuscarNIE";
            this.BtnBuscarNIE.Size = new System.Drawing.Size(75, 23);
            this.BtnBuscarNIE.TabIndex = 3;
            this.BtnBuscarNIE.Text = "Buscar";
            this.BtnBuscarNIE.Click += new System.EventHandler(this.BtnBuscarNIE_Click);
            // 
            // LabelControl1
            // 
            this.LabelControl1.Location = new System.Drawing.Point(12, 12);
            this.LabelControl1.Name = "LabelControl1";
            this.LabelControl1.Size = new System.Drawing.Size(52, 13);
            this.LabelControl1.TabIndex = 1;
            this.LabelControl1.Text = "Buscar NIE";
            // 
            // fMATERIATableAdapter
            // 
            this.fMATERIATableAdapter.ClearBeforeFill = true;
            // 
            // fTIPOVIABindingSource
            // 
            this.fTIPOVIABindingSource.DataMember = "FTIPOVIA";
            this.fTIPOVIABindingSource.DataSource = this.dataSetTEMISA;
            // 
            // fTIPOVIATableAdapter
            // 
            this.fTIPOVIATableAdapter.ClearBeforeFill = true;
            // 
            // fECIVILTableAdapter1
            // 
            this.fECIVILTableAdapter1.ClearBeforeFill = true;
            // 
            // fTIPOIDENTIFICACIONTableAdapter
            // 
            this.fTIPOIDENTIFICACIONTableAdapter.ClearBeforeFill = true;
            // 
            // fPARTEPROCESALTableAdapter
            // 
            this.fPARTEPROCESALTableAdapter.ClearBeforeFill = true;
            // 
            // fJURISDICCIONTableAdapter
            // 
            this.fJURISDICCIONTableAdapter.ClearBeforeFill = true;
            // 
            // FormNies
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.AutoScroll = true;
            this.ClientSize = new System.Drawing.Size(1145, 586);
            this.Controls.Add(this.panelControl1);
            this.Name = "FormNies";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "Nies";
            this.TopMost = true;
            this.Load += new System.EventHandler(this.FormNies_Load);
            ((System.ComponentModel.ISupportInitialize)(this.panelControl1)).EndInit();
            this.panelControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.panelControl3)).EndInit();
            this.panelControl3.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.xtraTabControl1)).EndInit();
            this.xtraTabControl1.ResumeLayout(false);
            this.Asignacion.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.panelControlpag1)).EndInit();
            this.panelControlpag1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.panelControl6)).EndInit();
            this.panelControl6.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.panelControlBotones)).EndInit();
            this.panelControlBotones.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.GroupControl1)).EndInit();
            this.GroupControl1.ResumeLayout(false);
            this.GroupControl1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.TextPortal.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextBlq.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.Combotipodoc.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.fTIPOIDENTIFICACIONBindingSource)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dataSetTEMISA)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.combotEstcivil.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.fECIVILBindingSource1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.eXPJGDELEGDataSet)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextOtros.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextEscalera.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextLetra.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextPiso.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextPuerta.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextNumvia.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextVia.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextTipoVia.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.RadioRegeco.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.RadioSExo.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textFechaNacim.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.texNunintFam.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextDni.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextNombre.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextApellido2.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextApellido1.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextSituacion.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextLetrado.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextDNIContrario.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TexNIG.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextNautos.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextTribunal.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.CheckREnuncia.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.CheckAUto.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextPais.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.CheckSociedad.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.CheckMenor.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.RadioEnvio.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextEmail.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextMovil.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.Textfijo.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.Textmuniine.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextProvinne.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextProvi.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextCP.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.texFechaSent.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl5)).EndInit();
            this.panelControl5.ResumeLayout(false);
            this.panelControl5.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.fPARTEPROCESALBindingSource)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.comboMateria.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dataSetBradetor)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.comboJuris1.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.fJURISDICCIONBindingSource)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textFEcha.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textTipoCP.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextPress.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextViolencia.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextNIE.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TextNumero.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.texPartido.Properties)).EndInit();
            this.Documentos.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.panelControl4)).EndInit();
            this.panelControl4.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.splitContainerControl1.Panel1)).EndInit();
            this.splitContainerControl1.Panel1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.splitContainerControl1.Panel2)).EndInit();
            this.splitContainerControl1.Panel2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.splitContainerControl1)).EndInit();
            this.splitContainerControl1.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.panelControlGrid)).EndInit();
            this.panelControlGrid.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.gridControlSal)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridViewsal)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl7)).EndInit();
            this.panelControl7.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.gridControlEnt)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridViewEnt)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.panelControlVisor)).EndInit();
            this.panelControlVisor.ResumeLayout(false);
            this.DocCGAE.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.panelControl8)).EndInit();
            this.panelControl8.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.gridControl1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridView2)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.panelControl2)).EndInit();
            this.panelControl2.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.panelControlbusca)).EndInit();
            this.panelControlbusca.ResumeLayout(false);
            this.panelControlbusca.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.fTIPOVIABindingSource)).EndInit();
            this.ResumeLayout(false);

    }
    #endregion
}
}
