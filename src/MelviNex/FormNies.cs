/*
 * A DevExpress form for looking up, showing and editing one assignment record, reached by an
 * 11-character registry number typed into TextBusNIE. The constructor's mode string picks which
 * buttons are shown: in "Alta" mode the record buttons are hidden and only BtnNienuevo is active.
 * A successful search reads NUMERO and CLAVEUNICA from the remote FASIGNA table, clears the form
 * with poneracero, restores the number, calls carga("0") and then locks the fields and shows the
 * record buttons. Sololectura and Sololecturacheck together set the form's edit state, and
 * poneracero always ends by unlocking both groups. datosobligatorios collects a message for each
 * missing required value and returns "NO" when nothing is missing.
 */
using System;
using System.ComponentModel;
using System.Data;
using System.Windows.Forms;
using DevExpress.XtraEditors;

namespace MelviNex
{
    public partial class FormNies:XtraForm
    {
        public int clave;

        /// <summary>
        /// Holds the CLAVEUNICA of the FASIGNA row that BtnBuscarNIE_Click found; it is parsed with
        /// int.Parse, so it stays 0 until a search succeeds.
        /// </summary>
        public int claveunica;

        public string tabla;

        public string tribunalfnm;

        /// <summary>
        /// Read by datosobligatorios and compared with "ALTA" in upper case; this field is separate
        /// from the constructor's estado argument, which only sets lblestado and the button layout.
        /// </summary>
        public string estado;

        private PanelControl panelControl1;

        private PanelControl panelControl2;

        internal PanelControl panelControlbusca;

        internal SimpleButton Btndefen;

        internal SimpleButton BtnFecha;

        internal SimpleButton BtnBuscarNIE;

        internal LabelControl LabelControl1;

        private PanelControl panelControl3;

        private DevExpress.XtraTab.XtraTabControl xtraTabControl1;

        private DevExpress.XtraTab.XtraTabPage Asignacion;

        private DevExpress.XtraTab.XtraTabPage Documentos;

        private PanelControl panelControlpag1;

        private PanelControl panelControl5;

        internal LabelControl LblPartidoINE;

        internal LabelControl LblOrgJUD;

        /// <summary>
        /// Shows the mode passed to the constructor; poneracero blanks it, so it is empty after any
        /// search.
        /// </summary>
        internal LabelControl lblestado;

        /// <summary>
        /// Receives NUMERO from a search; because poneracero clears it, the search code saves and
        /// restores its value around that call.
        /// </summary>
        internal TextEdit TextNumero;

        internal LabelControl LabelControl4;

        internal LabelControl LabelControl3;

        internal LabelControl labelControl57;

        internal LabelControl labelControl5;

        internal TextEdit texPartido;

        internal SimpleButton BtnPartido;

        internal LabelControl LblNombrePArtido;

        internal LabelControl labelControl7;

        internal LabelControl LblViolencia;

        internal SimpleButton BtnViolencia;

        private TextEdit TextViolencia;

        internal LabelControl LabelControl45;

        internal SimpleButton BtnPress;

        internal TextEdit TextPress;

        internal LabelControl lblpress;

        internal LabelControl LabelControl37;

        private PanelControl panelControl6;

        internal DevExpress.XtraEditors.GroupControl GroupControl1;

        internal LabelControl labelCodnacionalidad;

        internal SimpleButton BtnRepresentante;

        internal DevExpress.XtraEditors.CheckEdit CheckREnuncia;

        internal LabelControl LblCP;

        internal LabelControl labelControl35;

        internal LabelControl labelControl30;

        internal LabelControl lblregimen;

        internal LabelControl LabelControl42;

        internal LabelControl LblDefendido;

        internal SimpleButton BtnPareja;

        internal SimpleButton BtnFamiliares;

        internal LabelControl LblNacionalidad;

        internal DevExpress.XtraEditors.CheckEdit CheckAUto;

        internal SimpleButton BtnPais;

