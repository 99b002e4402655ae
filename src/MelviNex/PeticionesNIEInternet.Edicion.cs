/*
 * Supports in-place editing of the focused request row in gridViewWeb. Each editor's handler,
 * mostly on Enter, builds a column-assignment fragment such as DEFENDIDONIF='…' and passes it to
 * ActualizaBBDD, then refreshes gridControlWeb and writes the same value into the focused grid
 * row, so the grid shows the edit. Name parts are cleaned by one regular expression and recombined
 * into DEFENDIDO, address parts are recombined into DEFENDIDOD, and a five-character postal code
 * also fills the INE and place columns from FMPPOB. BtnDenegar_Click marks the request denied,
 * calls EnviarSMS and EnviarEMail with LETRADO1 and removes the row, while
 * gridViewWeb_FocusedRowChanged loads a newly focused row into the editors.
 */
using System;
using System.Data;
using System.Text;
using System.Windows.Forms;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid;
using System.Text.RegularExpressions;
using MelviNex.WsDelegacionesCs;
using MsgBox;
using System.Drawing;

namespace MelviNex
{
    public partial class PeticionesNIEInternet : DevExpress.XtraEditors.XtraForm
    {

        //-------------eventos-------
        private void TxtApe2_KeyDown(object sender, KeyEventArgs e)
        {
            // Only Enter saves in these KeyDown handlers, so text left in a field without pressing
            // Enter is not written.
            if (e.KeyCode == Keys.Enter)
            {
                // The surname is split into base letters plus marks (FormD), and everything
                // outside A–Z, digits, spaces and the tilde of Ñ is stripped, then Ñ is put back
                // together (FormC). So "Peña-Ruíz" becomes "PeñaRuiz". No quote can survive, which
                // is why this value needs no EscapaSql.
                String cad="DEFENDIDOAPE2='" + Regex.Replace(TxtApe2.Text.Normalize(NormalizationForm.FormD), "[^a-zA-ZÑ0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(NormalizationForm.FormC) + "'";
                string af;
                // DEFENDIDO is rebuilt as "APE1 APE2, NOMBRE" or, with no second surname, "APE1,
                // NOMBRE". It must stay in step with the name parts it is made from.
                if (TxtApe2.Text.Length > 0)
                {
                    // Example: txtApe1 "García", TxtApe2 "López", TxtNom "Ana" gives "Garcia
                    // Lopez, Ana". The branch is chosen on the raw TxtApe2 text, so a second
                    // surname of only stripped characters such as "-" still lands here and yields
                    // "Garcia , Ana".
                    af = Regex.Replace(txtApe1.Text.Normalize(NormalizationForm.FormD), "[^a-zA-ZÑ0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(NormalizationForm.FormC) + " " + Regex.Replace(TxtApe2.Text.Normalize(NormalizationForm.FormD), "[^a-zA-ZÑ0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(NormalizationForm.FormC) + ", " + Regex.Replace(TxtNom.Text.Normalize(NormalizationForm.FormD), "[^a-zA-ZÑ0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(NormalizationForm.FormC);
                }
                else
                {
                    // Example: txtApe1 "García", empty TxtApe2, TxtNom "Ana" gives "Garcia, Ana".
                    af = Regex.Replace(txtApe1.Text.Normalize(NormalizationForm.FormD), "[^a-zA-ZÑ0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(NormalizationForm.FormC) + ", " + Regex.Replace(TxtNom.Text.Normalize(NormalizationForm.FormD), "[^a-zA-ZÑ0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(NormalizationForm.FormC);
                }
                // Both columns go in one call, e.g. DEFENDIDOAPE2='Lopez', DEFENDIDO='Garcia
                // Lopez, Ana'.
                cad = cad + ", DEFENDIDO='" + af + "' ";
                ActualizaBBDD(cad);
                // The DEFENDIDOAPE2 cell receives the text as typed, while the DEFENDIDO cell
                // receives the cleaned af.
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "DEFENDIDOAPE2", TxtApe2.Text);
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "DEFENDIDO", af);
            }
        }
        private void TxtNom_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Enter)
            {
                // The first name gets the same cleaning and DEFENDIDO is rebuilt the same way as
                // in TxtApe2_KeyDown. Both handlers must keep identical expressions, or DEFENDIDO
                // would differ depending on which field was confirmed last.
                String cad = "DEFENDIDONOMBRE1='" + Regex.Replace(TxtNom.Text.Normalize(NormalizationForm.FormD), "[^a-zA-ZÑ0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(NormalizationForm.FormC) + "'";
                string af;
                if (TxtApe2.Text.Length > 0)
                {
                    af = Regex.Replace(txtApe1.Text.Normalize(NormalizationForm.FormD), "[^a-zA-ZÑ0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(NormalizationForm.FormC) + " " + Regex.Replace(TxtApe2.Text.Normalize(NormalizationForm.FormD), "[^a-zA-ZÑ0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(NormalizationForm.FormC) + ", " + Regex.Replace(TxtNom.Text.Normalize(NormalizationForm.FormD), "[^a-zA-ZÑ0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(NormalizationForm.FormC);
                }
                else
                {
                    af = Regex.Replace(txtApe1.Text.Normalize(NormalizationForm.FormD), "[^a-zA-ZÑ0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(NormalizationForm.FormC) + ", " + Regex.Replace(TxtNom.Text.Normalize(NormalizationForm.FormD), "[^a-zA-ZÑ0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(NormalizationForm.FormC);
                }
                cad = cad + ", DEFENDIDO='" + af + "' ";
                ActualizaBBDD(cad);
                // Here the data source is refreshed before the two cells are written.
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "DEFENDIDONOMBRE1", TxtNom.Text);
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "DEFENDIDO", af);
            }
        }
        private void TxtDni_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Enter)
            {
                String cad="";
                // The NIF is stored as typed, with only single quotes doubled; its format and case
                // are not checked or changed.
                cad="DEFENDIDONIF='" + EscapaSql(TxtDni.Text) + "'";
                ActualizaBBDD(cad);
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "DEFENDIDONIF", TxtDni.Text);
            }
        }
        private void gridLookUpEditTdoc_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Enter)
            {
                // The stored value is the lookup's EditValue, not its display text. ToString is
                // called on it directly, so EditValue must be set before Enter is pressed.
                String valor = gridLookUpEditTdoc.EditValue.ToString();
                String cad = "DEFENDIDOTIPODOC='" + EscapaSql(valor) + "'";
                ActualizaBBDD(cad);
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "DEFENDIDOTIPODOC", valor);
            }
        }
        private void gridLookUpEditNacio_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Enter)
            {
                // Same pattern as the document-type lookup, for NACIONALIDAD.
                String valor = gridLookUpEditNacio.EditValue.ToString();
                String cad = "NACIONALIDAD='" + EscapaSql(valor) + "'";
                ActualizaBBDD(cad);
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "NACIONALIDAD", valor);
            }
        }
        private void radioGroupSexo_SelectedIndexChanged(object sender, EventArgs e)
        {
            String valor;
            // Index 0 stores "M"; any other index, including -1 when nothing is selected, stores
            // "H". This runs on every change of the selected index, without needing Enter.
            if (radioGroupSexo.SelectedIndex == 0)
            {
                valor = "M";
            }
            else
            {
                valor = "H";
            }
            // valor is always one of two fixed letters, so it goes into the fragment without
            // EscapaSql.
            String cad = "SEXO='" + valor + "'";
            ActualizaBBDD(cad);
            gridControlWeb.RefreshDataSource();
            gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "SEXO", valor);
        }
        private void gridLookUpEditEstCivil_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Enter)
            {
                // Same pattern for ESTADOCIVIL; EditValue must be set before Enter.
                String valor = gridLookUpEditEstCivil.EditValue.ToString();
                String cad = "ESTADOCIVIL='" + EscapaSql(valor) + "'";
                ActualizaBBDD(cad);
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "ESTADOCIVIL", valor);
            }
        }
        private void gridLookUpEditRegEco_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Enter)
            {
                // Same pattern for REGIMENECONOMICO.
                String valor = gridLookUpEditRegEco.EditValue.ToString();
                String cad = "REGIMENECONOMICO='" + EscapaSql(valor) + "'";
                ActualizaBBDD(cad);
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "REGIMENECONOMICO", valor);
            }
        }
        private void txtFijo_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Enter)
            {
                // The fixed phone is also written on every edit by txtFijo_EditValueChanged; only
                // this Enter path updates the grid cell.
                String cad = "DEFENDIDOFIJO='" + EscapaSql(txtFijo.Text) + "'";
                ActualizaBBDD(cad);
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "DEFENDIDOFIJO", txtFijo.Text);
            }
        }
        private void TxtMovil_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Enter)
            {
                String cad = "DEFENDIDOMOVIL='" + EscapaSql(TxtMovil.Text) + "'";
                ActualizaBBDD(cad);
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "DEFENDIDOMOVIL", TxtMovil.Text);
            }
        }
        private void gridLookUpEditTvia_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Enter)
            {
                // Convert.ToString turns a null EditValue into "", so Enter with no street type
                // saves TIPOVIA=''.
                String valor = Convert.ToString(gridLookUpEditTvia.EditValue);
                String cad = "TIPOVIA='" + EscapaSql(valor) + "'";
                // The full address is recomposed from every address field, so one change rewrites
                // DEFENDIDOD. Note there is no space before "Nº", e.g. "CALLE MAYORNº 5 ESC A 2
                // B". With no street type chosen the address starts with a space.
                String dir = Convert.ToString(gridLookUpEditTvia.EditValue) + " " + TxtNombreVia.Text.ToUpper() + "Nº " + TxtNcalle.Text + " ESC " + TxtEscalera.Text + " "
                    + TxtPiso.Text + " " + TxtPta.Text + " " + TxtOtros.Text;
                // The composed address is stored in DEFENDIDOD.
                cad = cad + ", DEFENDIDOD='" + EscapaSql(dir) + "' ";
                ActualizaBBDD(cad);
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "TIPOVIA", valor);
            }

        }
        private void TxtNombreVia_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Enter)
            {
                String cad = "NOMBREVIA='" + EscapaSql(TxtNombreVia.Text)  + "'";
                // Same address format as in gridLookUpEditTvia_KeyDown. Only the street name is
                // upper-cased inside DEFENDIDOD, while NOMBREVIA keeps the case as typed.
                String dir = Convert.ToString(gridLookUpEditTvia.EditValue) + " " + TxtNombreVia.Text.ToUpper() + "Nº " + TxtNcalle.Text + " ESC " + TxtEscalera.Text + " "
                    + TxtPiso.Text + " " + TxtPta.Text + " " + TxtOtros.Text;
                cad = cad + ", DEFENDIDOD='" + EscapaSql(dir) + "' ";
                ActualizaBBDD(cad);
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "NOMBREVIA", TxtNombreVia.Text);
            }
        }
        private void TxtNcalle_KeyDown(object sender, KeyEventArgs e)
        {
            string cad;
            if (e.KeyCode == Keys.Enter)
            {
                // The street number is saved as text and is not parsed.
                cad = "NUMEROCALLE='" + EscapaSql(TxtNcalle.Text) + "'";
                String dir = Convert.ToString(gridLookUpEditTvia.EditValue) + " " + TxtNombreVia.Text.ToUpper() + "Nº " + TxtNcalle.Text + " ESC " + TxtEscalera.Text + " "
                    + TxtPiso.Text + " " + TxtPta.Text + " " + TxtOtros.Text;
                cad = cad + ", DEFENDIDOD='" + EscapaSql(dir) + "' ";
                ActualizaBBDD(cad);
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "NUMEROCALLE", TxtNcalle.Text);
            }
        }
        private void TxtLetra_KeyDown(object sender, KeyEventArgs e)
        {
            string cad;
            if (e.KeyCode == Keys.Enter)
            {
                // LETRA is saved, but the address formula has no letter in it, so it never appears
                // in DEFENDIDOD.
                cad = "LETRA='" + EscapaSql(TxtLetra.Text) + "'";
                String dir = Convert.ToString(gridLookUpEditTvia.EditValue) + " " + TxtNombreVia.Text.ToUpper() + "Nº " + TxtNcalle.Text + " ESC " + TxtEscalera.Text + " "
                    + TxtPiso.Text + " " + TxtPta.Text + " " + TxtOtros.Text;
                cad = cad + ", DEFENDIDOD='" + EscapaSql(dir) + "' ";
                ActualizaBBDD(cad);
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "LETRA", TxtLetra.Text);
            }
        }
        private void TxtEscalera_KeyDown(object sender, KeyEventArgs e)
        {
            string cad;
            if (e.KeyCode == Keys.Enter)
            {
                // ESCALERA always appears after a fixed " ESC " label in this format, even when
                // empty.
                cad = "ESCALERA='" + EscapaSql(TxtEscalera.Text) + "'";
                String dir = Convert.ToString(gridLookUpEditTvia.EditValue) + " " + TxtNombreVia.Text.ToUpper() + "Nº " + TxtNcalle.Text + " ESC " + TxtEscalera.Text + " "
                    + TxtPiso.Text + " " + TxtPta.Text + " " + TxtOtros.Text;
                cad = cad + ", DEFENDIDOD='" + EscapaSql(dir) + "' ";
                ActualizaBBDD(cad);
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "ESCALERA", TxtEscalera.Text);
            }
        }
        private void TxtPiso_KeyDown(object sender, KeyEventArgs e)
        {
            string cad;
            if (e.KeyCode == Keys.Enter)
            {
                cad = "PISO='" + EscapaSql(TxtPiso.Text) + "'";
                // Empty parts leave runs of spaces. Example: type "CALLE", street "Mayor", number
                // "5", and only door "B" filled gives "CALLE MAYORNº 5 ESC   B ".
                String dir = Convert.ToString(gridLookUpEditTvia.EditValue) + " " + TxtNombreVia.Text.ToUpper() + "Nº " + TxtNcalle.Text + " ESC " + TxtEscalera.Text + " "
                    + TxtPiso.Text + " " + TxtPta.Text + " " + TxtOtros.Text;
                cad = cad + ", DEFENDIDOD='" + EscapaSql(dir) + "' ";
                ActualizaBBDD(cad);
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "PISO", TxtPiso.Text);
            }
        }
        private void TxtPta_KeyDown(object sender, KeyEventArgs e)
        {
            string cad;
            if (e.KeyCode == Keys.Enter)
            {
                cad = "PUERTA='" + EscapaSql(TxtPta.Text) + "'";
                string dir;
                // t1 and t2 stay empty unless staircase or door has text, so this handler leaves
                // out empty " ESC " and " Pta " parts, unlike the other address handlers.
                string t1 = "", t2 = "";
                if (TxtEscalera.Text.Length > 0)
                {
                    t1 = " ESC " + TxtEscalera.Text;
                }
                if (TxtPta.Text.Length > 0)
                {
                    t2 = " Pta " + TxtPta.Text;
                }
                // Example: type "CALLE", street "Mayor", number "5", staircase "A", floor "2",
                // door "B", no extra text gives "CALLE MAYORNº 5  ESC A2  Pta B ".
                dir = Convert.ToString(gridLookUpEditTvia.EditValue) + " " + TxtNombreVia.Text.ToUpper() + "Nº " + TxtNcalle.Text + " "
                    + t1 + TxtPiso.Text + " " + t2 + " " + TxtOtros.Text;

                cad = cad + ", DEFENDIDOD='" + EscapaSql(dir) + "' ";
                ActualizaBBDD(cad);
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "PUERTA", TxtPta.Text);
            }
        }
        private void TxtOtros_KeyDown(object sender, KeyEventArgs e)
        {
            string cad;
            if (e.KeyCode == Keys.Enter)
            {
                cad = "OTROS='" + EscapaSql(TxtOtros.Text) + "'";
                string dir;
                string t1 = "", t2 = "";
                if (TxtEscalera.Text.Length > 0)
                {
                    t1 = " ESC " + TxtEscalera.Text;
                }
                if (TxtPta.Text.Length > 0)
                {
                    t2 = " Pta " + TxtPta.Text;
                }
                // The same input here gives "CALLE MAYORNº 5 ESC A 2  Pta B ", so DEFENDIDOD's
                // spacing depends on which address field was confirmed last.
                dir = Convert.ToString(gridLookUpEditTvia.EditValue) + " " + TxtNombreVia.Text.ToUpper() + "Nº " + TxtNcalle.Text + t1
                    + " " + TxtPiso.Text + " " + t2 + " " + TxtOtros.Text;
                cad = cad + ", DEFENDIDOD='" + EscapaSql(dir) + "' ";
                ActualizaBBDD(cad);
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "OTROS", TxtOtros.Text);
            }
        }
        private void TxtCP_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Enter)
            {
                ConnAbog cx=new ConnAbog();
                String cad = "DEFENDIDOCP='" + EscapaSql(TxtCP.Text) + "'";
                // Only a text of exactly five characters triggers the lookup. Otherwise only
                // DEFENDIDOCP is written, and the previous INE and place values stay in the row.
                if (TxtCP.Text.Length == 5)
                {
                    // PROVI and pobla are called before the FMPPOB query, and their results are
                    // used only if that query finds a row.
                    String s1 = cx.PROVI(TxtCP.Text);
                    String s2 = cx.pobla(TxtCP.Text);
                    String sb = "Select  POB_DES,CODIGOINE,CODPROV from FMPPOB  where POB_COD='" + EscapaSql(TxtCP.Text) + "'";
                    var cb = new DataSet();
                    cb=cx.CreateDataSet(sb);
                    // When several FMPPOB rows share the code, only the first one is used.
                    if (cb.Tables[0].Rows.Count > 0)
                    {
                        // The INE province, INE town and town and province names go with the code.
                        cad += ", PROVINCIAINE='" + EscapaSql(cb.Tables[0].Rows[0]["CODPROV"].ToString()) + "', MUNICIPIOINE='" + EscapaSql(cb.Tables[0].Rows[0]["CODIGOINE"].ToString()) + "', DEFENDIDOP='" + EscapaSql(s2) + "', DEFENDIDOPROVI='" + EscapaSql(s1) + "'";
                        // The INE and place grid cells are set before ActualizaBBDD runs for the
                        // combined fragment.
                        gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "PROVINCIAINE", cb.Tables[0].Rows[0]["CODPROV"].ToString());
                        gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "MUNICIPIOINE", cb.Tables[0].Rows[0]["CODIGOINE"].ToString());
                        gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "DEFENDIDOP", s2);
                        gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "DEFENDIDOPROVI", s1);
                    }
                }
                // cad always holds DEFENDIDOCP, followed by four more assignments when the lookup
                // found a row.
                ActualizaBBDD(cad);
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "DEFENDIDOCP", TxtCP.Text);
            }
        }
        private void checkEditAuto_Click(object sender, EventArgs e)
        {
            String valor;
            // A click or Space toggles the box first, so these handlers save its new state.
            if (checkEditAuto.Checked == true)
            {
                // AUTORIZACION is stored as "S" when checked and "N" otherwise.
                valor = "S";
            }
            else
            {
                valor = "N";
            }
            String cad = "AUTORIZACION='" + valor + "'";
            ActualizaBBDD(cad);
            gridControlWeb.RefreshDataSource();
            gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "AUTORIZACION", valor);
        }
        private void checkEditMenor_Click(object sender, EventArgs e)
        {
            String valor;
            if (checkEditMenor.Checked == true)
            {
                valor = "S";
            }
            else
            {
                valor = "N";
            }
            // MENOR follows the same "S"/"N" rule as AUTORIZACION.
            String cad = "MENOR='" + valor + "'";
            ActualizaBBDD(cad);
            gridControlWeb.RefreshDataSource();
            gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "MENOR", valor);
        }
        private void BtnDenegar_Click(object sender, EventArgs e)
        {
            String Fd;
            GridView gridView = null;
            int idx;
            gridView = gridControlWeb.MainView as GridView;
            // Every cell the handler needs is read from the focused row before any dialog opens,
            // so the values used later belong to the row focused at the click.
            idx = gridView.FocusedRowHandle;
            String cu = gridView.GetFocusedRowCellValue("FASINTENDEFCLAVEUNICA").ToString();
            // CLAVEUNICA is placed without quotes in the WHERE clause of the update below.
            String cu1 = gridView.GetFocusedRowCellValue("CLAVEUNICA").ToString();
            String nom1=gridView.GetFocusedRowCellValue("DEFENDIDOAPE1").ToString();
            String nom2 = gridView.GetFocusedRowCellValue("DEFENDIDOAPE2").ToString();

            String nom3 = gridView.GetFocusedRowCellValue("DEFENDIDONOMBRE1").ToString();

            String Letrado1 = gridView.GetFocusedRowCellValue("LETRADO1").ToString();

            // est stays "N" unless a confirmation is answered Yes, so answering No changes
            // nothing.
            string est = "N";
            try
            {
                Fd = gridView.GetFocusedRowCellValue("APROBADODENEGADO").ToString();
            }
            catch (Exception)
            {
                Fd = "";
            }
            // "D" means already denied, "A" already approved.
            // Anything else, including a null cell caught as "", counts as still pending.
            if (Fd == "D")
            {
                MessageBox.Show("Esta Petición ya esta DENEGADA ", "DENEGAR PETICION NIE",MessageBoxButtons.OK);
                return;
            }
            else if (Fd == "A")
            {
                // An approved request can still be denied, but only after this extra confirmation.
                if (MessageBox.Show("Está Petición estaba APROBADA, está seguro de DENEGARLA? ", "DENEGAR PETICION NIE", MessageBoxButtons.YesNo) == DialogResult.Yes)
                {
                    est = "S";
                }
            }
            else 
            {
                if(MessageBox.Show("¿Está seguro de DENEGAR Petición?", "DENEGAR PETICION NIE", MessageBoxButtons.YesNo) == DialogResult.Yes)
                {
                    est = "S";
                }
            }
            if (est == "S")
            {
                // The language is set before ShowDialog so the dialog uses SpanishV2.
                InputBox.SetLanguage(InputBox.Language.SpanishV2);
                DialogResult result1 =InputBox.ShowDialog("Motivo Denegación", "DENEGAR PETICIONES", InputBox.Icon.Warning,
                    InputBox.Buttons.OkCancel, InputBox.Type.TextBox, null, true, new Font("Calibri", 10, FontStyle.Bold));
                // Only OK or Yes proceeds. Cancelling the reason dialog writes nothing, even
                // though the denial was confirmed.
                if ((result1 == DialogResult.OK) || (result1 == DialogResult.Yes))
                {
                    String motivo;
                    // The reason may be empty and is stored as entered, with single quotes
                    // doubled.
                    motivo = InputBox.ResultValue;
                    ConnAbog cx = new ConnAbog();
                    // DateTime.Now.ToString() uses the current culture's format, so the stored
                    // date text depends on the machine's settings.
                    String dd = "UPDATE BRADETOR.dbo.FPETICIONNIESINTERNET set FECHAAPRUEBADENIEGA='" + DateTime.Now.ToString() + "',  APROBADODENEGADO='D', CAUSADENEGACION='" + EscapaSql(motivo) + "'  where claveunica=" + cu1;
                    // If ExecSql throws, the handler stops before any SMS or e-mail is sent and
                    // before the row is removed.
                    cx.ExecSql(dd);
                    String smess;
                    Delegaciones m=new Delegaciones();
                    // The text looks like "PETICION NIE DENEGADA, Asistido:GARCIA LOPEZ, ANA  "
                    // followed by the current time. The same text goes to EnviarEMail, which takes
                    // LETRADO1 as its first argument rather than its last.
                    smess = m.EnviarSMS("PETICION NIE DENEGADA, Asistido:" + nom1 + " " + nom2 + ", " + nom3 + "  " + DateTime.Now.ToString(), Letrado1);
                    String csa=m.EnviarEMail(Letrado1, "PETICION NIE DENEGADA, Asistido:" + nom1 + " " + nom2 + ", " + nom3 + "  " + DateTime.Now.ToString(), "PeticionD");
                    // Only the string returned by EnviarSMS is shown to the user.
                    MessageBox.Show(smess, "ENVIO SMS",MessageBoxButtons.OK);
                    // The row is removed from gridViewWeb only after the database update, so a
                    // denied request leaves the list.
                    gridViewWeb.DeleteRow(gridViewWeb.FocusedRowHandle);
                }
            }
        }
        private void visor1_Load(object sender, EventArgs e)
        {

        }
        private void gridViewWeb_FocusedRowChanged(object sender, FocusedRowChangedEventArgs e)
        {
            // GetDataRow gives null for handles that have no data row behind them.
            DataRow row = (sender as GridView).GetDataRow(e.FocusedRowHandle);
            // No row is focused once the last one leaves the grid.
            if (row == null) return;
            // limipiar runs before cargatxt fills the editors from row.
            limipiar();
            cargatxt(row);
            // The PDF value is read through gridViewWeb's focused row, not from row, and is then
            // passed to cargaPDF.
            String cadpdf = gridViewWeb.GetFocusedRowCellValue("PDF").ToString();
            cargaPDF(cadpdf);
        }
        private void TxtMovil_EditValueChanged(object sender, EventArgs e)
        {
            // This runs on every change of the edit value, not only on Enter, and it does not
            // touch the grid cell.
            String cad = "DEFENDIDOMOVIL='" + EscapaSql(TxtMovil.Text) + "'";
            ActualizaBBDD(cad);
        }
        private void txtFijo_EditValueChanged(object sender, EventArgs e)
        {
            string cad = "DEFENDIDOFIJO='" + EscapaSql(txtFijo.Text) + "'";
            ActualizaBBDD(cad);
        }

        private static string EscapaSql(string valor)
        {
            // Only single quotes are changed, e.g. "O'Neil" becomes "O''Neil". null is returned as
            // null, and concatenating it into a fragment then yields ''.
            return valor == null ? null : valor.Replace("'", "''");
        }

        /// <summary> 
        /// Limpiar los recursos que se estén usando.
        /// </summary>
        /// <param name="disposing">true si los recursos administrados se deben desechar; false en caso contrario.</param>
        protected override void Dispose(bool disposing)
        {
            // components is disposed only when disposing is true and it exists. base.Dispose
            // always runs afterwards.
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }
    }
}
