/*
 * Handles the edit and lookup actions of the FormNies window. Each lookup button opens a modal
 * search form and, once it closes, queries a table by the key left in the clave or tribunalfnm
 * field, then copies the matching code into a text box or shows an error box when no row comes
 * back. The family, partner and representative buttons open FormRepresentante only for NIE values
 * starting with "03", and copy its Numeroold back after it closes. Modify, accept and cancel
 * switch the form between read-only and editing, and accept saves through actualizaalta before
 * calling carga.
 */
using DevExpress.XtraBars;
using System;
using System.Windows.Forms;

namespace MelviNex
{
    public partial class FormNies
    {
        /// <summary>
        /// Doubles every single quote so the value can sit inside a quoted SQL literal, and turns
        /// null into an empty string. For example, O'Neil becomes O''Neil.
        /// </summary>
        private static string Sql(string value)
        {
            return (value ?? "").Replace("'", "''");
        }
        /// <summary>
        /// Returns "OK" when no FPETICIONES row has this IDEXP with the same defendant names, and
        /// "KO" when one does. It first tries a match that also includes the DNI. If that finds
        /// nothing, it tries again without the DNI, so a row with matching names but a different
        /// DNI still gives "KO".
        /// </summary>
        private string Comprobardniape()
        {
            string ok = "OK";
            ConnAbog con5 = new ConnAbog();
            // An empty second surname is written back as empty text before it goes into the
            // DEFENDIDOAP2 comparison.
            if (string.IsNullOrEmpty(TextApellido2.Text))
            {
                TextApellido2.Text = "";
            }
            // Matches on the expediente id taken from TextNIE, the DNI and all three name fields.
            // Each value goes through Sql before it is placed between quotes.
            string sql = "SELECT [IDEXP] FROM [CABOGADOS3].[dbo].[FPETICIONES] where IDEXP='" + Sql(TextNIE.Text) + "' and DEFENDIDONIF='" + Sql(TextDni.Text) + "' and DEFENDIDOAP1='" +
             Sql(TextApellido1.Text) + "' and DEFENDIDOAP2='" + Sql(TextApellido2.Text) + "' and DEFENDIDONOM='" + Sql(TextNombre.Text) + "' " ;
            System.Data.DataSet ds5 = con5.CreateDataSetremoto(sql);
            // Only when the full match finds nothing does the looser query without DEFENDIDONIF
            // run. Any row found by either query makes the result "KO".
            if (ds5.Tables[0].Rows.Count == 0)
            {
                sql = "SELECT [IDEXP] FROM [CABOGADOS3].[dbo].[FPETICIONES] where IDEXP='" + Sql(TextNIE.Text) + "' and  DEFENDIDOAP1='" +
              Sql(TextApellido1.Text) + "' and DEFENDIDOAP2='" + Sql(TextApellido2.Text) + "' and DEFENDIDONOM='" + Sql(TextNombre.Text) + "' ";
                ds5 = con5.CreateDataSetremoto(sql);
                ds5 = con5.CreateDataSetremoto(sql);
                if (ds5.Tables[0].Rows.Count == 0)
                {
                    ok = "OK";
                }
                else
                {
                    ok = "KO";
                }
            }
            else
            {
                ok = "KO";
            }
            return ok;
        }
        /// <summary>
        /// Opens FormRepresentante titled "Familiares" for the current NIE. It passes the
        /// delegation, personal DNI, number and the previous number along with it.
        /// </summary>
        private void BtnFamiliares_Click(object sender, EventArgs e)
        {
            try
            {
                // Only NIE text whose first two characters are "03" may go on. Text shorter than
                // two characters makes Substring throw, and the catch below handles that case.
                if (TextNIE.Text.Substring(0, 2) == "03") { 
                    MelviNex.FormRepresentante formRepresentante = new MelviNex.FormRepresentante();
                    formRepresentante.lblNie.Text = TextNIE.Text;
                    formRepresentante.lbldeleg.Text = lbldeleg.Text;
                    formRepresentante.lbldnipersonal.Text = lbldniper.Text;
                    formRepresentante.lblnumero.Text = TextNumero.Text;
                    formRepresentante.Numeroold.Text = NumeroOld.Text;
                    formRepresentante.tipo = "C";
                    formRepresentante.LblTitulo.Text = "Familiares";
                    // ShowDialog blocks until the dialog closes, so the next line reads the
                    // Numeroold value as the dialog left it.
                    formRepresentante.ShowDialog();
                    NumeroOld.Text = formRepresentante.Numeroold.Text;
                }
                else
                {
                    string caption = "Error";
                    DialogResult result;
                    result = System.Windows.Forms.MessageBox.Show(" Primero Pedir NIE", caption, System.Windows.Forms.MessageBoxButtons.OK);
                }
            }
             catch (Exception)
            {
                // Any exception in the block, such as a NIE too short for Substring, ends here
                // with the same prompt to request the NIE first.
                string caption = "Error";
                DialogResult result;
                result = System.Windows.Forms.MessageBox.Show(" Primero Pedir NIE", caption, System.Windows.Forms.MessageBoxButtons.OK);
            }
            
        }
        /// <summary>
        /// Same flow as BtnFamiliares_Click with the title "Pareja/cónyuge". It also uses tipo "C".
        /// </summary>
        private void BtnPareja_Click(object sender, EventArgs e)
        {
            try
            {
                if (TextNIE.Text.Substring(0, 2) == "03")
                {
                    MelviNex.FormRepresentante formRepresentante = new MelviNex.FormRepresentante();
                    formRepresentante.lblNie.Text = TextNIE.Text;
                    formRepresentante.lbldeleg.Text = lbldeleg.Text;
                    formRepresentante.lbldnipersonal.Text = lbldniper.Text;
                    formRepresentante.tipo = "C";
                    formRepresentante.lblnumero.Text = TextNumero.Text;
                    formRepresentante.Numeroold.Text = NumeroOld.Text;
                    formRepresentante.LblTitulo.Text = "Pareja/cónyuge";
                    formRepresentante.ShowDialog();
                    NumeroOld.Text = formRepresentante.Numeroold.Text;
                }
                else
                {
                    string caption = "Error";
                    DialogResult result;
                    result = System.Windows.Forms.MessageBox.Show(" Primero Pedir NIE", caption, System.Windows.Forms.MessageBoxButtons.OK);
                }

            }
            catch (Exception)
            {
                string caption = "Error";
                DialogResult result;
                result = System.Windows.Forms.MessageBox.Show(" Primero Pedir NIE", caption, System.Windows.Forms.MessageBoxButtons.OK);
            }
        }
        /// <summary>
        /// Same flow as BtnFamiliares_Click with the title "Representante".
        /// </summary>
        private void BtnRepresentante_Click(object sender, EventArgs e)
        {
            try
            {
                if (TextNIE.Text.Substring(0, 2) == "03")
                {
                    MelviNex.FormRepresentante formRepresentante = new MelviNex.FormRepresentante();
                    formRepresentante.lblNie.Text = TextNIE.Text;
                    formRepresentante.lbldeleg.Text = lbldeleg.Text;
                    formRepresentante.lbldnipersonal.Text = lbldniper.Text;
                    formRepresentante.lblnumero.Text = TextNumero.Text;
                    formRepresentante.Numeroold.Text = NumeroOld.Text;
                    formRepresentante.tipo = "C";
                    formRepresentante.LblTitulo.Text = "Representante";
                    formRepresentante.ShowDialog();
                    NumeroOld.Text = formRepresentante.Numeroold.Text;
                }
                
                else
                {
                    string caption = "Error";
                    DialogResult result;
                    result = System.Windows.Forms.MessageBox.Show(" Primero Pedir NIE", caption, System.Windows.Forms.MessageBoxButtons.OK);
                }
            }
            catch (Exception)
            {
                string caption = "Error";
                DialogResult result;
                result = System.Windows.Forms.MessageBox.Show(" Primero Pedir NIE", caption, System.Windows.Forms.MessageBoxButtons.OK);
            }
        }
        /// <summary>
        /// Switches to edit mode. Accept and Cancel are enabled, Modify is disabled, and the fields
        /// become editable through Sololectura(false).
        /// </summary>
        private void BtnModificar_Click(object sender, EventArgs e)
        {
            BtnAceptar.Enabled = true;
            BtnCancelar.Enabled = true;
            BtnModificar.Enabled = false;
            Sololectura(false);
        }
        /// <summary>
        /// Opens the PARTIDO search and then looks up the FPARTIDO row whose CLAVEUNICA equals
        /// clave. On a hit its CODIGO is copied into texPartido.
        /// </summary>
        private void BtnPartido_Click(object sender, EventArgs e)
        {
            BusquedaAsigna int1 = new BusquedaAsigna();
            AddOwnedForm(int1);
            int1.idbusqueda = "PARTIDO";
            int1.ShowDialog();
            ConnAbog con3 = new ConnAbog();
            // clave is concatenated without quotes, so the query expects it to hold a numeric key.
            // It is read only after ShowDialog returns.
            string sql3 = "SELECT[CLAVEUNICA],[CODIGO],[NOMBRE],[DELEGACION],[PROCEDIMN],[PARTIDOJUDICIALINE] FROM[CAbogados].[dbo].[FPARTIDO] where CLAVEUNICA=" + clave + "" ?? "";
            System.Data.DataSet ds3 = con3.CreateDataSetremoto(sql3);
            if (ds3.Tables[0].Rows.Count > 0)
            {

                texPartido.Text = ds3.Tables[0].Rows[0]["CODIGO"].ToString();
                texPartido.Refresh();

            }
            else
            {
                string caption = "Error";
                DialogResult result;
                result = System.Windows.Forms.MessageBox.Show(" No Existe Partido", caption, System.Windows.Forms.MessageBoxButtons.OK);
            }

        }
        /// <summary>
        /// Same lookup pattern for VIOLENCIA against FVIOLENCIA, filling TextViolencia with CODIGO.
        /// </summary>
        private void BtnViolencia_Click(object sender, EventArgs e)
        {
            BusquedaAsigna int2 = new BusquedaAsigna();
            AddOwnedForm(int2);
            int2.idbusqueda = "VIOLENCIA";
            int2.ShowDialog();
            ConnAbog con5 = new ConnAbog();
            string sql5 = "SELECT[CLAVEUNICA],[CODIGO],[NOMBRE] FROM[CAbogados].[dbo].[FVIOLENCIA] where CLAVEUNICA=" + clave + "" ?? "";
            System.Data.DataSet ds5 = con5.CreateDataSetremoto(sql5);
            if (ds5.Tables[0].Rows.Count > 0)
            {

                TextViolencia.Text = ds5.Tables[0].Rows[0]["CODIGO"].ToString();
                TextViolencia.Refresh();

            }
            else
            {
                string caption = "Error";
                DialogResult result;
                result = System.Windows.Forms.MessageBox.Show(" No Existe", caption, System.Windows.Forms.MessageBoxButtons.OK);
            }
        }