        internal TextEdit TextPais;

        internal LabelControl LabelControl27;

        internal LabelControl LabelControl26;

        internal DevExpress.XtraEditors.CheckEdit CheckSociedad;

        internal DevExpress.XtraEditors.CheckEdit CheckMenor;

        internal DevExpress.XtraEditors.RadioGroup RadioEnvio;

        internal TextEdit TextEmail;

        internal LabelControl LabelControl25;

        internal LabelControl LblDomicilio;

        internal TextEdit TextMovil;

        internal LabelControl LabelControl24;

        internal TextEdit Textfijo;

        internal LabelControl LabelControl23;

        internal TextEdit Textmuniine;

        internal TextEdit TextProvinne;

        internal LabelControl LabelControl22;

        internal LabelControl LabelControl21;

        internal TextEdit TextProvi;

        internal LabelControl LabelControl20;

        internal TextEdit TextCP;

        internal LabelControl LabelControl19;

        internal LabelControl LabelControl18;

        internal LabelControl LabelControl17;

        internal LabelControl LabelControl16;

        internal LabelControl LabelControl15;

        internal LabelControl LabelControl14;

        internal LabelControl LabelControl13;

        internal LabelControl LabelControl8;

        internal LabelControl LabelControl12;

        internal LabelControl LabelControl11;

        internal LabelControl LabelControl10;

        internal LabelControl Nombretotal;

        internal LabelControl LabelControl9;

        internal LabelControl labelControl2;

        internal LabelControl LabelControl56;

        internal TextBox TextObserva;

        internal SimpleButton BtnAbogado;

        internal TextBox TextObservaint;

        internal LabelControl LblSituacion;

        internal TextEdit TextSituacion;

        internal LabelControl LabelControl32;

        internal LabelControl LblLetrado;

        internal LabelControl LabelControl47;

        internal TextEdit TextDNIContrario;

        internal LabelControl LabelControl54;

        internal TextEdit TexNIG;

        internal LabelControl LabelControl44;

        internal TextEdit TextNautos;

        internal LabelControl LabelControl43;

        internal SimpleButton BtnTRibunal;

        public TextEdit TextTribunal;

        internal LabelControl LabelControl39;

        internal LabelControl LabelControl38;

        internal LabelControl LblTribunal;

        internal LabelControl LabelControl28;

        private PanelControl panelControlBotones;

        internal SimpleButton BtnAceptar;

        internal SimpleButton BtnModificar;

        internal SimpleButton BtnCancelar;

        internal SimpleButton BtnBorrar;

        internal SimpleButton BtnImpColeg;

        internal SimpleButton BtnImprimir;

        internal SimpleButton BtnImprmirOtra;

        internal SimpleButton BtnImpJuzgado;

        internal SimpleButton BtnNIE;

        internal LabelControl labelControl6;

        internal LabelControl labelControl29;

        internal LabelControl lblclaveu;

        /// <summary>
        /// Filled with today's short date in "Alta" mode; datosobligatorios reports an error when
        /// it is empty.
        /// </summary>
        private TextEdit textFEcha;

        internal LabelControl labelControl58;

        internal LabelControl labelControl40;

        internal LabelControl labelControl48;

        internal TextEdit textTipoCP;

        internal TextEdit TextOtros;

        internal TextEdit TextEscalera;

        internal TextEdit TextLetra;

        internal TextEdit TextPiso;

        internal TextEdit TextPuerta;

        internal TextEdit TextNumvia;

        internal TextEdit TextVia;

        internal SimpleButton BtnBuscarVia;

        internal TextEdit TextTipoVia;

        internal RadioGroup RadioRegeco;

        internal RadioGroup RadioSExo;

        internal TextEdit textFechaNacim;

        /// <summary>
        /// Required by datosobligatorios, yet neither Sololectura nor poneracero's unlock step
        /// changes its ReadOnly state, so it stays editable when the rest of the form is locked.
        /// </summary>
        internal TextEdit texNunintFam;

