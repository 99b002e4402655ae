/*
 * Shows one delegation's pending NIE requests from the internet and lets the user review them. On
 * load it fills the typed lookup tables and selects the requests in FPETICIONNIESINTERNET that
 * have no decision yet, filtered by the delegation passed to the constructor. It binds the result
 * to the grid. For the first row it loads the PDF into the embedded viewer and passes the row to
 * cargatxt. The labels lblDeleg, lblclave and lblidguardias hold the form's state. ActualizaBBDD
 * uses lblclave as its row key, so Load or BtnHisto must have set that label before any update
 * runs. BtnHisto replaces the grid with every request in a date range, whatever its approval
 * state.
 */
using MelviNex.WsDelegacionesCs;
using DevExpress.XtraEditors;
using System;
using System.Data;
using System.IO;
using System.Web.Services.Protocols;
using System.Windows.Forms;

namespace MelviNex
{
    public partial class PeticionesNIEInternet : DevExpress.XtraEditors.XtraForm
    {
        /// <summary>
        /// Controls and data components that InitializeComponent creates. Of these, the methods in
        /// this file use lblDeleg, lblDNIcol, lblclave, lblidguardias, the two date editors,
        /// gridControlWeb, visor1 and the table adapters directly.
        /// </summary>
        private DevExpress.XtraEditors.PanelControl panelControl1;
        private DevExpress.XtraEditors.PanelControl panelControl2;
        private System.Windows.Forms.Panel panel6;
        /// <summary>
        /// Holds the CLAVEUNICA of the first row of the last query that returned rows.
        /// ActualizaBBDD uses it as the key of its WHERE clause. Load never sets it when no rows
        /// come back, and BtnHisto leaves it unchanged when no rows come back.
        /// </summary>
        private System.Windows.Forms.Label lblclave;
        /// <summary>
        /// Holds FASINTENDEFCLAVEUNICA from the same first row as lblclave, and is always set
        /// together with lblclave.
        /// </summary>
        public System.Windows.Forms.Label lblidguardias;
        /// <summary>
        /// End of the BtnHisto date range. Its EditValue is read through Convert.ToDateTime, so an
        /// empty editor gives DateTime.MinValue.
        /// </summary>
        private DevExpress.XtraEditors.DateEdit dateEditFin;
        private DevExpress.XtraEditors.SimpleButton BtnHisto;
        private DevExpress.XtraEditors.SimpleButton BtnDenegar;
        private DevExpress.XtraEditors.SimpleButton BtnAprobar;
        /// <summary>
        /// Start of the BtnHisto date range. It gets the same Convert.ToDateTime treatment as
        /// dateEditFin.
        /// </summary>
        private DevExpress.XtraEditors.DateEdit dateEditInit;
        /// <summary>
        /// Each query's first table replaces the data source of this grid. Load assigns the table
        /// only after the first-row steps succeed.
        /// </summary>
        private DevExpress.XtraGrid.GridControl gridControlWeb;
        private DevExpress.XtraGrid.Views.Grid.GridView gridViewWeb;
        private DevExpress.XtraGrid.Columns.GridColumn colCLAVEUNICA;
        private DevExpress.XtraGrid.Columns.GridColumn colFECHA;
        private DevExpress.XtraGrid.Columns.GridColumn colLETRADO1;
        private DevExpress.XtraGrid.Columns.GridColumn colNOMBRE;
        private DevExpress.XtraGrid.Columns.GridColumn colDEFENDIDOAPE1;
        private DevExpress.XtraGrid.Columns.GridColumn colDEFENDIDOAPE2;
        private DevExpress.XtraGrid.Columns.GridColumn colDEFENDIDONOMBRE1;
        private DevExpress.XtraGrid.Columns.GridColumn colDEFENDIDONIF;
        private DevExpress.XtraGrid.Columns.GridColumn colDEFENDIDOTIPODOC;
        private DevExpress.XtraGrid.Columns.GridColumn colESTADOCIVIL;
        private DevExpress.XtraGrid.Columns.GridColumn colCIVILPENAL;
        private DevExpress.XtraGrid.Columns.GridColumn colNIG;
        private DevExpress.XtraGrid.Columns.GridColumn colNUMEROAUTOS;
        private DevExpress.XtraGrid.Columns.GridColumn colAPROBADODENEGADO;
        private DevExpress.XtraGrid.Columns.GridColumn colCAUSADENEGACION;
        private DevExpress.XtraGrid.Columns.GridColumn colFECHAAPRUEBADENIEGA;
        private DevExpress.XtraGrid.Columns.GridColumn colAUTORIZACION;
        private DevExpress.XtraGrid.Columns.GridColumn colSEXO;
        private DevExpress.XtraGrid.Columns.GridColumn colTIPOVIA;
        private DevExpress.XtraGrid.Columns.GridColumn colNOMBREVIA;
        private DevExpress.XtraGrid.Columns.GridColumn colNUMEROCALLE;
        private DevExpress.XtraGrid.Columns.GridColumn colESCALERA;
        private DevExpress.XtraGrid.Columns.GridColumn colPISO;
        private DevExpress.XtraGrid.Columns.GridColumn colPUERTA;
        private DevExpress.XtraGrid.Columns.GridColumn colLETRA;
        private DevExpress.XtraGrid.Columns.GridColumn colOTROS;
        private DevExpress.XtraGrid.Columns.GridColumn colDEFENDIDOCP;
        private DevExpress.XtraGrid.Columns.GridColumn colDEFENDIDOD;
        private DevExpress.XtraGrid.Columns.GridColumn colDEFENDIDOFIJO;
        private DevExpress.XtraGrid.Columns.GridColumn colDEFENDIDOMOVIL;
        private DevExpress.XtraGrid.Columns.GridColumn colDEFENDIDOP;
        private DevExpress.XtraGrid.Columns.GridColumn colDEFENDIDOPROVI;
        private DevExpress.XtraGrid.Columns.GridColumn colDEFENEMAIL;
        private DevExpress.XtraGrid.Columns.GridColumn colMATERIA;
        private DevExpress.XtraGrid.Columns.GridColumn colMENOR;
        private DevExpress.XtraGrid.Columns.GridColumn colNACIONALIDAD;
        private DevExpress.XtraGrid.Columns.GridColumn colPARTIDO;
        private DevExpress.XtraGrid.Columns.GridColumn colPDF;
        private DevExpress.XtraGrid.Columns.GridColumn colPRESTACIONESTIPO;
        private DevExpress.XtraGrid.Columns.GridColumn colPROCEDIMIE;
        private DevExpress.XtraGrid.Columns.GridColumn colPROVINCIAINE;
        private DevExpress.XtraGrid.Columns.GridColumn colREGIMENECONOMICO;
        private DevExpress.XtraGrid.Columns.GridColumn colREGISTRO;
        private DevExpress.XtraGrid.Columns.GridColumn colTIPOPROCEDIMIENTO;
        private DevExpress.XtraGrid.Columns.GridColumn colTRIBUNAL;
        private DevExpress.XtraGrid.Columns.GridColumn colVIOLENCIA;
        private DevExpress.XtraEditors.DateEdit FECHAINTRODUCCIONDateEdit;
        private DevExpress.XtraEditors.PanelControl panelControl5;
        private DevExpress.XtraEditors.TextEdit TxtDni;
        private DevExpress.XtraEditors.TextEdit TxtNom;
        private DevExpress.XtraEditors.TextEdit TxtApe2;
        private DevExpress.XtraEditors.TextEdit txtApe1;
        private DevExpress.XtraEditors.LabelControl labelControl5;
        private DevExpress.XtraEditors.LabelControl labelControl4;
        private DevExpress.XtraEditors.LabelControl labelControl3;
        private DevExpress.XtraEditors.LabelControl labelControl2;
        private DevExpress.XtraEditors.LabelControl labelControl1;
        /// <summary>
        /// Typed datasets and their table adapters supply the lookup editors.
        /// PeticionesNIEInternet_Load fills them before it runs the request query.
        /// </summary>
        private DataSetTEMISA dataSetTEMISA;
        private System.Windows.Forms.BindingSource fTIPOIDENTIFICACIONBindingSource;
        private MelviNex.DataSetTEMISATableAdapters.FTIPOIDENTIFICACIONTableAdapter fTIPOIDENTIFICACIONTableAdapter;
        private DevExpress.XtraEditors.LabelControl labelControl10;
        private DevExpress.XtraEditors.LabelControl labelControl9;
        private DevExpress.XtraEditors.LabelControl labelControl8;
        private DevExpress.XtraEditors.LabelControl labelControl7;
        private DevExpress.XtraEditors.GridLookUpEdit gridLookUpEditTdoc;
        private DevExpress.XtraGrid.Views.Grid.GridView gridLookUpEdit1View;
        private DevExpress.XtraEditors.LabelControl labelControl6;
        private DevExpress.XtraEditors.TextEdit TxtNig;
        private DevExpress.XtraEditors.TextEdit txtNautos;
        private DevExpress.XtraEditors.GridLookUpEdit gridLookUpEditTipoProc;
        private DevExpress.XtraGrid.Views.Grid.GridView gridView8;
        private DevExpress.XtraEditors.GridLookUpEdit gridLookUpEditTribu;
        private DevExpress.XtraGrid.Views.Grid.GridView gridView7;
        private DevExpress.XtraEditors.GridLookUpEdit gridLookUpEditMateria;
        private DevExpress.XtraGrid.Views.Grid.GridView gridView6;
        private DevExpress.XtraEditors.GridLookUpEdit gridLookUpEditPartido;
        private DevExpress.XtraGrid.Views.Grid.GridView gridView5;
        private DevExpress.XtraEditors.LabelControl labelControl26;
        private DevExpress.XtraEditors.LabelControl labelControl25;
        private DevExpress.XtraEditors.LabelControl labelControl24;
        private DevExpress.XtraEditors.LabelControl labelControl23;
        private DevExpress.XtraEditors.LabelControl labelControl22;
        private DevExpress.XtraEditors.TextEdit TxtMovil;
        private DevExpress.XtraEditors.TextEdit txtFijo;
        private DevExpress.XtraEditors.LabelControl labelControl21;
        private DevExpress.XtraEditors.LabelControl labelControl20;
        private DevExpress.XtraEditors.TextEdit TxtOtros;
        private DevExpress.XtraEditors.TextEdit TxtPta;
        private DevExpress.XtraEditors.TextEdit TxtPiso;
        private DevExpress.XtraEditors.TextEdit TxtEscalera;
        private DevExpress.XtraEditors.TextEdit TxtLetra;
        private DevExpress.XtraEditors.TextEdit TxtNcalle;
        private DevExpress.XtraEditors.TextEdit TxtNombreVia;
        private DevExpress.XtraEditors.LabelControl labelControl19;
        private DevExpress.XtraEditors.LabelControl labelControl18;
        private DevExpress.XtraEditors.LabelControl labelControl17;
        private DevExpress.XtraEditors.LabelControl labelControl16;
        private DevExpress.XtraEditors.LabelControl labelControl15;
        private DevExpress.XtraEditors.LabelControl labelControl14;
        private DevExpress.XtraEditors.LabelControl labelControl13;
        private DevExpress.XtraEditors.LabelControl labelControl12;
        private DevExpress.XtraEditors.RadioGroup radioGroupSexo;
        private DevExpress.XtraEditors.GridLookUpEdit gridLookUpEditRegEco;
        private DevExpress.XtraGrid.Views.Grid.GridView gridView3;
        private DevExpress.XtraEditors.GridLookUpEdit gridLookUpEditEstCivil;
        private DevExpress.XtraGrid.Views.Grid.GridView gridView2;
        private DevExpress.XtraEditors.GridLookUpEdit gridLookUpEditNacio;
        private DevExpress.XtraEditors.LabelControl labelControl11;
        private System.Windows.Forms.BindingSource fPAISBindingSource;
        private MelviNex.DataSetTEMISATableAdapters.FPAISTableAdapter fPAISTableAdapter;
        private EXPJGDELEGDataSet eXPJGDELEGDataSet;
        private System.Windows.Forms.BindingSource fREGIMENECOBindingSource;
        private MelviNex.EXPJGDELEGDataSetTableAdapters.FREGIMENECOTableAdapter fREGIMENECOTableAdapter;
        private System.Windows.Forms.BindingSource fTIPOVIABindingSource;
        private MelviNex.DataSetTEMISATableAdapters.FTIPOVIATableAdapter fTIPOVIATableAdapter;
        private DevExpress.XtraEditors.CheckEdit checkEditAuto;
        private DevExpress.XtraEditors.TextEdit TxtCP;
        /// <summary>
        /// Holds the dnideleg constructor argument.
        /// </summary>
        public System.Windows.Forms.Label lblDNIcol;
        /// <summary>
        /// Holds the deleg constructor argument. Load compares it with "9" and otherwise uses it as
        /// the PARTIDO value in the WHERE clause.
        /// </summary>
        public System.Windows.Forms.Label lblDeleg;
        /// <summary>
        /// Viewer whose pdfViewer1 receives the document that cargaPDF downloads.
        /// </summary>
        private Visor visor1;
        private DevExpress.XtraEditors.CheckEdit checkEditMenor;
        private DevExpress.XtraEditors.GridLookUpEdit gridLookUpEditTvia;
        private DataSetProcac dataSetProcac;
        private System.Windows.Forms.BindingSource tblPartidosBindingSource;
        private MelviNex.DataSetProcacTableAdapters.tblPartidosTableAdapter tblPartidosTableAdapter;
        private System.Windows.Forms.BindingSource tblJurisdiccionBindingSource;
        private MelviNex.DataSetProcacTableAdapters.tblJurisdiccionTableAdapter tblJurisdiccionTableAdapter;
        private DataSetCabogados dataSetCabogados;
        private System.Windows.Forms.BindingSource fTRIBUNABindingSource;
        private MelviNex.DataSetCabogadosTableAdapters.FTRIBUNATableAdapter fTRIBUNATableAdapter;
        private CABOGADOS3DataSet cABOGADOS3DataSet;
        private System.Windows.Forms.BindingSource fTIPOPROCEDIMIENTOBindingSource;
        private MelviNex.CABOGADOS3DataSetTableAdapters.FTIPOPROCEDIMIENTOTableAdapter fTIPOPROCEDIMIENTOTableAdapter;
        private MelviNex.DataSetTEMISATableAdapters.FNACIONALIDADTableAdapter fNACIONALIDADTableAdapter;
        private MelviNex.CABOGADOS3DataSetTableAdapters.FPAIS_ISOTableAdapter fPAIS_ISOTableAdapter;
        private System.Windows.Forms.BindingSource fECIVILBindingSource;
        private MelviNex.EXPJGDELEGDataSetTableAdapters.FECIVILTableAdapter fECIVILTableAdapter;
        private MelviNex.DataSetCabogadosTableAdapters.FTIPOVIATableAdapter fTIPOVIATableAdapter1;
        private CAbogadosDataSet cAbogadosDataSet;
        private MelviNex.CAbogadosDataSetTableAdapters.FProcedimientoAbreTableAdapter fProcedimientoAbreTableAdapter;
        private DevExpress.XtraEditors.CheckEdit checkMenoresaut;
        private DevExpress.XtraEditors.TextEdit TextDNIRep;
        private DevExpress.XtraEditors.LabelControl labelControl30;
        private DevExpress.XtraEditors.TextEdit TextNOMRep;
        private DevExpress.XtraEditors.LabelControl labelControl29;
        private DevExpress.XtraEditors.TextEdit TextAperep;
        private DevExpress.XtraEditors.LabelControl labelControl28;
        private DevExpress.XtraEditors.TextEdit TextApe2rep;
        private DevExpress.XtraEditors.LabelControl labelControl27;
        private DevExpress.XtraEditors.TextEdit Ntribuna;
        private DevExpress.XtraEditors.PanelControl panelControl6;
        private DevExpress.XtraEditors.PanelControl panelControl8;
        private DevExpress.XtraEditors.PanelControl panelControl7;
        private DevExpress.XtraEditors.PanelControl panelControl4;
        private DevExpress.XtraEditors.PanelControl panelControl3;