        /// <summary>
        /// Same lookup pattern for PRESTACIONES against Fprestaciones in CABOGADOS3, filling
        /// TextPress with CODIGO.
        /// </summary>
        private void BtnPress_Click(object sender, EventArgs e)
        {
            BusquedaAsigna int3 = new BusquedaAsigna();
            AddOwnedForm(int3);
            int3.idbusqueda = "PRESTACIONES";
            int3.ShowDialog();
            ConnAbog con6 = new ConnAbog();
            string sql6 = "SELECT  [CLAVEUNICA],[CODIGO],[NOMBRE] FROM [CABOGADOS3].[dbo].[Fprestaciones] where CLAVEUNICA=" + clave + "" ?? "";
            System.Data.DataSet ds6 = con6.CreateDataSetremoto(sql6);
            if (ds6.Tables[0].Rows.Count > 0)
            {

                TextPress.Text = ds6.Tables[0].Rows[0]["CODIGO"].ToString();
                TextPress.Refresh();

            }
            else
            {
                string caption = "Error";
                DialogResult result;
                result = System.Windows.Forms.MessageBox.Show(" No Existe", caption, System.Windows.Forms.MessageBoxButtons.OK);
            }
        }
        /// <summary>
        /// Same lookup pattern for TVIA against FTIPOVIA. Unlike the others, it puts the
        /// Abreviatura column into TextTipoVia, not CODIGO.
        /// </summary>
        private void BtnBuscarVia_Click(object sender, EventArgs e)
        {
            BusquedaAsigna int5 = new BusquedaAsigna();
            AddOwnedForm(int5);
            int5.idbusqueda = "TVIA";
            int5.ShowDialog();
            ConnAbog con7 = new ConnAbog();
            string sql7 = " SELECT [CLAVEUNICA],[Abreviatura],[CODIGO],[NOMBRE] FROM[CAbogados].[dbo].[FTIPOVIA] where CLAVEUNICA=" + clave + "" ?? "";
            System.Data.DataSet ds7 = con7.CreateDataSetremoto(sql7);
            if (ds7.Tables[0].Rows.Count > 0)
            {

                TextTipoVia.Text = ds7.Tables[0].Rows[0]["Abreviatura"].ToString();
                TextTipoVia.Refresh();

            }
            else
            {
                string caption = "Error";
                DialogResult result;
                result = System.Windows.Forms.MessageBox.Show(" No Existe", caption, System.Windows.Forms.MessageBoxButtons.OK);
            }
        }