        internal TextEdit TextDni;

        internal TextEdit TextNombre;

        internal TextEdit TextApellido2;

        internal TextEdit TextApellido1;

        private LookUpEdit comboJuris1;

        private LookUpEdit Combotipodoc;

        private LookUpEdit combotEstcivil;

        private LookUpEdit comboMateria;

        /// <summary>
        /// Designer container for the form's non-visual components, such as the data sets, binding
        /// sources and table adapters declared below.
        /// </summary>
        private IContainer components = null;

        private DataSetBradetor dataSetBradetor;

        private BindingSource fMATERIABindingSource;

        private DataSetBradetorTableAdapters.FMATERIATableAdapter fMATERIATableAdapter;

        private DataSetTEMISA dataSetTEMISA;

        private BindingSource fTIPOVIABindingSource;

        private DataSetTEMISATableAdapters.FTIPOVIATableAdapter fTIPOVIATableAdapter;

        private EXPJGDELEGDataSet eXPJGDELEGDataSet;

        private BindingSource fECIVILBindingSource1;

        private EXPJGDELEGDataSetTableAdapters.FECIVILTableAdapter fECIVILTableAdapter1;

        private BindingSource fTIPOIDENTIFICACIONBindingSource;

        private DataSetTEMISATableAdapters.FTIPOIDENTIFICACIONTableAdapter fTIPOIDENTIFICACIONTableAdapter;

        private BindingSource fPARTEPROCESALBindingSource;

        private DataSetTEMISATableAdapters.FPARTEPROCESALTableAdapter fPARTEPROCESALTableAdapter;

        /// <summary>
        /// Enabled only in "Alta" mode and hidden in every other mode; a successful search disables
        /// it again.
        /// </summary>
        internal SimpleButton BtnNienuevo;

        private PanelControl panelControl4;

        private Visor visor1;

        internal SimpleButton BtniDni2;

        internal SimpleButton BtnDni;

        internal SimpleButton Btnsolicitud;

        internal SimpleButton BtnOtros;

        internal SimpleButton BtnSenetecia;

        private Label label1;

        private Label label2;

        public TextEdit TextNIE;

        public TextEdit TextLetrado;

        public LabelControl lbldeleg;

        public LabelControl lbldniper;

        internal SimpleButton simpleButton1;

        internal TextEdit TextPortal;

        internal LabelControl labelControl33;

        internal TextEdit TextBlq;

        internal LabelControl labelControl31;

        internal SimpleButton BtnImpform;

        private BindingSource fJURISDICCIONBindingSource;

        private EXPJGDELEGDataSetTableAdapters.FJURISDICCIONTableAdapter fJURISDICCIONTableAdapter;

        internal LabelControl labelControl34;

        private TextEdit texFechaSent;

        private TextBox TextPretension;

        private TextBox Texttipoproc;

        private TextBox TextProc;

        /// <summary>
        /// Search input for BtnBuscarNIE_Click; the lookup runs only when it holds exactly 11
        /// characters, and poneracero empties it.
        /// </summary>
        private TextBox TextBusNIE;

        private DevExpress.XtraEditors.SplitContainerControl splitContainerControl1;

        private PanelControl panelControlGrid;

        private DevExpress.XtraGrid.GridControl gridControlSal;

        private DevExpress.XtraGrid.Views.Grid.GridView gridViewsal;

        private PanelControl panelControl7;

        private DevExpress.XtraGrid.GridControl gridControlEnt;

        private DevExpress.XtraGrid.Views.Grid.GridView gridViewEnt;

        private PanelControl panelControlVisor;

        private DevExpress.XtraTab.XtraTabPage DocCGAE;

        private PanelControl panelControl8;

        private DevExpress.XtraGrid.GridControl gridControl1;

        private DevExpress.XtraGrid.Views.Grid.GridView gridView2;

        private Label NumeroOld;