        public Delegaciones ws = new WsDelegacionesCs.Delegaciones();

        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// Copies both arguments into labels right after InitializeComponent, because the labels
        /// must exist before their Text can be set. The Load handler reads lblDeleg later, so the
        /// value of deleg decides which requests the form shows.
        /// </summary>
        public PeticionesNIEInternet(string dnideleg, string deleg)
        {
            InitializeComponent();
            lblDeleg.Text = deleg;
            lblDNIcol.Text = dnideleg;
        }

        /// <summary>
        /// Fills every lookup table first, then queries the pending requests and shows the first
        /// one. The Fill calls sit outside the try block, so a failing adapter throws out of this
        /// handler and the request query never runs.
        /// </summary>
        private void PeticionesNIEInternet_Load(object sender, EventArgs e)
        {
            this.fProcedimientoAbreTableAdapter.Fill(this.cAbogadosDataSet.FProcedimientoAbre);
            this.fTIPOVIATableAdapter1.Fill(this.dataSetCabogados.FTIPOVIA);
            this.fECIVILTableAdapter.Fill(this.eXPJGDELEGDataSet.FECIVIL);
            this.fPAIS_ISOTableAdapter.Fill(this.cABOGADOS3DataSet.FPAIS_ISO);
            this.fNACIONALIDADTableAdapter.Fill(this.dataSetTEMISA.FNACIONALIDAD);
            this.fTIPOPROCEDIMIENTOTableAdapter.Fill(this.cABOGADOS3DataSet.FTIPOPROCEDIMIENTO);
            this.fTRIBUNATableAdapter.Fill(this.dataSetCabogados.FTRIBUNA);
            this.tblJurisdiccionTableAdapter.Fill(this.dataSetProcac.tblJurisdiccion);
            this.tblPartidosTableAdapter.Fill(this.dataSetProcac.tblPartidos);
            this.fTIPOVIATableAdapter.Fill(this.dataSetTEMISA.FTIPOVIA);
            this.fREGIMENECOTableAdapter.Fill(this.eXPJGDELEGDataSet.FREGIMENECO);
            this.fPAISTableAdapter.Fill(this.dataSetTEMISA.FPAIS);
            this.fTIPOIDENTIFICACIONTableAdapter.Fill(this.dataSetTEMISA.FTIPOIDENTIFICACION);

            // The query text depends on the delegation. Delegation "9" matches two PARTIDO codes,
            // while any other delegation matches its own code exactly.
            string query = "";
            if (lblDeleg.Text == "9")
            {
                // Selects the requests with APROBADODENEGADO still null whose PARTIDO is '9' or
                // '9G', ordered by CLAVEUNICA, so the first row has the lowest key. The INNER JOIN
                // to FABOGADO adds the lawyer's NOMBRE and drops requests whose LETRADO1 has no
                // matching FABOGADO.CODIGO.
                query = "SELECT FPETICIONNIESINTERNET.CLAVEUNICA, FPETICIONNIESINTERNET.FECHA, FPETICIONNIESINTERNET.CIVILPENAL, FPETICIONNIESINTERNET.REGISTRO, FPETICIONNIESINTERNET.TRIBUNAL, FPETICIONNIESINTERNET.NIG, FPETICIONNIESINTERNET.PARTIDO, FPETICIONNIESINTERNET.VIOLENCIA, FPETICIONNIESINTERNET.MATERIA, FPETICIONNIESINTERNET.LETRADO1, FPETICIONNIESINTERNET.PROCEDIMIE, FPETICIONNIESINTERNET.SEXO, FPETICIONNIESINTERNET.DEFENDIDOAPE1, FPETICIONNIESINTERNET.DEFENDIDOAPE2, FPETICIONNIESINTERNET.DEFENDIDONOMBRE1, FPETICIONNIESINTERNET.DEFENDIDOD, FPETICIONNIESINTERNET.DEFENDIDOCP, FPETICIONNIESINTERNET.DEFENDIDOP, FPETICIONNIESINTERNET.DEFENDIDOPROVI, FPETICIONNIESINTERNET.DEFENDIDOFIJO, FPETICIONNIESINTERNET.DEFENDIDOMOVIL, FPETICIONNIESINTERNET.DEFENDIDOTIPODOC, FPETICIONNIESINTERNET.DEFENDIDONIF, FPETICIONNIESINTERNET.NACIONALIDAD,  FPETICIONNIESINTERNET.AUTORIZACION, FPETICIONNIESINTERNET.MENOR, FPETICIONNIESINTERNET.PDF, FPETICIONNIESINTERNET.APROBADODENEGADO, FPETICIONNIESINTERNET.FECHAAPRUEBADENIEGA, FPETICIONNIESINTERNET.FASIGNANUMERO, FPETICIONNIESINTERNET.CAUSADENEGACION, FPETICIONNIESINTERNET.NUMEROAUTOS, FPETICIONNIESINTERNET.FASINTENDEFCLAVEUNICA,  FPETICIONNIESINTERNET.NUMEROPROC, FPETICIONNIESINTERNET.DEFENDIDO, FPETICIONNIESINTERNET.PAIS, FPETICIONNIESINTERNET.TIPOPROCEDIMIENTO, FPETICIONNIESINTERNET.ESTADOCIVIL, FPETICIONNIESINTERNET.REGIMENECONOMICO, FPETICIONNIESINTERNET.TIPOVIA, FPETICIONNIESINTERNET.NUMEROCALLE, FPETICIONNIESINTERNET.LETRA, FPETICIONNIESINTERNET.ESCALERA, FPETICIONNIESINTERNET.PISO, FPETICIONNIESINTERNET.PUERTA, FPETICIONNIESINTERNET.OTROS, FPETICIONNIESINTERNET.PROVINCIAINE, FPETICIONNIESINTERNET.MUNICIPIOINE,  FPETICIONNIESINTERNET.EnvioComision, FPETICIONNIESINTERNET.NOMBREVIA,  FPETICIONNIESINTERNET.PRESTACIONESTIPO, FPETICIONNIESINTERNET.DEFENEMAIL, FABOGADO.NOMBRE FROM FPETICIONNIESINTERNET INNER JOIN FABOGADO ON FPETICIONNIESINTERNET.LETRADO1 = FABOGADO.CODIGO where APROBADODENEGADO is null  and  ( FPETICIONNIESINTERNET.PARTIDO='9' or cabogados.dbo.FPETICIONNIESINTERNET.PARTIDO='9G' ) order by CLAVEUNICA ";
            }
            else
            {
                // Inserts the delegation text as a quoted literal after doubling any single quote:
                // a value of O'X becomes 'O''X'. The conditions on pending state, the join and the
                // ordering are the same as in the delegation-9 query.
                query = "SELECT FPETICIONNIESINTERNET.CLAVEUNICA, FPETICIONNIESINTERNET.FECHA, FPETICIONNIESINTERNET.CIVILPENAL, FPETICIONNIESINTERNET.REGISTRO, FPETICIONNIESINTERNET.TRIBUNAL, FPETICIONNIESINTERNET.NIG, FPETICIONNIESINTERNET.PARTIDO, FPETICIONNIESINTERNET.VIOLENCIA, FPETICIONNIESINTERNET.MATERIA, FPETICIONNIESINTERNET.LETRADO1, FPETICIONNIESINTERNET.PROCEDIMIE, FPETICIONNIESINTERNET.SEXO, FPETICIONNIESINTERNET.DEFENDIDOAPE1, FPETICIONNIESINTERNET.DEFENDIDOAPE2, FPETICIONNIESINTERNET.DEFENDIDONOMBRE1, FPETICIONNIESINTERNET.DEFENDIDOD, FPETICIONNIESINTERNET.DEFENDIDOCP, FPETICIONNIESINTERNET.DEFENDIDOP, FPETICIONNIESINTERNET.DEFENDIDOPROVI, FPETICIONNIESINTERNET.DEFENDIDOFIJO, FPETICIONNIESINTERNET.DEFENDIDOMOVIL, FPETICIONNIESINTERNET.DEFENDIDOTIPODOC, FPETICIONNIESINTERNET.DEFENDIDONIF, FPETICIONNIESINTERNET.NACIONALIDAD,  FPETICIONNIESINTERNET.AUTORIZACION, FPETICIONNIESINTERNET.MENOR, FPETICIONNIESINTERNET.PDF, FPETICIONNIESINTERNET.APROBADODENEGADO, FPETICIONNIESINTERNET.FECHAAPRUEBADENIEGA, FPETICIONNIESINTERNET.FASIGNANUMERO, FPETICIONNIESINTERNET.CAUSADENEGACION, FPETICIONNIESINTERNET.NUMEROAUTOS, FPETICIONNIESINTERNET.FASINTENDEFCLAVEUNICA,  FPETICIONNIESINTERNET.NUMEROPROC, FPETICIONNIESINTERNET.DEFENDIDO, FPETICIONNIESINTERNET.PAIS, FPETICIONNIESINTERNET.TIPOPROCEDIMIENTO, FPETICIONNIESINTERNET.ESTADOCIVIL, FPETICIONNIESINTERNET.REGIMENECONOMICO, FPETICIONNIESINTERNET.TIPOVIA, FPETICIONNIESINTERNET.NUMEROCALLE, FPETICIONNIESINTERNET.LETRA, FPETICIONNIESINTERNET.ESCALERA, FPETICIONNIESINTERNET.PISO, FPETICIONNIESINTERNET.PUERTA, FPETICIONNIESINTERNET.OTROS, FPETICIONNIESINTERNET.PROVINCIAINE, FPETICIONNIESINTERNET.MUNICIPIOINE,  FPETICIONNIESINTERNET.EnvioComision, FPETICIONNIESINTERNET.NOMBREVIA,  FPETICIONNIESINTERNET.PRESTACIONESTIPO, FPETICIONNIESINTERNET.DEFENEMAIL, FABOGADO.NOMBRE FROM FPETICIONNIESINTERNET INNER JOIN FABOGADO ON FPETICIONNIESINTERNET.LETRADO1 = FABOGADO.CODIGO where APROBADODENEGADO is null   and  ( FPETICIONNIESINTERNET.PARTIDO='" + lblDeleg.Text.Replace("'", "''") + "') order by CLAVEUNICA ";

            }



            // ConnAbog runs the SQL. Only the DataSet call and the first-row steps sit inside the
            // try, so any exception there, from the database or from a missing row, ends them
            // silently.
            ConnAbog t = new ConnAbog();
            try
            {
                // Rows[0] throws when no request is pending. In that case the grid never gets a
                // data source and the labels keep their designer text, because the binding follows
                // the first-row steps.
                DataSet ds = t.CreateDataSet(query);
                // The PDF column gives the identifier that cargaPDF sends to the web service. The
                // document loads before the grid is bound.
                cargaPDF(ds.Tables[0].Rows[0]["PDF"].ToString());
                lblclave.Text = ds.Tables[0].Rows[0]["CLAVEUNICA"].ToString();
                lblidguardias.Text = ds.Tables[0].Rows[0]["FASINTENDEFCLAVEUNICA"].ToString();
                // Binds the whole result. Only the first row has been shown in the viewer and
                // labels, and nothing in this handler changes them when the user selects another
                // row.
                gridControlWeb.DataSource = ds.Tables[0];
                gridControlWeb.RefreshDataSource();
                // Passes the same first row that gave the PDF and the keys to cargatxt.
                DataRow f = ds.Tables[0].Rows[0];
                cargatxt(f);


            }
            catch (Exception f)
            {
            }

        }

