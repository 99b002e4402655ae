/*
 * Loads one lawyer's record by its numeric code into a read-only form and shows it across three
 * tabs: record data, guard-list entries and up to 100 assignments. A code reaches carga in one of
 * two ways: the search box with BtnBuscarNUM, or one of the two search buttons, which open a modal
 * dialog and then turn the public clave field into a code with a CLAVEUNICA query. carga fetches
 * the photo from the web service, clears the Datos tab, reads the FABOGADO row and then fills the
 * two grids. Almost every failure is caught and dropped, so a bad lookup shows a blank or partly
 * filled form, never an error.
 */
using System;
using System.Data;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using DevExpress.XtraEditors;

namespace MelviNex
{
    public class FormColegiadosBusca : DevExpress.XtraEditors.XtraForm
    {
        /// <summary>
        /// Key that both search buttons read right after ShowDialog returns and match against
        /// CLAVEUNICA, so it must be set before the dialog closes; left untouched it is 0.
        /// </summary>
        public int clave;

        private DevExpress.XtraEditors.PanelControl panelControlFondo;
        internal DevExpress.XtraEditors.PanelControl panelControlbusca;
        private System.Windows.Forms.Label label1;
        private System.Windows.Forms.Label label2;
        internal DevExpress.XtraEditors.LabelControl labelControl6;
        internal DevExpress.XtraEditors.LabelControl labelControl29;
        internal DevExpress.XtraEditors.LabelControl lblclaveu;
        public DevExpress.XtraEditors.LabelControl lbldeleg;
        internal DevExpress.XtraEditors.SimpleButton BtnNIE;
        internal DevExpress.XtraEditors.SimpleButton BtnNombre;
        public DevExpress.XtraEditors.LabelControl lbldniper;
        internal DevExpress.XtraEditors.SimpleButton BtnBuscarNUM;
        internal DevExpress.XtraEditors.TextEdit TextBusCol;
        internal DevExpress.XtraEditors.LabelControl LabelControl1;
        private DevExpress.XtraEditors.PanelControl panelControlFicha;
        private DevExpress.XtraTab.XtraTabControl xtraTabControl1;
        private DevExpress.XtraTab.XtraTabPage xtraTabPageDatos;
        private DevExpress.XtraEditors.GroupControl groupControlDatos;
        private DevExpress.XtraEditors.TextEdit textEditNomComp;
        private DevExpress.XtraEditors.CheckEdit checkEditRes;
        private DevExpress.XtraEditors.CheckEdit checkEditejer;
        private DevExpress.XtraEditors.TextEdit textEditNom;
        private DevExpress.XtraEditors.TextEdit textEditApe2;
        private DevExpress.XtraEditors.TextEdit textEditApe1;
        private DevExpress.XtraEditors.TextEdit textEditNcoleg;
        private DevExpress.XtraEditors.LabelControl labelControl5;
        private DevExpress.XtraEditors.LabelControl labelControl4;
        private DevExpress.XtraEditors.LabelControl labelControl3;
        private DevExpress.XtraEditors.LabelControl labelControl2;
        private DevExpress.XtraTab.XtraTabPage xtraTabPageTurno;
        private DevExpress.XtraTab.XtraTabPage xtraTabPageListas;
        private DevExpress.XtraEditors.GroupControl groupControlBufete;
        private DevExpress.XtraEditors.LabelControl labelControl14;
        private DevExpress.XtraEditors.LabelControl labelControl13;
        private DevExpress.XtraEditors.LabelControl labelControl12;
        private DevExpress.XtraEditors.LabelControl labelControl11;
        private DevExpress.XtraEditors.TextEdit textEditDirecc;
        private DevExpress.XtraEditors.TextEdit textEditLetra;
        private DevExpress.XtraEditors.TextEdit textEditNvia;
        private DevExpress.XtraEditors.TextEdit textEditNombrevia;
        private DevExpress.XtraEditors.TextEdit textEdittipovia;
        private DevExpress.XtraEditors.LabelControl labelControl7;
        private DevExpress.XtraEditors.LabelControl labelControl8;
        private DevExpress.XtraEditors.LabelControl labelControl9;
        private DevExpress.XtraEditors.LabelControl labelControl10;
        private System.Windows.Forms.PictureBox pictureBox1;
        private DevExpress.XtraEditors.TextEdit textEditOtros;
        private DevExpress.XtraEditors.TextEdit textEditPta;
        private DevExpress.XtraEditors.TextEdit textEditPiso;
        private DevExpress.XtraEditors.TextEdit textEditEsc;
        private DevExpress.XtraEditors.TextEdit textEditLocalidad;
        private DevExpress.XtraEditors.TextEdit textEditCP;
        private DevExpress.XtraEditors.LabelControl labelControl16;
        private DevExpress.XtraEditors.LabelControl labelControl15;
        private DevExpress.XtraEditors.LabelControl labelControl21;
        private DevExpress.XtraEditors.LabelControl labelControl20;
        private DevExpress.XtraEditors.LabelControl labelControl19;
        private DevExpress.XtraEditors.LabelControl labelControl18;
        private DevExpress.XtraEditors.LabelControl labelControl17;
        private DevExpress.XtraEditors.TextEdit textEditEmail;
        private DevExpress.XtraEditors.TextEdit textEditFax;
        private DevExpress.XtraEditors.TextEdit textEditMovilb;
        private DevExpress.XtraEditors.TextEdit textEditTel2;
        private DevExpress.XtraEditors.TextEdit textEditTel1;
        private DevExpress.XtraEditors.TextEdit textEditMine;
        private DevExpress.XtraEditors.TextEdit textEditPINE;
        private DevExpress.XtraEditors.LabelControl labelControl22;
        private DevExpress.XtraEditors.LabelControl labelControl23;
        private DevExpress.XtraEditors.GroupControl groupControl1;
        private DevExpress.XtraEditors.TextEdit textEdit1;
        private DevExpress.XtraEditors.TextEdit textEdit2;
        private DevExpress.XtraEditors.LabelControl labelControl24;
        private DevExpress.XtraEditors.LabelControl labelControl25;
        private DevExpress.XtraEditors.TextEdit textEditMovilP;
        private DevExpress.XtraEditors.LabelControl labelControl28;
        private DevExpress.XtraEditors.LabelControl labelControlBAJA;
        private DevExpress.XtraEditors.TextEdit textEditTelP2;
        private DevExpress.XtraEditors.TextEdit textEditTelP;
        private DevExpress.XtraEditors.TextEdit textEditDirePart;
        private DevExpress.XtraEditors.LabelControl labelControl38;
        private DevExpress.XtraEditors.LabelControl labelControl39;
        private DevExpress.XtraEditors.LabelControl labelControl40;
        private DevExpress.XtraEditors.TextEdit textEditEmailP;
        private DevExpress.XtraEditors.LabelControl labelControl32;
        private DevExpress.XtraEditors.TextEdit textEditLocalidadP;
        private DevExpress.XtraEditors.TextEdit textEditCPP;
        private DevExpress.XtraEditors.LabelControl labelControl31;
        private DevExpress.XtraEditors.LabelControl labelControl33;
        private DevExpress.XtraEditors.CheckEdit checkEditBAJA;
        private DevExpress.XtraGrid.GridControl gridControlTurno;
        private DevExpress.XtraGrid.Views.Grid.GridView gridViewTurno;
        private DevExpress.XtraGrid.GridControl gridControlListas;
        private DevExpress.XtraGrid.Views.Grid.GridView gridViewListas;
        private System.ComponentModel.IContainer components = null;

        public FormColegiadosBusca()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Empty, so the form opens with every field blank until the first search.
        /// </summary>
        private void FormColegiadosBusca_Load(object sender, EventArgs e)
        {
        }

        /// <summary>
        /// Passes the raw text unchanged; carga does the parsing and quietly ignores input that is
        /// not a number.
        /// </summary>
        private void BtnBuscarNUM_Click(object sender, EventArgs e)
        {
            carga(TextBusCol.Text);
        }

        /// <summary>
        /// A DBNull value becomes "" through ToString. Any exception, such as a column missing from
        /// the row, is dropped and leaves the control as it was, which for Datos fields is the
        /// empty text set by carga's clearing loop.
        /// </summary>
        private static void AsignaCampo(Control control, DataRow fila, string columna)
        {
            try
            {
                control.Text = fila[columna].ToString();
            }
            catch (Exception)
            {
            }
        }

