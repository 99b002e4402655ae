/*
 * Declares a DevExpress form that holds a grid with many columns, two date editors, three buttons,
 * a panel of text, lookup, check and radio editors, and the typed datasets, binding sources and
 * table adapters that can feed lookup lists. The constructor builds the controls first and then
 * writes its two string arguments into two public labels. Those labels are the form's only
 * per-instance state set here, so code holding the form can read the values back. A web service
 * client is created with each form instance, before the constructor body runs.
 */
using DevExpress.XtraEditors;
using DevExpress.XtraGrid.Columns;
using DevExpress.Utils;
using DevExpress.XtraReports.UI;
using System.Windows.Forms;
using DevExpress.XtraGrid.Views.Layout;
using DevExpress.XtraGrid.Views.Grid.ViewInfo;
using DevExpress.Utils.Menu;
using DevExpress.XtraGrid.Views.Grid;
using MelviNex;

namespace MelviNex
{
    /// <summary>
    /// 
    /// PETICIONES INTERNET
    /// 
    /// </summary>
    public partial class FormPeticionesNIEInternet : DevExpress.XtraEditors.XtraForm
    {
        /// <summary>
        /// Layout containers. The split container and panels only group the controls below and hold
        /// no data.
        /// </summary>
        private DevExpress.XtraEditors.PanelControl panelControl1;
        private DevExpress.XtraEditors.SplitContainerControl splitContainerControl1;
        private System.Windows.Forms.Panel panel6;
        /// <summary>
        /// Public so code outside the form can read the value stored by the constructor; lblDeleg
        /// on the next line is public for the same reason.
        /// </summary>
        public System.Windows.Forms.Label lblDNIcol;
        public System.Windows.Forms.Label lblDeleg;
        /// <summary>
        /// Private, unlike its neighbours, so only code inside this form can reach it.
        /// </summary>
        private System.Windows.Forms.Label lblclave;
        /// <summary>
        /// Public like lblDNIcol and lblDeleg, but the constructor does not set it, so any value
        /// comes from elsewhere.
        /// </summary>
        public System.Windows.Forms.Label lblidguardias;
        /// <summary>
        /// dateEditFin and dateEditInit are two separate DateEdit controls; no rule tying one date
        /// to the other is enforced in this code.
        /// </summary>
        private DevExpress.XtraEditors.DateEdit dateEditFin;
        /// <summary>
        /// Three action buttons; no event handlers are attached to them in the lines shown here.
        /// </summary>
        private DevExpress.XtraEditors.SimpleButton BtnHisto;
        private DevExpress.XtraEditors.SimpleButton BtnDenegar;
        private DevExpress.XtraEditors.SimpleButton BtnAprobar;
        private DevExpress.XtraEditors.DateEdit dateEditInit;
        private DevExpress.XtraEditors.PanelControl panelControl3;
        private DevExpress.XtraEditors.PanelControl panelControl4;
        /// <summary>
        /// The grid control hosts gridViewWeb, which draws the rows. The grid holds the data
        /// source, and the view decides layout, sorting and selection.
        /// </summary>
        private DevExpress.XtraGrid.GridControl gridControlWeb;
        private DevExpress.XtraGrid.Views.Grid.GridView gridViewWeb;
        /// <summary>
        /// Column objects kept as fields so code can address a single column directly, for example
        /// to read a cell by column or change its visibility, without looking it up by field name.
        /// </summary>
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
        private DevExpress.XtraEditors.PanelControl panelControl5;
        /// <summary>
        /// Data-entry editors follow. TextEdit holds free text, CheckEdit holds a boolean,
        /// RadioGroup holds one choice from a fixed set, and each GridLookUpEdit shows a drop-down
        /// grid and stores the key of the row picked.
        /// </summary>
        private DevExpress.XtraEditors.CheckEdit checkMenoresaut;
        private DevExpress.XtraEditors.TextEdit TextDNIRep;
        private DevExpress.XtraEditors.LabelControl labelControl30;
        private DevExpress.XtraEditors.TextEdit TextNOMRep;
        private DevExpress.XtraEditors.LabelControl labelControl29;
        private DevExpress.XtraEditors.TextEdit TextAperep;
        private DevExpress.XtraEditors.LabelControl labelControl28;
        private DevExpress.XtraEditors.TextEdit TextApe2rep;
        private DevExpress.XtraEditors.LabelControl labelControl27;
        private DevExpress.XtraEditors.GridLookUpEdit gridLookUpEditTvia;
        private DevExpress.XtraEditors.CheckEdit checkEditMenor;
        private DevExpress.XtraEditors.CheckEdit checkEditAuto;
        private DevExpress.XtraEditors.TextEdit TxtCP;
        private DevExpress.XtraEditors.TextEdit TxtNig;
        private DevExpress.XtraEditors.TextEdit txtNautos;
        private DevExpress.XtraEditors.GridLookUpEdit gridLookUpEditTipoProc;
        /// <summary>
        /// GridView fields declared next to lookup editors. A GridLookUpEdit draws its drop-down
        /// through a GridView, though the pairing of a given view with a given editor is not set in
        /// this code.
        /// </summary>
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
        private DevExpress.XtraEditors.LabelControl labelControl10;
        private DevExpress.XtraEditors.LabelControl labelControl9;
        private DevExpress.XtraEditors.LabelControl labelControl8;
        private DevExpress.XtraEditors.LabelControl labelControl7;
        private DevExpress.XtraEditors.GridLookUpEdit gridLookUpEditTdoc;
        private DevExpress.XtraGrid.Views.Grid.GridView gridLookUpEdit1View;
        private DevExpress.XtraEditors.LabelControl labelControl6;
        private DevExpress.XtraEditors.TextEdit TxtDni;
        private DevExpress.XtraEditors.TextEdit TxtNom;
        private DevExpress.XtraEditors.TextEdit TxtApe2;
        private DevExpress.XtraEditors.TextEdit txtApe1;
        private DevExpress.XtraEditors.LabelControl labelControl5;
        private DevExpress.XtraEditors.LabelControl labelControl4;
        private DevExpress.XtraEditors.LabelControl labelControl3;
        private DevExpress.XtraEditors.LabelControl labelControl2;
        private DevExpress.XtraEditors.LabelControl labelControl1;
        private DevExpress.XtraEditors.TextEdit Ntribuna;
        private DevExpress.XtraEditors.PanelControl panelControl2;
        private Visor visor1;
        /// <summary>
        /// Typed DataSet instances and the BindingSource fields that expose their tables. A
        /// BindingSource sits between a table and the controls bound to it, so changing its filter
        /// or position updates every bound control.
        /// </summary>
        private DataSetTEMISA dataSetTEMISA;
        private System.Windows.Forms.BindingSource fTIPOVIABindingSource;
        private DataSetCabogados dataSetCabogados;
        private System.Windows.Forms.BindingSource fTIPOPROCEDIMIENTOBindingSource;
        private CAbogadosDataSet cAbogadosDataSet;
        private System.Windows.Forms.BindingSource fTRIBUNABindingSource;
        private System.Windows.Forms.BindingSource tblJurisdiccionBindingSource;
        private DataSetProcac dataSetProcac;
        private System.Windows.Forms.BindingSource tblPartidosBindingSource;
        private System.Windows.Forms.BindingSource fREGIMENECOBindingSource;
        private EXPJGDELEGDataSet eXPJGDELEGDataSet;
        private System.Windows.Forms.BindingSource fECIVILBindingSource;
        private System.Windows.Forms.BindingSource fPAISBindingSource;
        private CABOGADOS3DataSet cABOGADOS3DataSet;
        private System.Windows.Forms.BindingSource fTIPOIDENTIFICACIONBindingSource;
        /// <summary>
        /// Table adapters for those typed datasets. A typed TableAdapter's Fill method loads rows
        /// from the database into the matching DataTable. The constructor shown makes no Fill call,
        /// so any data arrives through other calls.
        /// </summary>
        private MelviNex.DataSetTEMISATableAdapters.FTIPOIDENTIFICACIONTableAdapter fTIPOIDENTIFICACIONTableAdapter;
        private MelviNex.DataSetTEMISATableAdapters.FPAISTableAdapter fPAISTableAdapter;
        private MelviNex.EXPJGDELEGDataSetTableAdapters.FREGIMENECOTableAdapter fREGIMENECOTableAdapter;
        private MelviNex.DataSetTEMISATableAdapters.FTIPOVIATableAdapter fTIPOVIATableAdapter;
        private MelviNex.DataSetProcacTableAdapters.tblPartidosTableAdapter tblPartidosTableAdapter;
        private MelviNex.DataSetProcacTableAdapters.tblJurisdiccionTableAdapter tblJurisdiccionTableAdapter;
        private MelviNex.DataSetCabogadosTableAdapters.FTRIBUNATableAdapter fTRIBUNATableAdapter;
        private MelviNex.CABOGADOS3DataSetTableAdapters.FTIPOPROCEDIMIENTOTableAdapter fTIPOPROCEDIMIENTOTableAdapter;
        private MelviNex.DataSetTEMISATableAdapters.FNACIONALIDADTableAdapter fNACIONALIDADTableAdapter;
        private MelviNex.CABOGADOS3DataSetTableAdapters.FPAIS_ISOTableAdapter fPAIS_ISOTableAdapter;
        private MelviNex.EXPJGDELEGDataSetTableAdapters.FECIVILTableAdapter fECIVILTableAdapter;
        private MelviNex.DataSetCabogadosTableAdapters.FTIPOVIATableAdapter fTIPOVIATableAdapter1;
        private MelviNex.CAbogadosDataSetTableAdapters.FProcedimientoAbreTableAdapter fProcedimientoAbreTableAdapter;
        private System.Windows.Forms.BindingSource fMATERIABindingSource;
        private MelviNex.DataSetCabogadosTableAdapters.FMATERIATableAdapter fMATERIATableAdapter;
        private Visor visor2;
        /// <summary>
        /// A repository item defines an editor that a grid column can use for in-place cell
        /// editing. The GridView field on the next line is a drop-down view declared alongside it.
        /// </summary>
        private DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit repositoryItemGridLookUpEdit1;
        private DevExpress.XtraGrid.Views.Grid.GridView repositoryItemGridLookUpEdit1View;
        /// <summary>
        /// Holds designer-created components so they can be disposed together with the form. It
        /// stays null until something assigns a container.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// Field initializers run before the constructor body, so a new Delegaciones client exists
        /// before InitializeComponent builds any control. Each form instance gets its own client,
        /// and the field is public so other code can use or reconfigure it.
        /// </summary>
        public MelviNex.WsDelegacionesCs.Delegaciones ws = new MelviNex.WsDelegacionesCs.Delegaciones();

        public FormPeticionesNIEInternet(string dnideleg, string deleg)
        {
            // This must come first. Until InitializeComponent creates them, lblDeleg and lblDNIcol
            // are null, and writing their Text would throw a NullReferenceException.
            InitializeComponent();
            // The arguments are kept only as label text and not in separate fields. Anything that
            // needs them later must read lblDeleg.Text and lblDNIcol.Text, and changing either
            // label changes that stored value.
            lblDeleg.Text = deleg;
            lblDNIcol.Text = dnideleg;
        }

       
    }
}
