/*
 * Collects one assisted person's details for a guard record and writes them as a single row
 * through ConnAbog. Loading the form fills the document-type table that feeds the lookup. Aceptar
 * checks the required fields, normalises the names, maps the specialty to a one-letter code,
 * builds an INSERT statement, runs it and closes the form. Cancelar closes the form without
 * writing anything. The public idguardiaweb field links the new row to its guard and is read only
 * when the insert is built.
 */
using System;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using System.Text;
using System.Text.RegularExpressions;
using DevExpress.XtraEditors;

namespace MelviNex
{
    public class FormAltaAsistWeb : DevExpress.XtraEditors.XtraForm
    {
        /// <summary>
        /// Concatenated without quotes as the idGuardiasWeb value, so it needs to be set before
        /// Aceptar is pressed.
        /// </summary>
        public string idguardiaweb;
        private DevExpress.XtraEditors.LabelControl labelControl3;
        private DevExpress.XtraEditors.LabelControl labelControl2;
        private DevExpress.XtraEditors.LabelControl labelControl1;
        private DevExpress.XtraEditors.TextEdit TxtApe1;
        private DevExpress.XtraEditors.TextEdit TxtApe2;
        private DevExpress.XtraEditors.TextEdit Txtnombre;
        private DevExpress.XtraEditors.LabelControl labelControl4;
        private DevExpress.XtraEditors.ComboBoxEdit comboBoxEditEspec;
        internal DevExpress.XtraEditors.RadioGroup RadioSExo;
        private DevExpress.XtraEditors.LabelControl labelControl5;
        internal DevExpress.XtraEditors.RadioGroup radioGroupLugar;
        private DevExpress.XtraEditors.LabelControl labelControl6;
        private DevExpress.XtraEditors.LookUpEdit Combotipodoc;
        internal DevExpress.XtraEditors.TextEdit TxtDni;
        internal DevExpress.XtraEditors.LabelControl LabelControl11;
        internal DevExpress.XtraEditors.LabelControl Nombretotal;
        private DevExpress.XtraEditors.LabelControl labelControl7;
        private DataSetTEMISA dataSetTEMISA;
        private System.Windows.Forms.BindingSource fTIPOIDENTIFICACIONBindingSource;
        private MelviNex.DataSetTEMISATableAdapters.FTIPOIDENTIFICACIONTableAdapter fTIPOIDENTIFICACIONTableAdapter;
        private DevExpress.XtraEditors.LabelControl lblerror;
        private DevExpress.XtraEditors.SimpleButton simpleButton2;
        private DevExpress.XtraEditors.SimpleButton simpleButton1;
        internal DevExpress.XtraEditors.LabelControl labelControl8;
        internal DevExpress.XtraEditors.TextEdit TxtObserva;
        /// <summary>
        /// Owns the binding source created in InitializeComponent and is disposed together with the
        /// form.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        public FormAltaAsistWeb()
        {
            InitializeComponent();
        }

        private void FormAltaAsistWeb_Load(object sender, EventArgs e)
        {
            // Must run before the lookup is used. Because ClearBeforeFill is set, any rows from an
            // earlier fill are replaced rather than appended.
            this.fTIPOIDENTIFICACIONTableAdapter.Fill(this.dataSetTEMISA.FTIPOIDENTIFICACION);
        }

        private void simpleButton2_Click(object sender, EventArgs e)
        {
            Close();
        }

