/*
 * Holds the form's control fields and the one DataTable shared by its event handlers. The output
 * is split over two grids: gridControlLista shows the quarter's guard rows, and gridRepe shows
 * tabla, which holds each nearby entry found for the same lawyer.
 */
using System.Data;

namespace MelviNex
{
    public partial class FormListasTrimestre
    {
        private DevExpress.XtraEditors.PanelControl panelControl1;
        private DevExpress.XtraEditors.PanelControl panelControl2;
        private DevExpress.XtraEditors.LabelControl labelControl4;
        private DevExpress.XtraEditors.LabelControl labelControl5;
        public DevExpress.XtraEditors.LabelControl lblidpartido;
        public DevExpress.XtraEditors.LabelControl lblcolidcabecera;
        public DevExpress.XtraEditors.LabelControl lblold;
        private DevExpress.XtraEditors.LabelControl labelControl3;
        public DevExpress.XtraEditors.LabelControl lbltmpstricac;
        /// <summary>
        /// Items '1' to '4' give SelectedIndex 0 to 3, and the search maps these to the four
        /// quarters.
        /// </summary>
        private DevExpress.XtraEditors.ComboBoxEdit comboBoxEditMes;
        /// <summary>
        /// The search reads this combo's Text, not its index, and the load handler replaces its
        /// items.
        /// </summary>
        private DevExpress.XtraEditors.ComboBoxEdit comboBoxEditAno;
        private DevExpress.XtraEditors.SimpleButton BtnBuscar;
        public DevExpress.XtraEditors.LabelControl LblDelege;
        public DevExpress.XtraEditors.LabelControl lblDni;
        private DevExpress.XtraEditors.LabelControl labelControl2;
        private DevExpress.XtraEditors.LabelControl labelControl1;
        private DevExpress.XtraEditors.ComboBoxEdit comboPartido;
        private DevExpress.XtraEditors.PanelControl panelControl3;
        private DevExpress.XtraEditors.PanelControl panelControl5;
        private DevExpress.XtraEditors.PanelControl panelControl4;
        private DevExpress.XtraGrid.GridControl gridControlLista;
        private DevExpress.XtraGrid.Views.Grid.GridView gridViewG;
        private DevExpress.XtraGrid.Columns.GridColumn colidGuardias;
        private DevExpress.XtraGrid.Columns.GridColumn colidPartidos;
        private DevExpress.XtraGrid.Columns.GridColumn colstrPartidoCyrobex;
        private DevExpress.XtraGrid.Columns.GridColumn colstrAnoMes;
        private DevExpress.XtraGrid.Columns.GridColumn coldtmFecha;
        private DevExpress.XtraGrid.Columns.GridColumn colidLetrado;
        private DevExpress.XtraGrid.Columns.GridColumn colNOMBRE;
        private DevExpress.XtraGrid.Columns.GridColumn colintSecuencia;
        private DevExpress.XtraGrid.Columns.GridColumn colintLetradoSustituido;
        private DevExpress.XtraGrid.Columns.GridColumn colNOMBRESUSTITUTO;
        private DevExpress.XtraGrid.Columns.GridColumn colintContadorAsistencias;
        private DevExpress.XtraGrid.Columns.GridColumn ColidGuardiasCabecera;
        private DevExpress.XtraEditors.ListBoxControl ListDuplicados;
        private DevExpress.XtraGrid.GridControl gridRepe;
        private DevExpress.XtraGrid.Views.Grid.GridView gridView1;
        /// <summary>
        /// Created empty with the form. FormListasTrimestre_Load adds four string columns, and each
        /// search clears the rows and then adds one row per match.
        /// </summary>
        private DataTable tabla = new DataTable();
    }
}