        /// <summary>
        /// Downloads a file through a new Delegaciones client by passing id to bajarfichero, then
        /// opens it in visor1. An empty array skips loading and leaves the viewer's current
        /// document in place. An exception, including the one from reading Length on a null result,
        /// is caught and also leaves the viewer unchanged.
        /// </summary>
        private void cargaPDF(string id)
        {
            try
            {
                Delegaciones wsd = new Delegaciones();
                byte[] bytes = wsd.bajarfichero(id);

                // A zero-length download means there is no document to show, so the viewer is not
                // touched.
                if (bytes.Length != 0)
                {
                    // Wraps the downloaded bytes in a stream because pdfViewer1.LoadDocument is
                    // given a Stream here, not a file path.
                    Stream stream = new MemoryStream(bytes);
                    visor1.pdfViewer1.LoadDocument(stream);
                }

            }
            catch (Exception ex)
            {

            }
        }


        /// <summary>
        /// Runs an UPDATE on CAbogados.dbo.FPETICIONNIESINTERNET for the row keyed by lblclave. The
        /// caller passes the SET clause, ready-made, in cadena. For example, cadena "X=1" with
        /// lblclave "123" gives "... set X=1 Where claveunica=123". The key goes into the SQL
        /// without quotes, so it is compared as the label's raw text.
        /// </summary>
        private void ActualizaBBDD(string cadena)
        {
            // lblclave must hold the key of the request being acted on. It always refers to the
            // first row of the last query that returned rows, not to a row the user selects in the
            // grid.
            String query = "UPDATE CAbogados.dbo.FPETICIONNIESINTERNET set " + cadena + " Where claveunica=" + lblclave.Text;
            ConnAbog t = new ConnAbog();
            t.ExecSql(query);
        }