        /// <summary>
        /// A call with no argument still requests the photo for "0", then stops because 0 fails the
        /// codigo &gt; 1 test. Each call creates its own connection object and service proxy.
        /// </summary>
        private void carga(string numero = "0")
        {
            ConnAbog conexion = new ConnAbog();
            WsDelegacionesCs.Delegaciones servicio = new WsDelegacionesCs.Delegaciones();
            // The photo is requested before the number is parsed, so a non-numeric entry still
            // triggers a service call. A reply of four bytes or fewer, one that is not an image or
            // a failed call shows no photo, and the rest of the lookup still runs.
            pictureBox1.Image = null;
            try
            {
                byte[] foto = servicio.CargaFoto(numero);
                if (foto.Length > 4)
                {
                    // The stream stays open because Image.FromStream needs it for as long as the
                    // image is in use.
                    MemoryStream flujo = new MemoryStream(foto);
                    pictureBox1.Image = Image.FromStream(flujo);
                }
            }
            catch (Exception)
            {
            }
            try
            {
                // int.Parse throws on empty, non-numeric or out-of-range text, for example "12a",
                // and control jumps to the final catch before anything is cleared. The previous
                // record then stays on screen, but without its photo.
                int codigo = int.Parse(numero);
                // Codes 0, 1 and negatives skip the whole lookup, and like unparsable input they
                // leave the previous record's fields and grids in place.
                if (codigo > 1)
                {
                    textEditNcoleg.Text = numero;
                    // Goes exactly two levels deep, from tab page to group box to control, so a
                    // TextEdit nested any deeper would keep old text. The number field is set
                    // first and skipped here. The check boxes and the photo are not TextEdits and
                    // are reset on their own. textEdit1 and textEdit2 are cleared here, but
                    // nothing below fills them.
                    foreach (Control grupo in xtraTabPageDatos.Controls) foreach (Control control in grupo.Controls)
                    {
                        if (control is TextEdit && control != textEditNcoleg)
                        {
                            control.Text = "";
                        }
                    }
                    // Resets flags and grids before the query so that a lookup that fails or finds
                    // no row shows none of the previous lawyer's status or lists.
                    checkEditBAJA.Checked = false;
                    checkEditejer.Checked = false;
                    checkEditRes.Checked = false;
                    labelControlBAJA.Visible = false;
                    gridControlListas.DataSource = null;
                    gridControlTurno.DataSource = null;

                    // The code is an int, so only digits reach the WHERE clause. Both town lookups
                    // are LEFT JOINs, so a missing match just leaves the town null.
                    string sql = "SELECT        FABOGADO.CODIGO, FABOGADO.NOMBRE, FABOGADO.DOMICILIO, FABOGADO.CPOSTAL, FABOGADO.POBLACION, FABOGADO.TELEFONO, FABOGADO.TELEFONO2, FABOGADO.BUFETE, FABOGADO.POBLACIONB,  FABOGADO.TELEFONOBU, FABOGADO.TELEFONOBU2, FABOGADO.MOVILBU, FABOGADO.FAXBUFETE, FABOGADO.EJERCIENTE, FABOGADO.MOTIVOBAJA, FABOGADO.SEXO, FABOGADO.ESTADOCIVI,  FABOGADO.RESIDENTE, FABOGADO.EMAIL, FABOGADO.FOTO, FABOGADO.NOMBRE1, FABOGADO.APE1, FABOGADO.APE2, FABOGADO.TELEFONOMOVIL, FABOGADO.EmailBufete, FABOGADO.TIPOVIA,  FABOGADO.NUMEROCALLE, FABOGADO.LETRA, FABOGADO.ESCALERA, FABOGADO.PISO, FABOGADO.PUERTA, FABOGADO.OTROS, FABOGADO.PROVINCIAINE, FABOGADO.MUNICIPIOINE,  FABOGADO.BUFETEVIA,  FMPPOB.POB_DES AS POBDIRECC, FMPPOBUFETE.POB_DES AS POBBUFETE FROM FABOGADO LEFT JOIN FMPPOB ON FABOGADO.CPOSTAL = FMPPOB.POB_COD LEFT JOIN FMPPOB AS FMPPOBUFETE ON FABOGADO.POBLACIONB = FMPPOBUFETE.POB_COD WHERE CODIGO = " + codigo;
                    DataSet datos = conexion.CreateDataSet(sql);
                    // With no matching row, the fields and the two grids cleared above stay empty.
                    if (datos.Tables[0].Rows.Count > 0)
                    {
                        // CODIGO is matched by equality and only the first returned row is shown.
                        DataRow fila = datos.Tables[0].Rows[0];
                        textEditNcoleg.Text = numero;
                        AsignaCampo(textEditApe1, fila, "APE1");
                        AsignaCampo(textEditApe2, fila, "APE2");
                        AsignaCampo(textEditNom, fila, "NOMBRE1");
                        AsignaCampo(textEditNomComp, fila, "NOMBRE");
                        AsignaCampo(textEdittipovia, fila, "TIPOVIA");
                        AsignaCampo(textEditNombrevia, fila, "BUFETEVIA");
                        AsignaCampo(textEditNvia, fila, "NUMEROCALLE");
                        AsignaCampo(textEditLetra, fila, "LETRA");
                        AsignaCampo(textEditEsc, fila, "ESCALERA");
                        AsignaCampo(textEditPiso, fila, "PISO");
                        AsignaCampo(textEditPta, fila, "PUERTA");
                        AsignaCampo(textEditOtros, fila, "OTROS");
                        // The office block comes from the BUFETE* columns. Its postal code is
                        // POBLACIONB, and its town is POBBUFETE, which the second LEFT JOIN
                        // resolves from that same code.
                        AsignaCampo(textEditDirecc, fila, "BUFETE");
                        AsignaCampo(textEditCP, fila, "POBLACIONB");
                        AsignaCampo(textEditLocalidad, fila, "POBBUFETE");
                        AsignaCampo(textEditTel1, fila, "TELEFONOBU");
                        AsignaCampo(textEditTel2, fila, "TELEFONOBU2");
                        AsignaCampo(textEditFax, fila, "FAXBUFETE");
                        AsignaCampo(textEditMovilb, fila, "MOVILBU");
                        AsignaCampo(textEditDirePart, fila, "DOMICILIO");
                        AsignaCampo(textEditEmail, fila, "EmailBufete");
                        AsignaCampo(textEditPINE, fila, "PROVINCIAINE");
                        AsignaCampo(textEditMine, fila, "MUNICIPIOINE");
                        try
                        {
                            // Only an exact "S" counts as practising; "s", " S" or a null value,
                            // which becomes "", all take the else branch.
                            if (fila["EJERCIENTE"].ToString() == "S")
                            {
                                checkEditejer.Checked = true;
                                labelControlBAJA.Visible = false;
                            }
                            else
                            {
                                checkEditejer.Checked = false;
                                labelControlBAJA.ForeColor = Color.Blue;
                                labelControlBAJA.Text = "NO EJERCIENTE";
                                // Refresh forces an immediate repaint of the label with its new
                                // text and colour.
                                labelControlBAJA.Refresh();
                                labelControlBAJA.Visible = true;
                            }
                        }
                        catch (Exception)
                        {
                        }
                        try
                        {
                            // Same exact-"S" rule as EJERCIENTE; any other value, null included,
                            // leaves the box unchecked.
                            checkEditRes.Checked = fila["RESIDENTE"].ToString() == "S";
                        }
                        catch (Exception)
                        {
                        }
                        // The personal block pairs CPOSTAL with POBDIRECC, the town that the first
                        // LEFT JOIN resolved from CPOSTAL, so code and town always come from the
                        // same column.
                        AsignaCampo(textEditCPP, fila, "CPOSTAL");
                        AsignaCampo(textEditLocalidadP, fila, "POBDIRECC");
                        AsignaCampo(textEditTelP, fila, "TELEFONO");
                        AsignaCampo(textEditTelP2, fila, "TELEFONO2");
                        AsignaCampo(textEditMovilP, fila, "TELEFONOMOVIL");
                        AsignaCampo(textEditEmailP, fila, "EMAIL");
                        try
                        {
                            // Any non-empty MOTIVOBAJA, even whitespace, marks the record as
                            // withdrawn. This block runs after the EJERCIENTE check and sets the
                            // label's final text, colour and visibility in both branches. For
                            // example, EJERCIENTE "N" with MOTIVOBAJA "X" ends with the red
                            // "LETRADO DE BAJA" text.
                            if (fila["MOTIVOBAJA"].ToString().Length > 0)
                            {
                                checkEditBAJA.Checked = true;
                                checkEditBAJA.ForeColor = Color.Red;
                                labelControlBAJA.ForeColor = Color.Red;
                                labelControlBAJA.Text = "LETRADO DE BAJA";
                                labelControlBAJA.Refresh();
                                labelControlBAJA.Visible = true;
                            }
                            else
                            {
                                checkEditBAJA.Checked = false;
                                checkEditBAJA.ForeColor = Color.Black;
                                labelControlBAJA.Visible = false;
                            }
                        }
                        catch (Exception)
                        {
                        }

                        foreach (Control control in xtraTabPageDatos.Controls)
                        {
                            if (control is TextEdit)
                            {
                                control.ResetText();
                            }
                        }

                        // All joins are INNER, so a guard row whose partido has no matching
                        // tblPartidos or tblTurnoEspecializado row is left out. Style 103 formats
                        // the start date as dd/mm/yyyy.
                        string sqlListas = "SELECT tblGuardiasLetrados.strPartidoCyrobex,  tblPartidosCyrobex.strNombre,tblGuardiasLetrados.intSecuencia, tblGuardiasLetrados.strTelefono,  tblGuardiasLetrados.strMovil, tblGuardiasLetrados.blnAgosto, tblGuardiasLetrados.intContAsistencias, tblGuardiasLetrados.intContRechazadasTelefono,  tblGuardiasLetrados.intContRechazadas, convert(varchar, tblGuardiasLetrados.dtmFechaAlta, 103) as FechaAlta, tblTurnoEspecializado.strDescripcion,  tblPartidos.strPartidos, tblPartidos.strNombre AS NombrePartrido FROM PROCAC.dbo.tblPartidosCyrobex INNER JOIN PROCAC.dbo.tblPartidos ON tblPartidosCyrobex.idPartidos  = tblPartidos.idPartidos INNER JOIN PROCAC.dbo.tblGuardiasLetrados ON tblPartidosCyrobex.strPartidoCyrobex = tblGuardiasLetrados.strPartidoCyrobex INNER JOIN PROCAC.dbo.tblTurnoEspecializado ON tblPartidosCyrobex.idTurnoEspecializado = tblTurnoEspecializado.idTurnoEspecializado WHERE(tblGuardiasLetrados.idLetrado = " + codigo + ")";
                        DataSet listas = conexion.CreateDataSet(sqlListas);
                        gridControlListas.DataSource = listas.Tables[0];

                        // Returns only the 100 highest NUMERO values for this lawyer, newest
                        // first. Dates come back as dd/mm/yyyy text, so sorting that column in the
                        // grid orders them as strings.
                        string sqlTurno = "SELECT top 100 NUMERO,convert(varchar,[FECHA],103) as Fecha,[REGISTRO] as NIE,[PARTIDO],[MATERIA],[TRIBUNAL],[NUMEROPROC],[LETRADO1],[CODIGOPROC],[PROCEDIMIE], DEFENDIDO,[DEFENDIDOD],[DEFENDIDOCP],[DEFENDIDOP],[CIVILPENAL],[VIOLENCIA],[OBSERVA],[SITUACION],[FECHASITUACION],[FECHADESIGNA],[FECHAEXPORTAJUNTA],[ARCHIVADO], [FECHAIMPORTACIONJUNTA],[APROBADO],[RESOLUCION],[FECHARESOLUCION],[LISTADO],[DEFENDIDONIF],[DEFENDIDOFIJO],[DEFENDIDOMOVIL],[PAIS],[NLISTADO],[RENUNCIAHONORARIOS], [TIPOPROCEDIMIENTO],[NUMEROAUTOS],[MENOR],[SEXO],[DEFENDIDOTIPODOC],[DEFENDIDOAUTORIZACION],[DEFENDIDOPROVI],[NIG],[DEFENEMAIL],[TIPOENVIO] FROM [BRADETOR3].[dbo].[FASIGNA] where LETRADO1 = " + codigo + " order by NUMERO desc";
                        DataSet turno = conexion.CreateDataSet(sqlTurno);
                        gridControlTurno.DataSource = turno.Tables[0];
                    }
                }
            }
            catch (Exception)
            {
            }
        }