        private Visor visor2;

        private ComboBox comboPArtePRoc;

        internal SimpleButton BtnClose;

        internal SimpleButton BtnMasc;

        /// <summary>
        /// Builds the form and sets the button layout from estado; only the exact string "Alta"
        /// counts as new-record mode, and any other value, including "ALTA", takes the else branch.
        /// </summary>
        public FormNies(string estado, string dnideleg, string deleg)
        {
            InitializeComponent();
            // Makes the form a top-level window instead of a child control.
            this.SetTopLevel(true);
            this.lblestado.Text = estado;
            this.lblestado.Refresh();
            this.lbldeleg.Text = deleg;
            this.lbldniper.Text = dnideleg;
            // In new-record mode there is no loaded record yet, so every save, delete and print
            // button is hidden until a search loads one.
            if (estado == "Alta")
            {
                this.BtnAceptar.Visible = false;
                this.BtnCancelar.Visible = false;
                this.BtnModificar.Visible = false;
                this.BtnBorrar.Visible = false;
                this.BtnImpColeg.Visible = false;
                this.BtnImprimir.Visible = false;
                this.BtnImprmirOtra.Visible = false;
                this.BtnImpJuzgado.Visible = false;
                this.BtnNienuevo.Enabled = true;
                // ToShortDateString uses the current culture's short date format, so the stored
                // text depends on the machine's regional settings.
                this.textFEcha.Text = DateTime.Now.ToShortDateString();
            }
            else
            {
                this.BtnNienuevo.Visible = false;
            }
        }

        /// <summary>
        /// Looks up a record by registry number and loads it in read-only view; text of any length
        /// other than 11 does nothing and shows no message.
        /// </summary>
        private void BtnBuscarNIE_Click(object sender, EventArgs e)
        {
            ConnAbog connAbog = new ConnAbog();
            if (TextBusNIE.Text.Length == 11)
            {
                // Each single quote in the search text is doubled, which is how SQL writes a quote
                // inside a string literal, so the value stays one literal in the WHERE clause.
                string cmdText = "Select CLAVEUNICA,NUMERO from Cabogados3.dbo.FASIGNA where Registro='" + TextBusNIE.Text.Replace("'", "''") + "'";
                DataSet dataSet = connAbog.CreateDataSetremoto(cmdText);
                // Only the first returned row is used if several rows share the same Registro.
                if (dataSet.Tables[0].Rows.Count > 0)
                {
                    TextNumero.Text = dataSet.Tables[0].Rows[0]["NUMERO"].ToString();
                    TextNumero.Refresh();
                    // A NULL CLAVEUNICA becomes an empty string through ToString, and int.Parse
                    // throws on that.
                    claveunica = int.Parse(dataSet.Tables[0].Rows[0]["CLAVEUNICA"].ToString());
                    // poneracero clears TextNumero and TextNIE, so the found number is kept here
                    // and written back after the reset.
                    string numeroEncontrado = TextNumero.Text;
                    TextNumero.Refresh();
                    claveunica = int.Parse(dataSet.Tables[0].Rows[0]["CLAVEUNICA"].ToString());
                    // Besides clearing the controls, poneracero unlocks every field, which is why
                    // Sololectura(true) has to come after carga.
                    poneracero();
                    TextNumero.Text = numeroEncontrado;
                    TextNumero.Refresh();
                    carga("0");
                    // Locks the text fields only; the radio groups and combo boxes stay enabled
                    // because Sololecturacheck is not called with true here.
                    Sololectura(true);
                    BtnAceptar.Visible = true;
                    BtnCancelar.Visible = true;
                    BtnModificar.Visible = true;
                    BtnBorrar.Visible = true;
                    BtnImpColeg.Visible = true;
                    BtnImprimir.Visible = true;
                    BtnImprmirOtra.Visible = true;
                    BtnImpJuzgado.Visible = true;
                    // With a record loaded, creating a new one from this screen is blocked until
                    // the form is reopened.
                    BtnNienuevo.Enabled = false;
                }
                else
                {
                    string caption = "Error";
                    DialogResult dialogResult = MessageBox.Show(" No Existe NIE", caption, MessageBoxButtons.OK);
                    // A failed search also clears the whole form, including the search box, so the
                    // user has to type the number again.
                    this.poneracero();
                }
            }
        }