        private void simpleButton1_Click(object sender, EventArgs e)
        {
            // Each failing check overwrites error, so only the text of the last failure survives.
            // Only whether error is empty is used afterwards, because lblerror shows a fixed
            // message.
            string error = "";
            try
            {
                if (RadioSExo.SelectedIndex < 0)
                {
                    error = "SEXO OBLIGATORIO";
                }
            }
            catch (Exception)
            {
                error = "SEXO OBLIGATORIO";
            }
            try
            {
                // With nothing chosen, EditValue is null and ToString throws. The catch records
                // the same error, so both null and empty text block the insert.
                if (Combotipodoc.EditValue.ToString().Length == 0)
                {
                    error = "TIPO DOC. OBLIGATORIO";
                }
            }
            catch (Exception)
            {
                error = "TIPO DOC. OBLIGATORIO";
            }

            if (TxtApe1.Text.Length == 0)
            {
                error = "APELLIDO 1 OBLIGATORIO";
            }
            if (Txtnombre.Text.Length == 0)
            {
                error = "APELLIDO 1 OBLIGATORIO";
            }
            if (radioGroupLugar.SelectedIndex < 0)
            {
                error = "LUGAR OBLIGATORIO";
            }
            if (comboBoxEditEspec.Text.Length == 0)
            {
                error = "ESPECIALIDAD OBLIGATORIO";
            }

            if (error.Length == 0)
            {
                string Ape1, Ape2, Nombr;
                // Example: "Peña" becomes "PEN" plus U+0303 plus "A" under FormD. The tilde after
                // N is kept and recomposes to "PEÑA". "José" loses its acute mark and becomes
                // "JOSE", and characters outside the class are dropped.
                Ape1 = Regex.Replace(TxtApe1.Text.ToUpper().Normalize(NormalizationForm.FormD), @"[^a-zÑA-z0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(NormalizationForm.FormC);
                Ape2 = Regex.Replace(TxtApe2.Text.ToUpper().Normalize(NormalizationForm.FormD), @"[^a-zÑA-z0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(NormalizationForm.FormC);
                Nombr = Regex.Replace(Txtnombre.Text.ToUpper().Normalize(NormalizationForm.FormD), @"[^a-zÑA-z0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(NormalizationForm.FormC);
                string esPEc = "";
                // The index follows the item order General, Menores, Violencia, Extranjería. Typed
                // text that matches no item gives index -1 and leaves the code empty.
                switch (comboBoxEditEspec.SelectedIndex)
                {
                    case 0:
                        esPEc = "G";
                        break;

                    case 1:
                        esPEc = "M";
                        break;

                    case 2:
                        esPEc = "V";
                        break;

                    case 3:
                        esPEc = "E";
                        break;

                    default:
                        break;
                }

                string sqlstmPart1 = "INSERT INTO PROCAC.[dbo].[tblGuardiasAsistenciasWeb] ([idGuardiasWeb],[strApellido1],[strApellido2],[strNombre],[strEspecialidad],[strSexo],[strLugar],[strTDNI],[strDNI],[strObservaciones]) VALUES( ";
                // Sex and place contribute their item values H/M/N and P/J, not their captions,
                // and the document type contributes its GESCOL value. Single quotes in the type,
                // DNI and observations are doubled so they stay inside their string literals.
                string sqlstmPart2 = idguardiaweb + ",'" + Ape1 + "','" + Ape2 + "','" + Nombr + "','" + esPEc + "','" + RadioSExo.EditValue.ToString() + "','" + radioGroupLugar.EditValue.ToString() + "','" + Combotipodoc.EditValue.ToString().Replace("'", "''") + "','" + TxtDni.Text.Replace("'", "''") + "','" + TxtObserva.Text.Replace("'", "''") + "')";
                ConnAbog miConne = new ConnAbog();
                miConne.ExecSql(sqlstmPart1 + sqlstmPart2);

                // Reached only after ExecSql returns. If that call throws, the form stays open
                // with its data intact.
                this.Close();
            }
            else
            {
                // Refresh repaints the label immediately instead of waiting for the next paint
                // cycle.
                lblerror.Text = "Todavia Existen Errores";
                lblerror.Visible = true;
                lblerror.Refresh();
            }
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Binds Combotipodoc to FTIPOIDENTIFICACION through the binding source, showing
        /// descripcion and storing GESCOL. DNI and observations are forced to upper case and capped
        /// at 15 characters.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(FormAltaAsistWeb));
            this.labelControl3 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl2 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl1 = new DevExpress.XtraEditors.LabelControl();
            this.TxtApe1 = new DevExpress.XtraEditors.TextEdit();
            this.TxtApe2 = new DevExpress.XtraEditors.TextEdit();
            this.Txtnombre = new DevExpress.XtraEditors.TextEdit();
            this.labelControl4 = new DevExpress.XtraEditors.LabelControl();
            this.comboBoxEditEspec = new DevExpress.XtraEditors.ComboBoxEdit();
            this.RadioSExo = new DevExpress.XtraEditors.RadioGroup();
            this.labelControl5 = new DevExpress.XtraEditors.LabelControl();
            this.radioGroupLugar = new DevExpress.XtraEditors.RadioGroup();
            this.labelControl6 = new DevExpress.XtraEditors.LabelControl();
            this.Combotipodoc = new DevExpress.XtraEditors.LookUpEdit();
            this.fTIPOIDENTIFICACIONBindingSource = new System.Windows.Forms.BindingSource(this.components);
            this.dataSetTEMISA = new DataSetTEMISA();
            this.TxtDni = new DevExpress.XtraEditors.TextEdit();
            this.LabelControl11 = new DevExpress.XtraEditors.LabelControl();
            this.Nombretotal = new DevExpress.XtraEditors.LabelControl();
            this.labelControl7 = new DevExpress.XtraEditors.LabelControl();
            this.fTIPOIDENTIFICACIONTableAdapter = new MelviNex.DataSetTEMISATableAdapters.FTIPOIDENTIFICACIONTableAdapter();
            this.lblerror = new DevExpress.XtraEditors.LabelControl();
            this.labelControl8 = new DevExpress.XtraEditors.LabelControl();
            this.TxtObserva = new DevExpress.XtraEditors.TextEdit();
            this.simpleButton2 = new DevExpress.XtraEditors.SimpleButton();
            this.simpleButton1 = new DevExpress.XtraEditors.SimpleButton();
            ((System.ComponentModel.ISupportInitialize)(this.TxtApe1.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TxtApe2.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.Txtnombre.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.comboBoxEditEspec.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.RadioSExo.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.radioGroupLugar.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.Combotipodoc.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.fTIPOIDENTIFICACIONBindingSource)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dataSetTEMISA)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TxtDni.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.TxtObserva.Properties)).BeginInit();
            this.SuspendLayout();
            // 
            // labelControl3
            // 
            this.labelControl3.Location = new System.Drawing.Point(784, 91);
            this.labelControl3.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl3.Name = "labelControl3";
            this.labelControl3.Size = new System.Drawing.Size(57, 19);
            this.labelControl3.TabIndex = 22;
            this.labelControl3.Text = "Nombre";
            // 
            // labelControl2
            // 
            this.labelControl2.Location = new System.Drawing.Point(84, 91);
            this.labelControl2.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl2.Name = "labelControl2";
            this.labelControl2.Size = new System.Drawing.Size(67, 19);
            this.labelControl2.TabIndex = 21;
            this.labelControl2.Text = "Apellido1";
            // 
            // labelControl1
            // 
            this.labelControl1.Location = new System.Drawing.Point(447, 91);
            this.labelControl1.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl1.Name = "labelControl1";
            this.labelControl1.Size = new System.Drawing.Size(67, 19);
            this.labelControl1.TabIndex = 20;
            this.labelControl1.Text = "Apellido2";
            // 
            // TxtApe1
            // 
            this.TxtApe1.Location = new System.Drawing.Point(84, 118);
            this.TxtApe1.Margin = new System.Windows.Forms.Padding(4);
            this.TxtApe1.Name = "TxtApe1";
            this.TxtApe1.Size = new System.Drawing.Size(264, 28);
            this.TxtApe1.TabIndex = 0;
            // 
            // TxtApe2
            // 
            this.TxtApe2.Location = new System.Drawing.Point(447, 118);
            this.TxtApe2.Margin = new System.Windows.Forms.Padding(4);
            this.TxtApe2.Name = "TxtApe2";
            this.TxtApe2.Size = new System.Drawing.Size(250, 28);
            this.TxtApe2.TabIndex = 1;
            // 
            // Txtnombre
            // 
            this.Txtnombre.Location = new System.Drawing.Point(784, 118);
            this.Txtnombre.Margin = new System.Windows.Forms.Padding(4);
            this.Txtnombre.Name = "Txtnombre";
            this.Txtnombre.Size = new System.Drawing.Size(250, 28);
            this.Txtnombre.TabIndex = 2;
            // 
            // labelControl4
            // 
            this.labelControl4.Location = new System.Drawing.Point(84, 193);
            this.labelControl4.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl4.Name = "labelControl4";
            this.labelControl4.Size = new System.Drawing.Size(86, 19);
            this.labelControl4.TabIndex = 26;
            this.labelControl4.Text = "Especialidad";
            // 
            // comboBoxEditEspec
            // 
            this.comboBoxEditEspec.Location = new System.Drawing.Point(84, 235);
            this.comboBoxEditEspec.Margin = new System.Windows.Forms.Padding(4);
            this.comboBoxEditEspec.Name = "comboBoxEditEspec";
            this.comboBoxEditEspec.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.comboBoxEditEspec.Properties.Items.AddRange(new object[] {
            "General",
            "Menores",
            "Violencia",
            "Extranjería"});
            this.comboBoxEditEspec.Size = new System.Drawing.Size(264, 28);
            this.comboBoxEditEspec.TabIndex = 3;
            // 
            // RadioSExo
            // 
            this.RadioSExo.EnterMoveNextControl = true;
            this.RadioSExo.Location = new System.Drawing.Point(411, 227);
            this.RadioSExo.Margin = new System.Windows.Forms.Padding(4);
            this.RadioSExo.Name = "RadioSExo";
            this.RadioSExo.Properties.Appearance.ForeColor = System.Drawing.Color.DarkRed;
            this.RadioSExo.Properties.Appearance.Options.UseForeColor = true;
            this.RadioSExo.Properties.Columns = 3;
            this.RadioSExo.Properties.Items.AddRange(new DevExpress.XtraEditors.Controls.RadioGroupItem[] {
            new DevExpress.XtraEditors.Controls.RadioGroupItem("H", "MASCULINO"),
            new DevExpress.XtraEditors.Controls.RadioGroupItem("M", "FEMENINO"),
            new DevExpress.XtraEditors.Controls.RadioGroupItem("N", "NO CONSTA")});
            this.RadioSExo.Size = new System.Drawing.Size(366, 47);
            this.RadioSExo.TabIndex = 4;
            // 
            // labelControl5
            // 
            this.labelControl5.Location = new System.Drawing.Point(411, 193);
            this.labelControl5.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl5.Name = "labelControl5";
            this.labelControl5.Size = new System.Drawing.Size(34, 19);
            this.labelControl5.TabIndex = 157;
            this.labelControl5.Text = "Sexo";
            // 
            // radioGroupLugar
            // 
            this.radioGroupLugar.EnterMoveNextControl = true;
            this.radioGroupLugar.Location = new System.Drawing.Point(830, 227);
            this.radioGroupLugar.Margin = new System.Windows.Forms.Padding(4);
            this.radioGroupLugar.Name = "radioGroupLugar";
            this.radioGroupLugar.Properties.Appearance.ForeColor = System.Drawing.Color.DarkRed;
            this.radioGroupLugar.Properties.Appearance.Options.UseForeColor = true;
            this.radioGroupLugar.Properties.Columns = 2;
            this.radioGroupLugar.Properties.Items.AddRange(new DevExpress.XtraEditors.Controls.RadioGroupItem[] {
            new DevExpress.XtraEditors.Controls.RadioGroupItem("P", "Policia"),
            new DevExpress.XtraEditors.Controls.RadioGroupItem("J", "Juzgado")});
            this.radioGroupLugar.Size = new System.Drawing.Size(206, 47);
            this.radioGroupLugar.TabIndex = 5;
            // 
            // labelControl6
            // 
            this.labelControl6.Location = new System.Drawing.Point(830, 193);
            this.labelControl6.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl6.Name = "labelControl6";
            this.labelControl6.Size = new System.Drawing.Size(40, 19);
            this.labelControl6.TabIndex = 159;
            this.labelControl6.Text = "Lugar";
            // 
            // Combotipodoc
            // 
            this.Combotipodoc.EnterMoveNextControl = true;
            this.Combotipodoc.Location = new System.Drawing.Point(84, 324);
            this.Combotipodoc.Margin = new System.Windows.Forms.Padding(4);
            this.Combotipodoc.Name = "Combotipodoc";
            this.Combotipodoc.Properties.Buttons.AddRange(new DevExpress.XtraEditors.Controls.EditorButton[] {
            new DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)});
            this.Combotipodoc.Properties.DataSource = this.fTIPOIDENTIFICACIONBindingSource;
            this.Combotipodoc.Properties.DisplayMember = "descripcion";
            this.Combotipodoc.Properties.ValueMember = "GESCOL";
            this.Combotipodoc.Size = new System.Drawing.Size(264, 28);
            this.Combotipodoc.TabIndex = 6;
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
            // TxtDni
            // 
            this.TxtDni.EditValue = "";
            this.TxtDni.EnterMoveNextControl = true;
            this.TxtDni.Location = new System.Drawing.Point(406, 324);
            this.TxtDni.Margin = new System.Windows.Forms.Padding(4);
            this.TxtDni.Name = "TxtDni";
            this.TxtDni.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
            this.TxtDni.Properties.MaxLength = 15;
            this.TxtDni.Size = new System.Drawing.Size(220, 28);
            this.TxtDni.TabIndex = 7;
            // 
            // LabelControl11
            // 
            this.LabelControl11.Appearance.ForeColor = System.Drawing.Color.DarkRed;
            this.LabelControl11.Appearance.Options.UseForeColor = true;
            this.LabelControl11.Location = new System.Drawing.Point(84, 297);
            this.LabelControl11.Margin = new System.Windows.Forms.Padding(4);
            this.LabelControl11.Name = "LabelControl11";
            this.LabelControl11.Size = new System.Drawing.Size(64, 19);
            this.LabelControl11.TabIndex = 169;
            this.LabelControl11.Text = "Tipo Doc";
            // 
            // Nombretotal
            // 
            this.Nombretotal.Location = new System.Drawing.Point(411, 297);
            this.Nombretotal.Margin = new System.Windows.Forms.Padding(4);
            this.Nombretotal.Name = "Nombretotal";
            this.Nombretotal.Size = new System.Drawing.Size(58, 19);
            this.Nombretotal.TabIndex = 170;
            this.Nombretotal.Text = "CIF/DNI";
            // 
            // labelControl7
            // 
            this.labelControl7.Appearance.Font = new System.Drawing.Font("Tahoma", 12F, System.Drawing.FontStyle.Bold);
            this.labelControl7.Appearance.Options.UseFont = true;
            this.labelControl7.Location = new System.Drawing.Point(447, 34);
            this.labelControl7.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl7.Name = "labelControl7";
            this.labelControl7.Size = new System.Drawing.Size(186, 29);
            this.labelControl7.TabIndex = 173;
            this.labelControl7.Text = "Alta Asistencias";
            // 
            // fTIPOIDENTIFICACIONTableAdapter
            // 
            this.fTIPOIDENTIFICACIONTableAdapter.ClearBeforeFill = true;
            // 
            // lblerror
            // 
            this.lblerror.Appearance.Font = new System.Drawing.Font("Tahoma", 10F);
            this.lblerror.Appearance.ForeColor = System.Drawing.Color.Red;
            this.lblerror.Appearance.Options.UseFont = true;
            this.lblerror.Appearance.Options.UseForeColor = true;
            this.lblerror.Location = new System.Drawing.Point(513, 383);
            this.lblerror.Margin = new System.Windows.Forms.Padding(4);
            this.lblerror.Name = "lblerror";
            this.lblerror.Size = new System.Drawing.Size(130, 24);
            this.lblerror.TabIndex = 176;
            this.lblerror.Text = "Alta Asistencia";
            this.lblerror.Visible = false;
            // 
            // labelControl8
            // 
            this.labelControl8.Location = new System.Drawing.Point(675, 297);
            this.labelControl8.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl8.Name = "labelControl8";
            this.labelControl8.Size = new System.Drawing.Size(127, 19);
            this.labelControl8.TabIndex = 177;
            this.labelControl8.Text = "OBSERVACIONES";
            // 
            // TxtObserva
            // 
            this.TxtObserva.EditValue = "";
            this.TxtObserva.EnterMoveNextControl = true;
            this.TxtObserva.Location = new System.Drawing.Point(675, 324);
            this.TxtObserva.Margin = new System.Windows.Forms.Padding(4);
            this.TxtObserva.Name = "TxtObserva";
            this.TxtObserva.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper;
            this.TxtObserva.Properties.MaxLength = 15;
            this.TxtObserva.Size = new System.Drawing.Size(360, 28);
            this.TxtObserva.TabIndex = 8;
            // 
            // simpleButton2
            // 
            this.simpleButton2.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("simpleButton2.ImageOptions.Image")));
            this.simpleButton2.Location = new System.Drawing.Point(675, 418);
            this.simpleButton2.Margin = new System.Windows.Forms.Padding(4);
            this.simpleButton2.Name = "simpleButton2";
            this.simpleButton2.Size = new System.Drawing.Size(190, 53);
            this.simpleButton2.TabIndex = 10;
            this.simpleButton2.Text = "Cancelar";
            this.simpleButton2.Click += new System.EventHandler(this.simpleButton2_Click);
            // 
            // simpleButton1
            // 
            this.simpleButton1.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("simpleButton1.ImageOptions.Image")));
            this.simpleButton1.Location = new System.Drawing.Point(244, 418);
            this.simpleButton1.Margin = new System.Windows.Forms.Padding(4);
            this.simpleButton1.Name = "simpleButton1";
            this.simpleButton1.Size = new System.Drawing.Size(190, 53);
            this.simpleButton1.TabIndex = 9;
            this.simpleButton1.Text = "Aceptar";
            this.simpleButton1.Click += new System.EventHandler(this.simpleButton1_Click);
            // 
            // FormAltaAsistWeb
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(9F, 19F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(1128, 501);
            this.Controls.Add(this.TxtObserva);
            this.Controls.Add(this.labelControl8);
            this.Controls.Add(this.lblerror);
            this.Controls.Add(this.simpleButton2);
            this.Controls.Add(this.simpleButton1);
            this.Controls.Add(this.labelControl7);
            this.Controls.Add(this.Combotipodoc);
            this.Controls.Add(this.TxtDni);
            this.Controls.Add(this.LabelControl11);
            this.Controls.Add(this.Nombretotal);
            this.Controls.Add(this.labelControl6);
            this.Controls.Add(this.radioGroupLugar);
            this.Controls.Add(this.labelControl5);
            this.Controls.Add(this.RadioSExo);
            this.Controls.Add(this.comboBoxEditEspec);
            this.Controls.Add(this.labelControl4);
            this.Controls.Add(this.Txtnombre);
            this.Controls.Add(this.TxtApe2);
            this.Controls.Add(this.TxtApe1);
            this.Controls.Add(this.labelControl3);
            this.Controls.Add(this.labelControl2);
            this.Controls.Add(this.labelControl1);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
            this.Margin = new System.Windows.Forms.Padding(4);
            this.Name = "FormAltaAsistWeb";
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "Alta Asistido";
            this.Load += new System.EventHandler(this.FormAltaAsistWeb_Load);
            ((System.ComponentModel.ISupportInitialize)(this.TxtApe1.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TxtApe2.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.Txtnombre.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.comboBoxEditEspec.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.RadioSExo.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.radioGroupLugar.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.Combotipodoc.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.fTIPOIDENTIFICACIONBindingSource)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dataSetTEMISA)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TxtDni.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.TxtObserva.Properties)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();
        }
    }
}