        private void BtnNIE_Click(object sender, EventArgs e)
        {
            // The dialog is modal and owned by this form, so the code below runs only after it
            // closes.
            BusquedaColegiado busqueda = new BusquedaColegiado();
            AddOwnedForm(busqueda);
            busqueda.ShowDialog();
            ConnAbog conexion = new ConnAbog();
            // No row for the key leaves the form unchanged. Otherwise the found CODIGO goes
            // through carga, which repeats the photo request and the full lookup.
            string sql = "Select CODIGO from Bradetor.dbo.FABOGADO where CLAVEUNICA=" + clave;
            DataSet datos = conexion.CreateDataSet(sql);
            if (datos.Tables[0].Rows.Count > 0)
            {
                carga(datos.Tables[0].Rows[0]["CODIGO"].ToString());
            }
        }

        /// <summary>
        /// Same steps as BtnNIE_Click, using the same dialog and the same CLAVEUNICA query.
        /// </summary>
        private void BtnNombre_Click(object sender, EventArgs e)
        {
            BusquedaColegiado busqueda = new BusquedaColegiado();
            AddOwnedForm(busqueda);
            busqueda.ShowDialog();
            ConnAbog conexion = new ConnAbog();
            string sql = "Select CODIGO from Bradetor.dbo.FABOGADO where CLAVEUNICA=" + clave;
            DataSet datos = conexion.CreateDataSet(sql);
            if (datos.Tables[0].Rows.Count > 0)
            {
                carga(datos.Tables[0].Rows[0]["CODIGO"].ToString());
            }
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && components != null)
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Builds the control tree: a background panel fills the form, with the search strip docked
        /// at the top and the record panel filling the rest as three tabs. The Datos tab stacks
        /// three top-docked groups: Datos at 0, the office group at 177 and the personal group at
        /// 455. carga's clearing loop relies on every TextEdit being a direct child of one of these
        /// groups. Click handlers are wired only for the three search buttons, plus the empty Load
        /// handler.
        /// </summary>
        private void InitializeComponent()
        {
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(FormColegiadosBusca));
            this.panelControlFondo = new DevExpress.XtraEditors.PanelControl();
            this.panelControlFicha = new DevExpress.XtraEditors.PanelControl();
            this.xtraTabControl1 = new DevExpress.XtraTab.XtraTabControl();
            this.xtraTabPageDatos = new DevExpress.XtraTab.XtraTabPage();
            this.groupControl1 = new DevExpress.XtraEditors.GroupControl();
            this.checkEditBAJA = new DevExpress.XtraEditors.CheckEdit();
            this.textEditLocalidadP = new DevExpress.XtraEditors.TextEdit();
            this.textEditCPP = new DevExpress.XtraEditors.TextEdit();
            this.labelControl31 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl33 = new DevExpress.XtraEditors.LabelControl();
            this.textEditEmailP = new DevExpress.XtraEditors.TextEdit();
            this.labelControl32 = new DevExpress.XtraEditors.LabelControl();
            this.textEdit1 = new DevExpress.XtraEditors.TextEdit();
            this.textEdit2 = new DevExpress.XtraEditors.TextEdit();
            this.labelControl24 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl25 = new DevExpress.XtraEditors.LabelControl();
            this.textEditMovilP = new DevExpress.XtraEditors.TextEdit();
            this.labelControl28 = new DevExpress.XtraEditors.LabelControl();
            this.textEditTelP2 = new DevExpress.XtraEditors.TextEdit();
            this.textEditTelP = new DevExpress.XtraEditors.TextEdit();
            this.textEditDirePart = new DevExpress.XtraEditors.TextEdit();
            this.labelControl38 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl39 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl40 = new DevExpress.XtraEditors.LabelControl();
            this.groupControlBufete = new DevExpress.XtraEditors.GroupControl();
            this.textEditMine = new DevExpress.XtraEditors.TextEdit();
            this.textEditPINE = new DevExpress.XtraEditors.TextEdit();
            this.labelControl22 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl23 = new DevExpress.XtraEditors.LabelControl();
            this.textEditEmail = new DevExpress.XtraEditors.TextEdit();
            this.textEditFax = new DevExpress.XtraEditors.TextEdit();
            this.textEditMovilb = new DevExpress.XtraEditors.TextEdit();
            this.textEditTel2 = new DevExpress.XtraEditors.TextEdit();
            this.textEditTel1 = new DevExpress.XtraEditors.TextEdit();
            this.labelControl21 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl20 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl19 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl18 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl17 = new DevExpress.XtraEditors.LabelControl();
            this.textEditLocalidad = new DevExpress.XtraEditors.TextEdit();
            this.textEditCP = new DevExpress.XtraEditors.TextEdit();
            this.labelControl16 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl15 = new DevExpress.XtraEditors.LabelControl();
            this.textEditOtros = new DevExpress.XtraEditors.TextEdit();
            this.textEditPta = new DevExpress.XtraEditors.TextEdit();
            this.textEditPiso = new DevExpress.XtraEditors.TextEdit();
            this.textEditEsc = new DevExpress.XtraEditors.TextEdit();
            this.labelControl14 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl13 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl12 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl11 = new DevExpress.XtraEditors.LabelControl();
            this.textEditDirecc = new DevExpress.XtraEditors.TextEdit();
            this.textEditLetra = new DevExpress.XtraEditors.TextEdit();
            this.textEditNvia = new DevExpress.XtraEditors.TextEdit();
            this.textEditNombrevia = new DevExpress.XtraEditors.TextEdit();
            this.textEdittipovia = new DevExpress.XtraEditors.TextEdit();
            this.labelControl7 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl8 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl9 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl10 = new DevExpress.XtraEditors.LabelControl();
            this.groupControlDatos = new DevExpress.XtraEditors.GroupControl();
            this.pictureBox1 = new System.Windows.Forms.PictureBox();
            this.textEditNomComp = new DevExpress.XtraEditors.TextEdit();
            this.checkEditRes = new DevExpress.XtraEditors.CheckEdit();
            this.checkEditejer = new DevExpress.XtraEditors.CheckEdit();
            this.textEditNom = new DevExpress.XtraEditors.TextEdit();
            this.textEditApe2 = new DevExpress.XtraEditors.TextEdit();
            this.textEditApe1 = new DevExpress.XtraEditors.TextEdit();
            this.textEditNcoleg = new DevExpress.XtraEditors.TextEdit();
            this.labelControl5 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl4 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl3 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl2 = new DevExpress.XtraEditors.LabelControl();
            this.labelControlBAJA = new DevExpress.XtraEditors.LabelControl();
            this.xtraTabPageTurno = new DevExpress.XtraTab.XtraTabPage();
            this.gridControlTurno = new DevExpress.XtraGrid.GridControl();
            this.gridViewTurno = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.xtraTabPageListas = new DevExpress.XtraTab.XtraTabPage();
            this.gridControlListas = new DevExpress.XtraGrid.GridControl();
            this.gridViewListas = new DevExpress.XtraGrid.Views.Grid.GridView();
            this.panelControlbusca = new DevExpress.XtraEditors.PanelControl();
            this.label1 = new System.Windows.Forms.Label();
            this.label2 = new System.Windows.Forms.Label();
            this.labelControl6 = new DevExpress.XtraEditors.LabelControl();
            this.labelControl29 = new DevExpress.XtraEditors.LabelControl();
            this.lblclaveu = new DevExpress.XtraEditors.LabelControl();
            this.lbldeleg = new DevExpress.XtraEditors.LabelControl();
            this.BtnNIE = new DevExpress.XtraEditors.SimpleButton();
            this.BtnNombre = new DevExpress.XtraEditors.SimpleButton();
            this.lbldniper = new DevExpress.XtraEditors.LabelControl();
            this.BtnBuscarNUM = new DevExpress.XtraEditors.SimpleButton();
            this.TextBusCol = new DevExpress.XtraEditors.TextEdit();
            this.LabelControl1 = new DevExpress.XtraEditors.LabelControl();
            ((System.ComponentModel.ISupportInitialize)(this.panelControlFondo)).BeginInit();
            this.panelControlFondo.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.panelControlFicha)).BeginInit();
            this.panelControlFicha.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.xtraTabControl1)).BeginInit();
            this.xtraTabControl1.SuspendLayout();
            this.xtraTabPageDatos.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.groupControl1)).BeginInit();
            this.groupControl1.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.checkEditBAJA.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditLocalidadP.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditCPP.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditEmailP.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEdit1.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEdit2.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditMovilP.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditTelP2.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditTelP.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditDirePart.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.groupControlBufete)).BeginInit();
            this.groupControlBufete.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.textEditMine.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditPINE.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditEmail.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditFax.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditMovilb.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditTel2.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditTel1.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditLocalidad.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditCP.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditOtros.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditPta.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditPiso.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditEsc.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditDirecc.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditLetra.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditNvia.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditNombrevia.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEdittipovia.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.groupControlDatos)).BeginInit();
            this.groupControlDatos.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox1)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditNomComp.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.checkEditRes.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.checkEditejer.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditNom.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditApe2.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditApe1.Properties)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditNcoleg.Properties)).BeginInit();
            this.xtraTabPageTurno.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.gridControlTurno)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridViewTurno)).BeginInit();
            this.xtraTabPageListas.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.gridControlListas)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridViewListas)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.panelControlbusca)).BeginInit();
            this.panelControlbusca.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.TextBusCol.Properties)).BeginInit();
            this.SuspendLayout();
            // 
            // panelControlFondo
            // 
            this.panelControlFondo.Controls.Add(this.panelControlFicha);
            this.panelControlFondo.Controls.Add(this.panelControlbusca);
            this.panelControlFondo.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panelControlFondo.Location = new System.Drawing.Point(0, 0);
            this.panelControlFondo.Margin = new System.Windows.Forms.Padding(4);
            this.panelControlFondo.Name = "panelControlFondo";
            this.panelControlFondo.Size = new System.Drawing.Size(2070, 856);
            this.panelControlFondo.TabIndex = 0;
            // 
            // panelControlFicha
            // 
            this.panelControlFicha.Controls.Add(this.xtraTabControl1);
            this.panelControlFicha.Dock = System.Windows.Forms.DockStyle.Fill;
            this.panelControlFicha.Location = new System.Drawing.Point(2, 63);
            this.panelControlFicha.Margin = new System.Windows.Forms.Padding(4);
            this.panelControlFicha.Name = "panelControlFicha";
            this.panelControlFicha.Size = new System.Drawing.Size(2066, 791);
            this.panelControlFicha.TabIndex = 69;
            // 
            // xtraTabControl1
            // 
            this.xtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill;
            this.xtraTabControl1.Location = new System.Drawing.Point(2, 2);
            this.xtraTabControl1.Margin = new System.Windows.Forms.Padding(4);
            this.xtraTabControl1.Name = "xtraTabControl1";
            this.xtraTabControl1.SelectedTabPage = this.xtraTabPageDatos;
            this.xtraTabControl1.Size = new System.Drawing.Size(2062, 787);
            this.xtraTabControl1.TabIndex = 0;
            this.xtraTabControl1.TabPages.AddRange(new DevExpress.XtraTab.XtraTabPage[] {
            this.xtraTabPageDatos,
            this.xtraTabPageTurno,
            this.xtraTabPageListas});
            // 
            // xtraTabPageDatos
            // 
            this.xtraTabPageDatos.Controls.Add(this.groupControl1);
            this.xtraTabPageDatos.Controls.Add(this.groupControlBufete);
            this.xtraTabPageDatos.Controls.Add(this.groupControlDatos);
            this.xtraTabPageDatos.Margin = new System.Windows.Forms.Padding(4);
            this.xtraTabPageDatos.Name = "xtraTabPageDatos";
            this.xtraTabPageDatos.Size = new System.Drawing.Size(2054, 748);
            this.xtraTabPageDatos.Text = "Datos";
            // 
            // groupControl1
            // 
            this.groupControl1.Controls.Add(this.checkEditBAJA);
            this.groupControl1.Controls.Add(this.textEditLocalidadP);
            this.groupControl1.Controls.Add(this.textEditCPP);
            this.groupControl1.Controls.Add(this.labelControl31);
            this.groupControl1.Controls.Add(this.labelControl33);
            this.groupControl1.Controls.Add(this.textEditEmailP);
            this.groupControl1.Controls.Add(this.labelControl32);
            this.groupControl1.Controls.Add(this.textEdit1);
            this.groupControl1.Controls.Add(this.textEdit2);
            this.groupControl1.Controls.Add(this.labelControl24);
            this.groupControl1.Controls.Add(this.labelControl25);
            this.groupControl1.Controls.Add(this.textEditMovilP);
            this.groupControl1.Controls.Add(this.labelControl28);
            this.groupControl1.Controls.Add(this.textEditTelP2);
            this.groupControl1.Controls.Add(this.textEditTelP);
            this.groupControl1.Controls.Add(this.textEditDirePart);
            this.groupControl1.Controls.Add(this.labelControl38);
            this.groupControl1.Controls.Add(this.labelControl39);
            this.groupControl1.Controls.Add(this.labelControl40);
            this.groupControl1.Dock = System.Windows.Forms.DockStyle.Top;
            this.groupControl1.Location = new System.Drawing.Point(0, 455);
            this.groupControl1.Margin = new System.Windows.Forms.Padding(4);
            this.groupControl1.Name = "groupControl1";
            this.groupControl1.Size = new System.Drawing.Size(2054, 288);
            this.groupControl1.TabIndex = 2;
            this.groupControl1.Text = "Datos Personales (NO FACILITAR)";
            // 
            // checkEditBAJA
            // 
            this.checkEditBAJA.Location = new System.Drawing.Point(1143, 171);
            this.checkEditBAJA.Margin = new System.Windows.Forms.Padding(4);
            this.checkEditBAJA.Name = "checkEditBAJA";
            this.checkEditBAJA.Properties.Caption = "BAJA";
            this.checkEditBAJA.Size = new System.Drawing.Size(112, 25);
            this.checkEditBAJA.TabIndex = 43;
            // 
            // textEditLocalidadP
            // 
            this.textEditLocalidadP.Location = new System.Drawing.Point(878, 82);
            this.textEditLocalidadP.Margin = new System.Windows.Forms.Padding(4);
            this.textEditLocalidadP.Name = "textEditLocalidadP";
            this.textEditLocalidadP.Properties.ReadOnly = true;
            this.textEditLocalidadP.Size = new System.Drawing.Size(146, 28);
            this.textEditLocalidadP.TabIndex = 42;
            // 
            // textEditCPP
            // 
            this.textEditCPP.Location = new System.Drawing.Point(744, 82);
            this.textEditCPP.Margin = new System.Windows.Forms.Padding(4);
            this.textEditCPP.Name = "textEditCPP";
            this.textEditCPP.Properties.ReadOnly = true;
            this.textEditCPP.Size = new System.Drawing.Size(60, 28);
            this.textEditCPP.TabIndex = 41;
            // 
            // labelControl31
            // 
            this.labelControl31.Location = new System.Drawing.Point(878, 54);
            this.labelControl31.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl31.Name = "labelControl31";
            this.labelControl31.Size = new System.Drawing.Size(66, 19);
            this.labelControl31.TabIndex = 40;
            this.labelControl31.Text = "Localidad";
            // 
            // labelControl33
            // 
            this.labelControl33.Location = new System.Drawing.Point(744, 54);
            this.labelControl33.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl33.Name = "labelControl33";
            this.labelControl33.Size = new System.Drawing.Size(29, 19);
            this.labelControl33.TabIndex = 39;
            this.labelControl33.Text = "C.P.";
            // 
            // textEditEmailP
            // 
            this.textEditEmailP.Location = new System.Drawing.Point(1227, 82);
            this.textEditEmailP.Margin = new System.Windows.Forms.Padding(4);
            this.textEditEmailP.Name = "textEditEmailP";
            this.textEditEmailP.Properties.ReadOnly = true;
            this.textEditEmailP.Size = new System.Drawing.Size(312, 28);
            this.textEditEmailP.TabIndex = 38;
            // 
            // labelControl32
            // 
            this.labelControl32.Location = new System.Drawing.Point(1227, 54);
            this.labelControl32.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl32.Name = "labelControl32";
            this.labelControl32.Size = new System.Drawing.Size(39, 19);
            this.labelControl32.TabIndex = 37;
            this.labelControl32.Text = "Email";
            // 
            // textEdit1
            // 
            this.textEdit1.Location = new System.Drawing.Point(658, 171);
            this.textEdit1.Margin = new System.Windows.Forms.Padding(4);
            this.textEdit1.Name = "textEdit1";
            this.textEdit1.Properties.ReadOnly = true;
            this.textEdit1.Size = new System.Drawing.Size(146, 28);
            this.textEdit1.TabIndex = 36;
            // 
            // textEdit2
            // 
            this.textEdit2.Location = new System.Drawing.Point(520, 171);
            this.textEdit2.Margin = new System.Windows.Forms.Padding(4);
            this.textEdit2.Name = "textEdit2";
            this.textEdit2.Properties.ReadOnly = true;
            this.textEdit2.Size = new System.Drawing.Size(60, 28);
            this.textEdit2.TabIndex = 35;
            // 
            // labelControl24
            // 
            this.labelControl24.Location = new System.Drawing.Point(658, 143);
            this.labelControl24.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl24.Name = "labelControl24";
            this.labelControl24.Size = new System.Drawing.Size(98, 19);
            this.labelControl24.TabIndex = 34;
            this.labelControl24.Text = "Municipio INE";
            // 
            // labelControl25
            // 
            this.labelControl25.Location = new System.Drawing.Point(520, 143);
            this.labelControl25.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl25.Name = "labelControl25";
            this.labelControl25.Size = new System.Drawing.Size(68, 19);
            this.labelControl25.TabIndex = 33;
            this.labelControl25.Text = "Prov. INE";
            // 
            // textEditMovilP
            // 
            this.textEditMovilP.Location = new System.Drawing.Point(1662, 82);
            this.textEditMovilP.Margin = new System.Windows.Forms.Padding(4);
            this.textEditMovilP.Name = "textEditMovilP";
            this.textEditMovilP.Properties.ReadOnly = true;
            this.textEditMovilP.Size = new System.Drawing.Size(303, 28);
            this.textEditMovilP.TabIndex = 30;
            // 
            // labelControl28
            // 
            this.labelControl28.Location = new System.Drawing.Point(1662, 54);
            this.labelControl28.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl28.Name = "labelControl28";
            this.labelControl28.Size = new System.Drawing.Size(37, 19);
            this.labelControl28.TabIndex = 25;
            this.labelControl28.Text = "Movil";
            // 
            // textEditTelP2
            // 
            this.textEditTelP2.Location = new System.Drawing.Point(252, 171);
            this.textEditTelP2.Margin = new System.Windows.Forms.Padding(4);
            this.textEditTelP2.Name = "textEditTelP2";
            this.textEditTelP2.Properties.ReadOnly = true;
            this.textEditTelP2.Size = new System.Drawing.Size(156, 28);
            this.textEditTelP2.TabIndex = 7;
            // 
            // textEditTelP
            // 
            this.textEditTelP.Location = new System.Drawing.Point(12, 171);
            this.textEditTelP.Margin = new System.Windows.Forms.Padding(4);
            this.textEditTelP.Name = "textEditTelP";
            this.textEditTelP.Properties.ReadOnly = true;
            this.textEditTelP.Size = new System.Drawing.Size(159, 28);
            this.textEditTelP.TabIndex = 6;
            // 
            // textEditDirePart
            // 
            this.textEditDirePart.Location = new System.Drawing.Point(12, 82);
            this.textEditDirePart.Margin = new System.Windows.Forms.Padding(4);
            this.textEditDirePart.Name = "textEditDirePart";
            this.textEditDirePart.Properties.ReadOnly = true;
            this.textEditDirePart.Size = new System.Drawing.Size(606, 28);
            this.textEditDirePart.TabIndex = 5;
            // 
            // labelControl38
            // 
            this.labelControl38.Location = new System.Drawing.Point(252, 143);
            this.labelControl38.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl38.Name = "labelControl38";
            this.labelControl38.Size = new System.Drawing.Size(62, 19);
            this.labelControl38.TabIndex = 3;
            this.labelControl38.Text = "Télefono";
            // 
            // labelControl39
            // 
            this.labelControl39.Location = new System.Drawing.Point(12, 143);
            this.labelControl39.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl39.Name = "labelControl39";
            this.labelControl39.Size = new System.Drawing.Size(62, 19);
            this.labelControl39.TabIndex = 2;
            this.labelControl39.Text = "Teléfono";
            // 
            // labelControl40
            // 
            this.labelControl40.Location = new System.Drawing.Point(12, 54);
            this.labelControl40.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl40.Name = "labelControl40";
            this.labelControl40.Size = new System.Drawing.Size(65, 19);
            this.labelControl40.TabIndex = 1;
            this.labelControl40.Text = "Dirección";
            // 
            // groupControlBufete
            // 
            this.groupControlBufete.Controls.Add(this.textEditMine);
            this.groupControlBufete.Controls.Add(this.textEditPINE);
            this.groupControlBufete.Controls.Add(this.labelControl22);
            this.groupControlBufete.Controls.Add(this.labelControl23);
            this.groupControlBufete.Controls.Add(this.textEditEmail);
            this.groupControlBufete.Controls.Add(this.textEditFax);
            this.groupControlBufete.Controls.Add(this.textEditMovilb);
            this.groupControlBufete.Controls.Add(this.textEditTel2);
            this.groupControlBufete.Controls.Add(this.textEditTel1);
            this.groupControlBufete.Controls.Add(this.labelControl21);
            this.groupControlBufete.Controls.Add(this.labelControl20);
            this.groupControlBufete.Controls.Add(this.labelControl19);
            this.groupControlBufete.Controls.Add(this.labelControl18);
            this.groupControlBufete.Controls.Add(this.labelControl17);
            this.groupControlBufete.Controls.Add(this.textEditLocalidad);
            this.groupControlBufete.Controls.Add(this.textEditCP);
            this.groupControlBufete.Controls.Add(this.labelControl16);
            this.groupControlBufete.Controls.Add(this.labelControl15);
            this.groupControlBufete.Controls.Add(this.textEditOtros);
            this.groupControlBufete.Controls.Add(this.textEditPta);
            this.groupControlBufete.Controls.Add(this.textEditPiso);
            this.groupControlBufete.Controls.Add(this.textEditEsc);
            this.groupControlBufete.Controls.Add(this.labelControl14);
            this.groupControlBufete.Controls.Add(this.labelControl13);
            this.groupControlBufete.Controls.Add(this.labelControl12);
            this.groupControlBufete.Controls.Add(this.labelControl11);
            this.groupControlBufete.Controls.Add(this.textEditDirecc);
            this.groupControlBufete.Controls.Add(this.textEditLetra);
            this.groupControlBufete.Controls.Add(this.textEditNvia);
            this.groupControlBufete.Controls.Add(this.textEditNombrevia);
            this.groupControlBufete.Controls.Add(this.textEdittipovia);
            this.groupControlBufete.Controls.Add(this.labelControl7);
            this.groupControlBufete.Controls.Add(this.labelControl8);
            this.groupControlBufete.Controls.Add(this.labelControl9);
            this.groupControlBufete.Controls.Add(this.labelControl10);
            this.groupControlBufete.Dock = System.Windows.Forms.DockStyle.Top;
            this.groupControlBufete.Location = new System.Drawing.Point(0, 177);
            this.groupControlBufete.Margin = new System.Windows.Forms.Padding(4);
            this.groupControlBufete.Name = "groupControlBufete";
            this.groupControlBufete.Size = new System.Drawing.Size(2054, 278);
            this.groupControlBufete.TabIndex = 1;
            this.groupControlBufete.Text = "Datos Buefete";
            // 
            // textEditMine
            // 
            this.textEditMine.Location = new System.Drawing.Point(1780, 203);
            this.textEditMine.Margin = new System.Windows.Forms.Padding(4);
            this.textEditMine.Name = "textEditMine";
            this.textEditMine.Properties.ReadOnly = true;
            this.textEditMine.Size = new System.Drawing.Size(146, 28);
            this.textEditMine.TabIndex = 36;
            // 
            // textEditPINE
            // 
            this.textEditPINE.Location = new System.Drawing.Point(1647, 203);
            this.textEditPINE.Margin = new System.Windows.Forms.Padding(4);
            this.textEditPINE.Name = "textEditPINE";
            this.textEditPINE.Properties.ReadOnly = true;
            this.textEditPINE.Size = new System.Drawing.Size(60, 28);
            this.textEditPINE.TabIndex = 35;
            // 
            // labelControl22
            // 
            this.labelControl22.Location = new System.Drawing.Point(1780, 175);
            this.labelControl22.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl22.Name = "labelControl22";
            this.labelControl22.Size = new System.Drawing.Size(98, 19);
            this.labelControl22.TabIndex = 34;
            this.labelControl22.Text = "Municipio INE";
            // 
            // labelControl23
            // 
            this.labelControl23.Location = new System.Drawing.Point(1647, 175);
            this.labelControl23.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl23.Name = "labelControl23";
            this.labelControl23.Size = new System.Drawing.Size(68, 19);
            this.labelControl23.TabIndex = 33;
            this.labelControl23.Text = "Prov. INE";
            // 
            // textEditEmail
            // 
            this.textEditEmail.Location = new System.Drawing.Point(1323, 203);
            this.textEditEmail.Margin = new System.Windows.Forms.Padding(4);
            this.textEditEmail.Name = "textEditEmail";
            this.textEditEmail.Properties.ReadOnly = true;
            this.textEditEmail.Size = new System.Drawing.Size(285, 28);
            this.textEditEmail.TabIndex = 32;
            // 
            // textEditFax
            // 
            this.textEditFax.Location = new System.Drawing.Point(969, 203);
            this.textEditFax.Margin = new System.Windows.Forms.Padding(4);
            this.textEditFax.Name = "textEditFax";
            this.textEditFax.Properties.ReadOnly = true;
            this.textEditFax.Size = new System.Drawing.Size(219, 28);
            this.textEditFax.TabIndex = 31;
            // 
            // textEditMovilb
            // 
            this.textEditMovilb.Location = new System.Drawing.Point(621, 203);
            this.textEditMovilb.Margin = new System.Windows.Forms.Padding(4);
            this.textEditMovilb.Name = "textEditMovilb";
            this.textEditMovilb.Properties.ReadOnly = true;
            this.textEditMovilb.Size = new System.Drawing.Size(220, 28);
            this.textEditMovilb.TabIndex = 30;
            // 
            // textEditTel2
            // 
            this.textEditTel2.Location = new System.Drawing.Point(278, 203);
            this.textEditTel2.Margin = new System.Windows.Forms.Padding(4);
            this.textEditTel2.Name = "textEditTel2";
            this.textEditTel2.Properties.ReadOnly = true;
            this.textEditTel2.Size = new System.Drawing.Size(159, 28);
            this.textEditTel2.TabIndex = 29;
            // 
            // textEditTel1
            // 
            this.textEditTel1.Location = new System.Drawing.Point(12, 203);
            this.textEditTel1.Margin = new System.Windows.Forms.Padding(4);
            this.textEditTel1.Name = "textEditTel1";
            this.textEditTel1.Properties.ReadOnly = true;
            this.textEditTel1.Size = new System.Drawing.Size(150, 28);
            this.textEditTel1.TabIndex = 28;
            // 
            // labelControl21
            // 
            this.labelControl21.Location = new System.Drawing.Point(1323, 175);
            this.labelControl21.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl21.Name = "labelControl21";
            this.labelControl21.Size = new System.Drawing.Size(39, 19);
            this.labelControl21.TabIndex = 27;
            this.labelControl21.Text = "Email";
            // 
            // labelControl20
            // 
            this.labelControl20.Location = new System.Drawing.Point(978, 175);
            this.labelControl20.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl20.Name = "labelControl20";
            this.labelControl20.Size = new System.Drawing.Size(24, 19);
            this.labelControl20.TabIndex = 26;
            this.labelControl20.Text = "Fax";
            // 
            // labelControl19
            // 
            this.labelControl19.Location = new System.Drawing.Point(621, 175);
            this.labelControl19.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl19.Name = "labelControl19";
            this.labelControl19.Size = new System.Drawing.Size(37, 19);
            this.labelControl19.TabIndex = 25;
            this.labelControl19.Text = "Movil";
            // 
            // labelControl18
            // 
            this.labelControl18.Location = new System.Drawing.Point(278, 175);
            this.labelControl18.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl18.Name = "labelControl18";
            this.labelControl18.Size = new System.Drawing.Size(62, 19);
            this.labelControl18.TabIndex = 24;
            this.labelControl18.Text = "Télefono";
            // 
            // labelControl17
            // 
            this.labelControl17.Location = new System.Drawing.Point(12, 175);
            this.labelControl17.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl17.Name = "labelControl17";
            this.labelControl17.Size = new System.Drawing.Size(62, 19);
            this.labelControl17.TabIndex = 23;
            this.labelControl17.Text = "Télefono";
            // 
            // textEditLocalidad
            // 
            this.textEditLocalidad.Location = new System.Drawing.Point(1728, 82);
            this.textEditLocalidad.Margin = new System.Windows.Forms.Padding(4);
            this.textEditLocalidad.Name = "textEditLocalidad";
            this.textEditLocalidad.Properties.ReadOnly = true;
            this.textEditLocalidad.Size = new System.Drawing.Size(146, 28);
            this.textEditLocalidad.TabIndex = 22;
            // 
            // textEditCP
            // 
            this.textEditCP.Location = new System.Drawing.Point(1594, 82);
            this.textEditCP.Margin = new System.Windows.Forms.Padding(4);
            this.textEditCP.Name = "textEditCP";
            this.textEditCP.Properties.ReadOnly = true;
            this.textEditCP.Size = new System.Drawing.Size(60, 28);
            this.textEditCP.TabIndex = 21;
            // 
            // labelControl16
            // 
            this.labelControl16.Location = new System.Drawing.Point(1728, 54);
            this.labelControl16.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl16.Name = "labelControl16";
            this.labelControl16.Size = new System.Drawing.Size(66, 19);
            this.labelControl16.TabIndex = 20;
            this.labelControl16.Text = "Localidad";
            // 
            // labelControl15
            // 
            this.labelControl15.Location = new System.Drawing.Point(1594, 54);
            this.labelControl15.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl15.Name = "labelControl15";
            this.labelControl15.Size = new System.Drawing.Size(29, 19);
            this.labelControl15.TabIndex = 19;
            this.labelControl15.Text = "C.P.";
            // 
            // textEditOtros
            // 
            this.textEditOtros.Location = new System.Drawing.Point(1452, 82);
            this.textEditOtros.Margin = new System.Windows.Forms.Padding(4);
            this.textEditOtros.Name = "textEditOtros";
            this.textEditOtros.Properties.ReadOnly = true;
            this.textEditOtros.Size = new System.Drawing.Size(60, 28);
            this.textEditOtros.TabIndex = 18;
            // 
            // textEditPta
            // 
            this.textEditPta.Location = new System.Drawing.Point(1340, 82);
            this.textEditPta.Margin = new System.Windows.Forms.Padding(4);
            this.textEditPta.Name = "textEditPta";
            this.textEditPta.Properties.ReadOnly = true;
            this.textEditPta.Size = new System.Drawing.Size(60, 28);
            this.textEditPta.TabIndex = 17;
            // 
            // textEditPiso
            // 
            this.textEditPiso.Location = new System.Drawing.Point(1227, 82);
            this.textEditPiso.Margin = new System.Windows.Forms.Padding(4);
            this.textEditPiso.Name = "textEditPiso";
            this.textEditPiso.Properties.ReadOnly = true;
            this.textEditPiso.Size = new System.Drawing.Size(60, 28);
            this.textEditPiso.TabIndex = 16;
            // 
            // textEditEsc
            // 
            this.textEditEsc.Location = new System.Drawing.Point(1088, 82);
            this.textEditEsc.Margin = new System.Windows.Forms.Padding(4);
            this.textEditEsc.Name = "textEditEsc";
            this.textEditEsc.Properties.ReadOnly = true;
            this.textEditEsc.Size = new System.Drawing.Size(60, 28);
            this.textEditEsc.TabIndex = 15;
            // 
            // labelControl14
            // 
            this.labelControl14.Location = new System.Drawing.Point(1452, 54);
            this.labelControl14.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl14.Name = "labelControl14";
            this.labelControl14.Size = new System.Drawing.Size(39, 19);
            this.labelControl14.TabIndex = 14;
            this.labelControl14.Text = "Otros";
            // 
            // labelControl13
            // 
            this.labelControl13.Location = new System.Drawing.Point(1340, 54);
            this.labelControl13.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl13.Name = "labelControl13";
            this.labelControl13.Size = new System.Drawing.Size(45, 19);
            this.labelControl13.TabIndex = 13;
            this.labelControl13.Text = "Puerta";
            // 
            // labelControl12
            // 
            this.labelControl12.Location = new System.Drawing.Point(1227, 54);
            this.labelControl12.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl12.Name = "labelControl12";
            this.labelControl12.Size = new System.Drawing.Size(29, 19);
            this.labelControl12.TabIndex = 12;
            this.labelControl12.Text = "Piso";
            // 
            // labelControl11
            // 
            this.labelControl11.Location = new System.Drawing.Point(1088, 54);
            this.labelControl11.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl11.Name = "labelControl11";
            this.labelControl11.Size = new System.Drawing.Size(57, 19);
            this.labelControl11.TabIndex = 11;
            this.labelControl11.Text = "Escalera";
            // 
            // textEditDirecc
            // 
            this.textEditDirecc.Location = new System.Drawing.Point(278, 120);
            this.textEditDirecc.Margin = new System.Windows.Forms.Padding(4);
            this.textEditDirecc.Name = "textEditDirecc";
            this.textEditDirecc.Properties.ReadOnly = true;
            this.textEditDirecc.Size = new System.Drawing.Size(764, 28);
            this.textEditDirecc.TabIndex = 10;
            // 
            // textEditLetra
            // 
            this.textEditLetra.Location = new System.Drawing.Point(969, 82);
            this.textEditLetra.Margin = new System.Windows.Forms.Padding(4);
            this.textEditLetra.Name = "textEditLetra";
            this.textEditLetra.Properties.ReadOnly = true;
            this.textEditLetra.Size = new System.Drawing.Size(60, 28);
            this.textEditLetra.TabIndex = 7;
            // 
            // textEditNvia
            // 
            this.textEditNvia.Location = new System.Drawing.Point(830, 82);
            this.textEditNvia.Margin = new System.Windows.Forms.Padding(4);
            this.textEditNvia.Name = "textEditNvia";
            this.textEditNvia.Properties.ReadOnly = true;
            this.textEditNvia.Size = new System.Drawing.Size(82, 28);
            this.textEditNvia.TabIndex = 6;
            // 
            // textEditNombrevia
            // 
            this.textEditNombrevia.Location = new System.Drawing.Point(278, 82);
            this.textEditNombrevia.Margin = new System.Windows.Forms.Padding(4);
            this.textEditNombrevia.Name = "textEditNombrevia";
            this.textEditNombrevia.Properties.ReadOnly = true;
            this.textEditNombrevia.Size = new System.Drawing.Size(488, 28);
            this.textEditNombrevia.TabIndex = 5;
            // 
            // textEdittipovia
            // 
            this.textEdittipovia.Location = new System.Drawing.Point(12, 82);
            this.textEdittipovia.Margin = new System.Windows.Forms.Padding(4);
            this.textEdittipovia.Name = "textEdittipovia";
            this.textEdittipovia.Properties.ReadOnly = true;
            this.textEdittipovia.Size = new System.Drawing.Size(150, 28);
            this.textEdittipovia.TabIndex = 4;
            // 
            // labelControl7
            // 
            this.labelControl7.Location = new System.Drawing.Point(969, 54);
            this.labelControl7.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl7.Name = "labelControl7";
            this.labelControl7.Size = new System.Drawing.Size(35, 19);
            this.labelControl7.TabIndex = 3;
            this.labelControl7.Text = "Letra";
            // 
            // labelControl8
            // 
            this.labelControl8.Location = new System.Drawing.Point(830, 54);
            this.labelControl8.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl8.Name = "labelControl8";
            this.labelControl8.Size = new System.Drawing.Size(46, 19);
            this.labelControl8.TabIndex = 2;
            this.labelControl8.Text = "Nº Via";
            // 
            // labelControl9
            // 
            this.labelControl9.Location = new System.Drawing.Point(278, 54);
            this.labelControl9.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl9.Name = "labelControl9";
            this.labelControl9.Size = new System.Drawing.Size(84, 19);
            this.labelControl9.TabIndex = 1;
            this.labelControl9.Text = "Nombre Via";
            // 
            // labelControl10
            // 
            this.labelControl10.Location = new System.Drawing.Point(12, 54);
            this.labelControl10.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl10.Name = "labelControl10";
            this.labelControl10.Size = new System.Drawing.Size(59, 19);
            this.labelControl10.TabIndex = 0;
            this.labelControl10.Text = "Tipo Via";
            // 
            // groupControlDatos
            // 
            this.groupControlDatos.Controls.Add(this.pictureBox1);
            this.groupControlDatos.Controls.Add(this.textEditNomComp);
            this.groupControlDatos.Controls.Add(this.checkEditRes);
            this.groupControlDatos.Controls.Add(this.checkEditejer);
            this.groupControlDatos.Controls.Add(this.textEditNom);
            this.groupControlDatos.Controls.Add(this.textEditApe2);
            this.groupControlDatos.Controls.Add(this.textEditApe1);
            this.groupControlDatos.Controls.Add(this.textEditNcoleg);
            this.groupControlDatos.Controls.Add(this.labelControl5);
            this.groupControlDatos.Controls.Add(this.labelControl4);
            this.groupControlDatos.Controls.Add(this.labelControl3);
            this.groupControlDatos.Controls.Add(this.labelControl2);
            this.groupControlDatos.Controls.Add(this.labelControlBAJA);
            this.groupControlDatos.Dock = System.Windows.Forms.DockStyle.Top;
            this.groupControlDatos.Location = new System.Drawing.Point(0, 0);
            this.groupControlDatos.Margin = new System.Windows.Forms.Padding(4);
            this.groupControlDatos.Name = "groupControlDatos";
            this.groupControlDatos.Size = new System.Drawing.Size(2054, 177);
            this.groupControlDatos.TabIndex = 0;
            this.groupControlDatos.Text = "Datos";
            // 
            // pictureBox1
            // 
            this.pictureBox1.ErrorImage = ((System.Drawing.Image)(resources.GetObject("pictureBox1.ErrorImage")));
            this.pictureBox1.Location = new System.Drawing.Point(1869, 38);
            this.pictureBox1.Margin = new System.Windows.Forms.Padding(4);
            this.pictureBox1.Name = "pictureBox1";
            this.pictureBox1.Size = new System.Drawing.Size(150, 130);
            this.pictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom;
            this.pictureBox1.TabIndex = 11;
            this.pictureBox1.TabStop = false;
            // 
            // textEditNomComp
            // 
            this.textEditNomComp.Location = new System.Drawing.Point(278, 120);
            this.textEditNomComp.Margin = new System.Windows.Forms.Padding(4);
            this.textEditNomComp.Name = "textEditNomComp";
            this.textEditNomComp.Properties.ReadOnly = true;
            this.textEditNomComp.Size = new System.Drawing.Size(764, 28);
            this.textEditNomComp.TabIndex = 10;
            // 
            // checkEditRes
            // 
            this.checkEditRes.Location = new System.Drawing.Point(1564, 64);
            this.checkEditRes.Margin = new System.Windows.Forms.Padding(4);
            this.checkEditRes.Name = "checkEditRes";
            this.checkEditRes.Properties.Caption = "Residente";
            this.checkEditRes.Size = new System.Drawing.Size(112, 25);
            this.checkEditRes.TabIndex = 9;
            // 
            // checkEditejer
            // 
            this.checkEditejer.Location = new System.Drawing.Point(1564, 120);
            this.checkEditejer.Margin = new System.Windows.Forms.Padding(4);
            this.checkEditejer.Name = "checkEditejer";
            this.checkEditejer.Properties.Caption = "Ejerciente";
            this.checkEditejer.Size = new System.Drawing.Size(112, 25);
            this.checkEditejer.TabIndex = 8;
            // 
            // textEditNom
            // 
            this.textEditNom.Location = new System.Drawing.Point(1132, 82);
            this.textEditNom.Margin = new System.Windows.Forms.Padding(4);
            this.textEditNom.Name = "textEditNom";
            this.textEditNom.Properties.ReadOnly = true;
            this.textEditNom.Size = new System.Drawing.Size(340, 28);
            this.textEditNom.TabIndex = 7;
            // 
            // textEditApe2
            // 
            this.textEditApe2.Location = new System.Drawing.Point(700, 82);
            this.textEditApe2.Margin = new System.Windows.Forms.Padding(4);
            this.textEditApe2.Name = "textEditApe2";
            this.textEditApe2.Properties.ReadOnly = true;
            this.textEditApe2.Size = new System.Drawing.Size(340, 28);
            this.textEditApe2.TabIndex = 6;
            // 
            // textEditApe1
            // 
            this.textEditApe1.Location = new System.Drawing.Point(278, 82);
            this.textEditApe1.Margin = new System.Windows.Forms.Padding(4);
            this.textEditApe1.Name = "textEditApe1";
            this.textEditApe1.Properties.ReadOnly = true;
            this.textEditApe1.Size = new System.Drawing.Size(340, 28);
            this.textEditApe1.TabIndex = 5;
            // 
            // textEditNcoleg
            // 
            this.textEditNcoleg.Location = new System.Drawing.Point(12, 82);
            this.textEditNcoleg.Margin = new System.Windows.Forms.Padding(4);
            this.textEditNcoleg.Name = "textEditNcoleg";
            this.textEditNcoleg.Properties.ReadOnly = true;
            this.textEditNcoleg.Size = new System.Drawing.Size(150, 28);
            this.textEditNcoleg.TabIndex = 4;
            // 
            // labelControl5
            // 
            this.labelControl5.Location = new System.Drawing.Point(1132, 54);
            this.labelControl5.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl5.Name = "labelControl5";
            this.labelControl5.Size = new System.Drawing.Size(57, 19);
            this.labelControl5.TabIndex = 3;
            this.labelControl5.Text = "Nombre";
            // 
            // labelControl4
            // 
            this.labelControl4.Location = new System.Drawing.Point(700, 54);
            this.labelControl4.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl4.Name = "labelControl4";
            this.labelControl4.Size = new System.Drawing.Size(67, 19);
            this.labelControl4.TabIndex = 2;
            this.labelControl4.Text = "Apellido2";
            // 
            // labelControl3
            // 
            this.labelControl3.Location = new System.Drawing.Point(278, 54);
            this.labelControl3.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl3.Name = "labelControl3";
            this.labelControl3.Size = new System.Drawing.Size(67, 19);
            this.labelControl3.TabIndex = 1;
            this.labelControl3.Text = "Apellido1";
            // 
            // labelControl2
            // 
            this.labelControl2.Location = new System.Drawing.Point(12, 54);
            this.labelControl2.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl2.Name = "labelControl2";
            this.labelControl2.Size = new System.Drawing.Size(94, 19);
            this.labelControl2.TabIndex = 0;
            this.labelControl2.Text = "Nº Colegiado";
            // 
            // labelControlBAJA
            // 
            this.labelControlBAJA.Appearance.Font = new System.Drawing.Font("Tahoma", 10F, System.Drawing.FontStyle.Bold);
            this.labelControlBAJA.Appearance.ForeColor = System.Drawing.Color.Red;
            this.labelControlBAJA.Appearance.Options.UseFont = true;
            this.labelControlBAJA.Appearance.Options.UseForeColor = true;
            this.labelControlBAJA.Location = new System.Drawing.Point(849, 38);
            this.labelControlBAJA.Margin = new System.Windows.Forms.Padding(4);
            this.labelControlBAJA.Name = "labelControlBAJA";
            this.labelControlBAJA.Size = new System.Drawing.Size(185, 24);
            this.labelControlBAJA.TabIndex = 24;
            this.labelControlBAJA.Text = "LETRADO DE BAJA";
            this.labelControlBAJA.Visible = false;
            // 
            // xtraTabPageTurno
            // 
            this.xtraTabPageTurno.Controls.Add(this.gridControlTurno);
            this.xtraTabPageTurno.Margin = new System.Windows.Forms.Padding(4);
            this.xtraTabPageTurno.Name = "xtraTabPageTurno";
            this.xtraTabPageTurno.Size = new System.Drawing.Size(2054, 748);
            this.xtraTabPageTurno.Text = "Turno Oficio";
            // 
            // gridControlTurno
            // 
            this.gridControlTurno.Dock = System.Windows.Forms.DockStyle.Fill;
            this.gridControlTurno.EmbeddedNavigator.Margin = new System.Windows.Forms.Padding(4);
            this.gridControlTurno.Location = new System.Drawing.Point(0, 0);
            this.gridControlTurno.MainView = this.gridViewTurno;
            this.gridControlTurno.Margin = new System.Windows.Forms.Padding(4);
            this.gridControlTurno.Name = "gridControlTurno";
            this.gridControlTurno.Size = new System.Drawing.Size(2054, 748);
            this.gridControlTurno.TabIndex = 0;
            this.gridControlTurno.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {
            this.gridViewTurno});
            // 
            // gridViewTurno
            // 
            this.gridViewTurno.DetailHeight = 512;
            this.gridViewTurno.FixedLineWidth = 3;
            this.gridViewTurno.GridControl = this.gridControlTurno;
            this.gridViewTurno.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always;
            this.gridViewTurno.Name = "gridViewTurno";
            this.gridViewTurno.OptionsCustomization.AllowRowSizing = true;
            this.gridViewTurno.OptionsView.ColumnAutoWidth = false;
            this.gridViewTurno.OptionsView.RowAutoHeight = true;
            this.gridViewTurno.OptionsView.ShowAutoFilterRow = true;
            this.gridViewTurno.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.ShowAlways;
            this.gridViewTurno.OptionsView.ShowGroupPanel = false;
            this.gridViewTurno.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always;
            // 
            // xtraTabPageListas
            // 
            this.xtraTabPageListas.Controls.Add(this.gridControlListas);
            this.xtraTabPageListas.Margin = new System.Windows.Forms.Padding(4);
            this.xtraTabPageListas.Name = "xtraTabPageListas";
            this.xtraTabPageListas.Size = new System.Drawing.Size(2054, 748);
            this.xtraTabPageListas.Text = "Listas";
            // 
            // gridControlListas
            // 
            this.gridControlListas.Dock = System.Windows.Forms.DockStyle.Fill;
            this.gridControlListas.EmbeddedNavigator.Margin = new System.Windows.Forms.Padding(4);
            this.gridControlListas.Location = new System.Drawing.Point(0, 0);
            this.gridControlListas.MainView = this.gridViewListas;
            this.gridControlListas.Margin = new System.Windows.Forms.Padding(4);
            this.gridControlListas.Name = "gridControlListas";
            this.gridControlListas.Size = new System.Drawing.Size(2054, 748);
            this.gridControlListas.TabIndex = 1;
            this.gridControlListas.ViewCollection.AddRange(new DevExpress.XtraGrid.Views.Base.BaseView[] {
            this.gridViewListas});
            // 
            // gridViewListas
            // 
            this.gridViewListas.DetailHeight = 512;
            this.gridViewListas.FixedLineWidth = 3;
            this.gridViewListas.GridControl = this.gridControlListas;
            this.gridViewListas.Name = "gridViewListas";
            // 
            // panelControlbusca
            // 
            this.panelControlbusca.Controls.Add(this.label1);
            this.panelControlbusca.Controls.Add(this.label2);
            this.panelControlbusca.Controls.Add(this.labelControl6);
            this.panelControlbusca.Controls.Add(this.labelControl29);
            this.panelControlbusca.Controls.Add(this.lblclaveu);
            this.panelControlbusca.Controls.Add(this.lbldeleg);
            this.panelControlbusca.Controls.Add(this.BtnNIE);
            this.panelControlbusca.Controls.Add(this.BtnNombre);
            this.panelControlbusca.Controls.Add(this.lbldniper);
            this.panelControlbusca.Controls.Add(this.BtnBuscarNUM);
            this.panelControlbusca.Controls.Add(this.TextBusCol);
            this.panelControlbusca.Controls.Add(this.LabelControl1);
            this.panelControlbusca.Dock = System.Windows.Forms.DockStyle.Top;
            this.panelControlbusca.Location = new System.Drawing.Point(2, 2);
            this.panelControlbusca.Margin = new System.Windows.Forms.Padding(4);
            this.panelControlbusca.Name = "panelControlbusca";
            this.panelControlbusca.Size = new System.Drawing.Size(2066, 61);
            this.panelControlbusca.TabIndex = 68;
            // 
            // label1
            // 
            this.label1.AutoSize = true;
            this.label1.Location = new System.Drawing.Point(1078, 19);
            this.label1.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
            this.label1.Name = "label1";
            this.label1.Size = new System.Drawing.Size(51, 19);
            this.label1.TabIndex = 170;
            this.label1.Text = "label1";
            this.label1.Visible = false;
            // 
            // label2
            // 
            this.label2.AutoSize = true;
            this.label2.Location = new System.Drawing.Point(1017, 19);
            this.label2.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
            this.label2.Name = "label2";
            this.label2.Size = new System.Drawing.Size(51, 19);
            this.label2.TabIndex = 169;
            this.label2.Text = "label1";
            this.label2.Visible = false;
            // 
            // labelControl6
            // 
            this.labelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.labelControl6.Location = new System.Drawing.Point(1538, 31);
            this.labelControl6.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl6.Name = "labelControl6";
            this.labelControl6.Size = new System.Drawing.Size(170, 19);
            this.labelControl6.TabIndex = 130;
            this.labelControl6.Text = " PARTIDOJUDICIALINE";
            this.labelControl6.Visible = false;
            // 
            // labelControl29
            // 
            this.labelControl29.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.labelControl29.Location = new System.Drawing.Point(1560, -9);
            this.labelControl29.Margin = new System.Windows.Forms.Padding(4);
            this.labelControl29.Name = "labelControl29";
            this.labelControl29.Size = new System.Drawing.Size(134, 19);
            this.labelControl29.TabIndex = 129;
            this.labelControl29.Text = "ORGJUDADRIANO";
            this.labelControl29.Visible = false;
            // 
            // lblclaveu
            // 
            this.lblclaveu.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical;
            this.lblclaveu.Location = new System.Drawing.Point(1570, 10);
            this.lblclaveu.Margin = new System.Windows.Forms.Padding(4);
            this.lblclaveu.Name = "lblclaveu";
            this.lblclaveu.Size = new System.Drawing.Size(102, 19);
            this.lblclaveu.TabIndex = 128;
            this.lblclaveu.Text = " CLAVEUNICA";
            this.lblclaveu.Visible = false;
            // 
            // lbldeleg
            // 
            this.lbldeleg.Location = new System.Drawing.Point(1766, 18);
            this.lbldeleg.Margin = new System.Windows.Forms.Padding(4);
            this.lbldeleg.Name = "lbldeleg";
            this.lbldeleg.Size = new System.Drawing.Size(9, 19);
            this.lbldeleg.TabIndex = 104;
            this.lbldeleg.Text = "0";
            this.lbldeleg.Visible = false;
            // 
            // BtnNIE
            // 
            this.BtnNIE.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnNIE.ImageOptions.Image")));
            this.BtnNIE.Location = new System.Drawing.Point(465, 12);
            this.BtnNIE.Margin = new System.Windows.Forms.Padding(4);
            this.BtnNIE.Name = "BtnNIE";
            this.BtnNIE.Size = new System.Drawing.Size(146, 34);
            this.BtnNIE.TabIndex = 10;
            this.BtnNIE.Text = "DNI";
            this.BtnNIE.Click += new System.EventHandler(this.BtnNIE_Click);
            // 
            // BtnNombre
            // 
            this.BtnNombre.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnNombre.ImageOptions.Image")));
            this.BtnNombre.Location = new System.Drawing.Point(750, 12);
            this.BtnNombre.Margin = new System.Windows.Forms.Padding(4);
            this.BtnNombre.Name = "BtnNombre";
            this.BtnNombre.Size = new System.Drawing.Size(168, 34);
            this.BtnNombre.TabIndex = 7;
            this.BtnNombre.Text = "Nombre";
            this.BtnNombre.Click += new System.EventHandler(this.BtnNombre_Click);
            // 
            // lbldniper
            // 
            this.lbldniper.Location = new System.Drawing.Point(1912, 16);
            this.lbldniper.Margin = new System.Windows.Forms.Padding(4);
            this.lbldniper.Name = "lbldniper";
            this.lbldniper.Size = new System.Drawing.Size(94, 19);
            this.lbldniper.TabIndex = 103;
            this.lbldniper.Text = "labelControl2";
            this.lbldniper.Visible = false;
            // 
            // BtnBuscarNUM
            // 
            this.BtnBuscarNUM.ImageOptions.Image = ((System.Drawing.Image)(resources.GetObject("BtnBuscarNUM.ImageOptions.Image")));
            this.BtnBuscarNUM.Location = new System.Drawing.Point(284, 10);
            this.BtnBuscarNUM.Margin = new System.Windows.Forms.Padding(4);
            this.BtnBuscarNUM.Name = "BtnBuscarNUM";
            this.BtnBuscarNUM.Size = new System.Drawing.Size(112, 34);
            this.BtnBuscarNUM.TabIndex = 3;
            this.BtnBuscarNUM.Text = "Buscar";
            this.BtnBuscarNUM.Click += new System.EventHandler(this.BtnBuscarNUM_Click);
            // 
            // TextBusCol
            // 
            this.TextBusCol.Location = new System.Drawing.Point(124, 13);
            this.TextBusCol.Margin = new System.Windows.Forms.Padding(4);
            this.TextBusCol.Name = "TextBusCol";
            this.TextBusCol.Size = new System.Drawing.Size(150, 28);
            this.TextBusCol.TabIndex = 2;
            // 
            // LabelControl1
            // 
            this.LabelControl1.Location = new System.Drawing.Point(18, 18);
            this.LabelControl1.Margin = new System.Windows.Forms.Padding(4);
            this.LabelControl1.Name = "LabelControl1";
            this.LabelControl1.Size = new System.Drawing.Size(70, 19);
            this.LabelControl1.TabIndex = 1;
            this.LabelControl1.Text = "Buscar Nº";
            // 
            // FormColegiadosBusca
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(9F, 19F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(2070, 856);
            this.Controls.Add(this.panelControlFondo);
            this.Margin = new System.Windows.Forms.Padding(4);
            this.Name = "FormColegiadosBusca";
            this.Text = "Colegiados";
            this.Load += new System.EventHandler(this.FormColegiadosBusca_Load);
            ((System.ComponentModel.ISupportInitialize)(this.panelControlFondo)).EndInit();
            this.panelControlFondo.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.panelControlFicha)).EndInit();
            this.panelControlFicha.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.xtraTabControl1)).EndInit();
            this.xtraTabControl1.ResumeLayout(false);
            this.xtraTabPageDatos.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.groupControl1)).EndInit();
            this.groupControl1.ResumeLayout(false);
            this.groupControl1.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.checkEditBAJA.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditLocalidadP.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditCPP.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditEmailP.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEdit1.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEdit2.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditMovilP.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditTelP2.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditTelP.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditDirePart.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.groupControlBufete)).EndInit();
            this.groupControlBufete.ResumeLayout(false);
            this.groupControlBufete.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.textEditMine.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditPINE.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditEmail.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditFax.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditMovilb.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditTel2.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditTel1.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditLocalidad.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditCP.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditOtros.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditPta.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditPiso.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditEsc.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditDirecc.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditLetra.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditNvia.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditNombrevia.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEdittipovia.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.groupControlDatos)).EndInit();
            this.groupControlDatos.ResumeLayout(false);
            this.groupControlDatos.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.pictureBox1)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditNomComp.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.checkEditRes.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.checkEditejer.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditNom.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditApe2.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditApe1.Properties)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.textEditNcoleg.Properties)).EndInit();
            this.xtraTabPageTurno.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.gridControlTurno)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridViewTurno)).EndInit();
            this.xtraTabPageListas.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.gridControlListas)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.gridViewListas)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.panelControlbusca)).EndInit();
            this.panelControlbusca.ResumeLayout(false);
            this.panelControlbusca.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.TextBusCol.Properties)).EndInit();
            this.ResumeLayout(false);
        }
    }
}