        /// <summary>
        /// Sets the choice controls' edit state: the three radio groups become read-only, while the
        /// two lookups, the combo box and the document-type lookup are disabled instead, because
        /// they are handled through Enabled rather than ReadOnly.
        /// </summary>
        private void Sololecturacheck(bool e)
        {
            this.RadioSExo.ReadOnly = e;
            this.RadioEnvio.ReadOnly = e;
            this.RadioRegeco.ReadOnly = e;
            if (e)
            {
                this.comboJuris1.Enabled = false;
                this.comboPArtePRoc.Enabled = false;
                this.combotEstcivil.Enabled = false;
                this.Combotipodoc.Enabled = false;
            }
            else
            {
                this.comboJuris1.Enabled = true;
                this.comboPArtePRoc.Enabled = true;
                this.combotEstcivil.Enabled = true;
                this.Combotipodoc.Enabled = true;
            }
        }

        /// <summary>
        /// Builds the display name as "surname1 surname2, name" and shows it in LblDefendido. For
        /// example "A", "B", "C" gives "A B, C"; with only the second surname "B" the text " B" is
        /// trimmed to "B"; with only the name "C" the result is ", C", because Trim removes spaces
        /// but not the comma.
        /// </summary>
        private void Rellenapellidos()
        {
            string nombreDefendido = "";
            // Each part has its own try block, so an exception while reading one box skips just
            // that part and the others are still added.
            try
            {
                if (this.TextApellido1.Text.Length > 0)
                {
                    nombreDefendido = this.TextApellido1.Text;
                }
            }
            catch (Exception)
            {
            }
            try
            {
                if (this.TextApellido2.Text.Length > 0)
                {
                    nombreDefendido = nombreDefendido + " " + this.TextApellido2.Text;
                }
            }
            catch (Exception)
            {
            }
            try
            {
                if (this.TextNombre.Text.Length > 0)
                {
                    nombreDefendido = nombreDefendido + ", " + this.TextNombre.Text;
                }
            }
            catch (Exception)
            {
            }
            try
            {
                // If setting or refreshing the label throws, the label is blanked rather than left
                // with stale text.
                this.LblDefendido.Text = nombreDefendido.Trim();
                this.LblDefendido.Refresh();
            }
            catch (Exception)
            {
                this.LblDefendido.Text = "";
            }
        }

        /// <summary>
        /// Switches the free-text fields between read-only and editable; TextNIE, TextNumero,
        /// texNunintFam, TextPress, TextSituacion, TextBusNIE and the check boxes are not touched,
        /// so they keep their current state.
        /// </summary>
        private void Sololectura(bool e)
        {
            this.texPartido.ReadOnly = e;
            this.textFechaNacim.ReadOnly = e;
            this.TextLetrado.ReadOnly = e;
            this.TextObserva.ReadOnly = e;
            this.TextObservaint.ReadOnly = e;
            this.TextDNIContrario.ReadOnly = e;
            this.TextViolencia.ReadOnly = e;
            this.TexNIG.ReadOnly = e;
            this.TextNautos.ReadOnly = e;
            this.Texttipoproc.ReadOnly = e;
            this.TextProc.ReadOnly = e;
            this.TextTribunal.ReadOnly = e;
            this.TextPretension.ReadOnly = e;
            this.TextPais.ReadOnly = e;
            this.TextEmail.ReadOnly = e;
            this.Textfijo.ReadOnly = e;
            this.TextMovil.ReadOnly = e;
            this.Textmuniine.ReadOnly = e;
            this.TextProvinne.ReadOnly = e;
            this.TextProvi.ReadOnly = e;
            this.TextCP.ReadOnly = e;
            this.TextOtros.ReadOnly = e;
            this.TextEscalera.ReadOnly = e;
            this.TextLetra.ReadOnly = e;
            this.TextPiso.ReadOnly = e;
            this.TextBlq.ReadOnly = e;
            this.TextPortal.ReadOnly = e;
            this.TextPuerta.ReadOnly = e;
            this.TextNumvia.ReadOnly = e;
            this.TextVia.ReadOnly = e;
            this.TextTipoVia.ReadOnly = e;
            this.TextDni.ReadOnly = e;
            this.TextNombre.ReadOnly = e;
            this.TextApellido2.ReadOnly = e;
            this.TextApellido1.ReadOnly = e;
            this.textTipoCP.ReadOnly = e;
            this.textFEcha.ReadOnly = e;
        }