        /// <summary>
        /// Same lookup pattern for NACIONALIDAD against FPAIS_ISO, filling TextPais with the Codigo
        /// column.
        /// </summary>
        private void BtnPais_Click(object sender, EventArgs e)
        {
            BusquedaAsigna int6 = new BusquedaAsigna();
            AddOwnedForm(int6);
            int6.idbusqueda = "NACIONALIDAD";
            int6.ShowDialog();
            ConnAbog con8 = new ConnAbog();
            string sql8 = " SELECT [CLAVEUNICA],[Codigo],[NombrePais],[CodigoNumerico] FROM [CABOGADOS3].[dbo].[FPAIS_ISO] where CLAVEUNICA=" + clave + "" ?? "";
            System.Data.DataSet ds8 = con8.CreateDataSetremoto(sql8);
            if (ds8.Tables[0].Rows.Count > 0)
            {

                TextPais.Text = ds8.Tables[0].Rows[0]["Codigo"].ToString();
                TextPais.Refresh();

            }
            else
            {
                string caption = "Error";
                DialogResult result;
                result = System.Windows.Forms.MessageBox.Show(" No Existe", caption, System.Windows.Forms.MessageBoxButtons.OK);
            }
        }

        /// <summary>
        /// Uses BuscarDatosAsigna and the tribunalfnm field instead of BusquedaAsigna and clave.
        /// The code is matched as a quoted string.
        /// </summary>
        private void BtnTRibunal_Click(object sender, EventArgs e)
        {
            MelviNex.BuscarDatosAsigna int19 = new MelviNex.BuscarDatosAsigna();
            AddOwnedForm(int19);
            int19.ShowDialog();
            ConnAbog con9 = new ConnAbog();
            // Unlike the clave lookups, the value is passed through Sql and quoted, because
            // tribunal codes are compared as text.
            string sql9 = "Select codigo, nombre FROM FTRIBUNA where codigo='" + Sql(tribunalfnm) + "'";
            System.Data.DataSet ds9 = con9.CreateDataSetremoto(sql9);
            if (ds9.Tables[0].Rows.Count > 0)
            {

                // The code goes into TextTribunal and the tribunal's name into LblTribunal.
                TextTribunal.Text = ds9.Tables[0].Rows[0]["Codigo"].ToString();
                TextTribunal.Refresh();
                LblTribunal.Text = ds9.Tables[0].Rows[0]["nombre"].ToString();
                LblTribunal.Refresh();
            }
            else
            {
                string caption = "Error";
                DialogResult result;
                result = System.Windows.Forms.MessageBox.Show(" No Existe", caption, System.Windows.Forms.MessageBoxButtons.OK);
            }
        }
        /// <summary>
        /// Same lookup pattern for LETRADO against FABOGADO, filling TextLetrado with the code and
        /// LblLetrado with the lawyer's name.
        /// </summary>
        private void BtnAbogado_Click(object sender, EventArgs e)
        {
            BusquedaAsigna int7 = new BusquedaAsigna();
            AddOwnedForm(int7);
            int7.idbusqueda = "LETRADO";
            int7.ShowDialog();
            ConnAbog con10 = new ConnAbog();
            string sql11 = "SELECT claveunica,[CODIGO],[NOMBRE],[BUFETE],[POBLACIONB],[TELEFONOBU] FROM[CAbogados].[dbo].[FABOGADO]  where CLAVEUNICA=" + clave + "" ?? "";
            System.Data.DataSet ds11 = con10.CreateDataSetremoto(sql11);
            if (ds11.Tables[0].Rows.Count > 0)
            {

                TextLetrado.Text = ds11.Tables[0].Rows[0]["Codigo"].ToString();
                TextLetrado.Refresh();
                LblLetrado.Text = ds11.Tables[0].Rows[0]["NOMBRE"].ToString();
                LblLetrado.Refresh();
            }
            else
            {
                // On a miss only the name label is cleared. TextLetrado keeps whatever it held
                // before.
                LblLetrado.Text = "";
                string caption = "Error";
                DialogResult result;
                result = System.Windows.Forms.MessageBox.Show(" No Existe", caption, System.Windows.Forms.MessageBoxButtons.OK);
            }
        }
        /// <summary>
        /// Saves only when estado is not "Alta". In the "Alta" state this handler does nothing.
        /// </summary>
        private void BtnAceptar_Click(object sender, EventArgs e)
        {
            if (estado != "Alta")
            {
                // actualizaalta("M") must return exactly "OK" for the form to leave edit mode. Any
                // other result leaves Accept and Cancel enabled so the user can retry or cancel.
                string prueba = actualizaalta("M");
                if (prueba == "OK")
                {
                    // After a successful save the form calls carga("0"), locks the fields, and
                    // restores the button state that BtnModificar_Click changed.
                    carga("0");
                    Sololectura(true);
                    BtnAceptar.Enabled = false;
                    BtnCancelar.Enabled = false;
                    BtnModificar.Enabled = true;
                    string caption = "Modificación";
                    DialogResult result;
                    result = System.Windows.Forms.MessageBox.Show(" Modificación Reliazada", caption, System.Windows.Forms.MessageBoxButtons.OK);
                }
            }
        }    
    /// <summary>
    /// Leaves edit mode without calling actualizaalta. It calls carga("0") and restores the same
    /// read-only button state as a successful save.
    /// </summary>
    private void BtnCancelar_Click(object sender, EventArgs e)
        {
            carga("0");
            Sololectura(true);
            BtnAceptar.Enabled = false;
            BtnCancelar.Enabled = false;
            BtnModificar.Enabled = true;
        }

    }
}