        /// <summary>
        /// Lists every request whose FECHA falls between the two date editors, approved, denied or
        /// pending, and resets the key labels to the first row found. Unlike Load, it does not
        /// filter by delegation, load a PDF or call cargatxt.
        /// </summary>
        private void BtnHisto_Click(object sender, EventArgs e)
        {
            // Style 112 turns FECHA into a yyyyMMdd string, and the editor values are formatted
            // the same way, so the comparison is by whole day and inclusive at both ends. A FECHA
            // late on the end day still matches because the time part is dropped. An empty editor
            // becomes DateTime.MinValue, which formats as 00010101 and so leaves that side of the
            // range effectively open.
            String query = "SELECT FPETICIONNIESINTERNET.CLAVEUNICA, FPETICIONNIESINTERNET.FECHA, FPETICIONNIESINTERNET.CIVILPENAL, FPETICIONNIESINTERNET.REGISTRO, FPETICIONNIESINTERNET.TRIBUNAL, FPETICIONNIESINTERNET.NIG, FPETICIONNIESINTERNET.PARTIDO, FPETICIONNIESINTERNET.VIOLENCIA, FPETICIONNIESINTERNET.MATERIA, FPETICIONNIESINTERNET.LETRADO1, FPETICIONNIESINTERNET.PROCEDIMIE, FPETICIONNIESINTERNET.SEXO, FPETICIONNIESINTERNET.DEFENDIDOAPE1, FPETICIONNIESINTERNET.DEFENDIDOAPE2, FPETICIONNIESINTERNET.DEFENDIDONOMBRE1, FPETICIONNIESINTERNET.DEFENDIDOD, FPETICIONNIESINTERNET.DEFENDIDOCP, FPETICIONNIESINTERNET.DEFENDIDOP, FPETICIONNIESINTERNET.DEFENDIDOPROVI, FPETICIONNIESINTERNET.DEFENDIDOFIJO, FPETICIONNIESINTERNET.DEFENDIDOMOVIL, FPETICIONNIESINTERNET.DEFENDIDOTIPODOC, FPETICIONNIESINTERNET.DEFENDIDONIF, FPETICIONNIESINTERNET.NACIONALIDAD,  FPETICIONNIESINTERNET.AUTORIZACION, FPETICIONNIESINTERNET.MENOR, FPETICIONNIESINTERNET.PDF, FPETICIONNIESINTERNET.APROBADODENEGADO, FPETICIONNIESINTERNET.FECHAAPRUEBADENIEGA, FPETICIONNIESINTERNET.FASIGNANUMERO, FPETICIONNIESINTERNET.CAUSADENEGACION, FPETICIONNIESINTERNET.NUMEROAUTOS, FPETICIONNIESINTERNET.FASINTENDEFCLAVEUNICA,  FPETICIONNIESINTERNET.NUMEROPROC, FPETICIONNIESINTERNET.DEFENDIDO, FPETICIONNIESINTERNET.PAIS, FPETICIONNIESINTERNET.TIPOPROCEDIMIENTO, FPETICIONNIESINTERNET.ESTADOCIVIL, FPETICIONNIESINTERNET.REGIMENECONOMICO, FPETICIONNIESINTERNET.TIPOVIA, FPETICIONNIESINTERNET.NUMEROCALLE, FPETICIONNIESINTERNET.LETRA, FPETICIONNIESINTERNET.ESCALERA, FPETICIONNIESINTERNET.PISO, FPETICIONNIESINTERNET.PUERTA, FPETICIONNIESINTERNET.OTROS, FPETICIONNIESINTERNET.PROVINCIAINE, FPETICIONNIESINTERNET.MUNICIPIOINE,  FPETICIONNIESINTERNET.EnvioComision, FPETICIONNIESINTERNET.NOMBREVIA,  FPETICIONNIESINTERNET.PRESTACIONESTIPO, FPETICIONNIESINTERNET.DEFENEMAIL, FABOGADO.NOMBRE FROM FPETICIONNIESINTERNET INNER JOIN FABOGADO ON FPETICIONNIESINTERNET.LETRADO1 = FABOGADO.CODIGO where convert(varchar,FECHA,112)  between '" + Convert.ToDateTime(dateEditInit.EditValue).ToString("yyyyMMdd") + "' and '" + Convert.ToDateTime(dateEditFin.EditValue).ToString("yyyyMMdd") + "' order by CLAVEUNICA ";

            ConnAbog t = new ConnAbog();
            // No try block surrounds this call, unlike in Load, so a database error propagates out
            // of the click handler.
            DataSet ds = t.CreateDataSet(query);
            // The labels change only when at least one row comes back. With an empty result they
            // keep the previous request's keys while the grid shows an empty table, so
            // ActualizaBBDD would still target that earlier request.
            if (ds.Tables[0].Rows.Count > 0)
            {
                lblclave.Text = ds.Tables[0].Rows[0]["CLAVEUNICA"].ToString();
                lblidguardias.Text = ds.Tables[0].Rows[0]["FASINTENDEFCLAVEUNICA"].ToString();
            }
            // The result is bound even when it is empty, which clears the grid of the earlier
            // rows.
            gridControlWeb.DataSource = ds.Tables[0];
            gridControlWeb.RefreshDataSource();
        }
    }
}