        /// <summary>
        /// Checks the required values and returns "NO" when none is missing, or otherwise the
        /// header "Datos Obligatorios" followed by one message for each problem found, in the order
        /// checked.
        /// </summary>
        public string datosobligatorios()
        {
            string aviso = "Datos Obligatorios";
            if (estado != "ALTA")
            {
                // When this branch runs, it replaces the whole text, header included, instead of
                // appending, so any message added after it follows " - Error NIE ".
                if (TextNIE.Text.Length > 11 & TextNIE.Text.Length < 11)
                {
                    aviso = " - Error NIE ";
                }
            }
            if (string.IsNullOrEmpty(textFEcha.Text))
            {
                aviso += " - Error Fecha Solicitud";
            }
            // Only the displayed text is tested here; an empty materia also leaves EditValue null
            // for the extranjeria check further down.
            if (comboMateria.Text.Length == 0)
            {
                aviso += " - Error Materia";
            }
            if (Combotipodoc.Text.Length == 0)
            {
                aviso += " - Error Tipo Documento";
            }
            if (TextNombre.Text.Length == 0)
            {
                aviso += " - Error Nombre Defendido";
            }
            if (TextApellido1.Text.Length == 0)
            {
                aviso += " - Error Apellido1 Defendido";
            }
            // A missing sex is reported twice, here as " - Error Sexo" and again below as " SEXO
            // OBLIGATORIO".
            if (RadioSExo.SelectedIndex < 0)
            {
                aviso += " - Error Sexo";
            }
            if (texNunintFam.Text.Length == 0)
            {
                aviso += " - Error Numero Miembros Unidad Familiar";
            }
            // The catch adds the same estado civil message, so a property that throws is treated
            // as a missing value.
            try
            {
                if (combotEstcivil.SelectionLength < 0)
                {
                    aviso += " - Error Estado Civil";
                }
            }
            catch (Exception)
            {
                aviso += " - Error Estado Civil";
            }
            if (TextPais.Text.Length == 0)
            {
                aviso += " - Error PAIS";
            }
            try
            {
                // If comboMateria has no EditValue, ToString throws, the catch swallows it and the
                // extranjeria check is skipped; with EditValue "E" and TextPais exactly "ESP" the
                // message is added.
                if (comboMateria.EditValue.ToString() == "E" & TextPais.Text == "ESP")
                {
                    aviso += " MAATERIA EXTRANJERIA - Error PAIS NO Puede se ESPAÑA";
                }
            }
            catch (Exception)
            {
            }
            try
            {
                if (RadioSExo.SelectedIndex < 0)
                {
                    aviso += " SEXO OBLIGATORIO";
                }
                if (TextPretension.Text.Length == 0)
                {
                    aviso += " PRETENSION  OBLIGATORIA";
                }
            }
            catch (Exception)
            {
            }
            try
            {
                if (RadioRegeco.SelectedIndex < 0)
                {
                    aviso += " REGIMEN ECONOMICO OBLIGATORIO";
                }
            }
            catch (Exception)
            {
                aviso += " REGIMEN ECONOMICO OBLIGATORIO";
            }
            // Only the removal of the header decides the result. For example, if just the surname
            // is missing, faltan is " - Error Apellido1 Defendido", its length is not 0, and the
            // full text is returned.
            string faltan = aviso.Replace("Datos Obligatorios", "");
            if (faltan.Length == 0)
            {
                return "NO";
            }
            return aviso;
        }

        /// <summary>
        /// Clears the form for a new search or entry and ends by unlocking both the text fields and
        /// the choice controls. comboMateria, RadioRegeco and texNunintFam's edit state are not
        /// reset here, so they keep whatever they held before.
        /// </summary>
        private void poneracero()
        {
            this.CheckAUto.Checked = false;
            this.CheckMenor.Checked = false;
            this.CheckREnuncia.Checked = false;
            this.CheckSociedad.Checked = false;
            // For these lookup and combo controls, only the selected text is emptied; the
            // control's chosen value is not changed by this line.
            this.comboJuris1.SelectedText = "";
            this.comboPArtePRoc.SelectedText = "";
            this.combotEstcivil.SelectedText = "";
            this.labelCodnacionalidad.Text = "";
            this.lblestado.Text = "";
            this.LblCP.Text = "";
            this.LblDefendido.Text = "";
            this.LblDomicilio.Text = "";
            this.LblLetrado.Text = "";
            this.LblNacionalidad.Text = "";
            this.LblNombrePArtido.Text = "";
            this.LblOrgJUD.Text = "";
            this.LblPartidoINE.Text = "";
            this.lblpress.Text = "";
            this.lblregimen.Text = "";
            this.LblSituacion.Text = "";
            this.LblTribunal.Text = "";
            this.LblViolencia.Text = "";
            this.Nombretotal.Text = "";
            // SelectedIndex -1 leaves no option chosen, which datosobligatorios later reads as a
            // missing sex.
            this.RadioEnvio.SelectedIndex = -1;
            this.RadioSExo.SelectedIndex = -1;
            this.TextNIE.Text = "";
            this.TextNumero.Text = "";
            this.TexNIG.Text = "";
            this.texNunintFam.Text = "";
            this.TextApellido1.Text = "";
            this.TextApellido2.Text = "";
            // The search box is cleared too, so after a failed lookup the typed number is gone.
            this.TextBusNIE.Text = "";
            this.TextCP.Text = "";
            this.TextDni.Text = "";
            this.TextDNIContrario.Text = "";
            this.TextEmail.Text = "";
            this.TextEscalera.Text = "";
            this.textFEcha.Text = "";
            this.textFechaNacim.Text = "";
            this.Textfijo.Text = "";
            this.TextLetra.Text = "";
            this.TextLetrado.Text = "";
            this.TextMovil.Text = "";
            this.Textmuniine.Text = "";
            this.TextNautos.Text = "";
            this.TextNombre.Text = "";
            this.TextNumvia.Text = "";
            this.TextObserva.Text = "";
            this.TextObservaint.Text = "";
            this.TextOtros.Text = "";
            this.TextPiso.Text = "";
            this.TextPress.Text = "";
            this.TextPretension.Text = "";
            this.TextProc.Text = "";
            this.TextProvi.Text = "";
            this.TextProvinne.Text = "";
            this.TextPuerta.Text = "";
            this.TextBlq.Text = "";
            this.TextPortal.Text = "";
            this.TextSituacion.Text = "";
            this.textTipoCP.Text = "";
            this.Combotipodoc.Text = "";
            this.Texttipoproc.Text = "";
            this.TextTipoVia.Text = "";
            this.TextTribunal.Text = "";
            this.TextVia.Text = "";
            this.TextViolencia.Text = "";
            // Must run last so that a form locked by an earlier search becomes editable again for
            // the next entry.
            this.Sololectura(false);
            this.Sololecturacheck(false);
        }
    }
}
