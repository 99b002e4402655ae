/*
 * Handles the events of a data-entry form that looks up reference data as fields are filled and
 * that shows or builds PDFs. Clicking a grid row sends that row's CLAVEUNICA value and a
 * one-letter code to the Delegaciones web service. The service returns a Base64 string, which is
 * decoded into a memory stream and loaded into the visor2 viewer. BtnImpform_Click gives a fixed
 * template path to FillPDF, which copies the text boxes into the template's form fields and
 * returns the finished bytes for AbrirPdf. Postal code, tribunal and letrado fields are turned
 * into descriptive labels through ConnAbog queries, and BtnMasc_Click fills a record on an
 * Escanear dialog before showing it modally. Most handlers catch and ignore exceptions, so a
 * failure silently ends the handler at the step that failed.
 */
using MelviNex.WsDelegacionesCs;
using System;
using System.ComponentModel;
using System.Windows.Forms;
using System.Drawing.Text;
using System.Web;
using System.IO;
using DevExpress.XtraEditors;
using DevExpress.XtraGrid.Views.Grid;
using iTextSharp.text;
using System.Net.Sockets;
using iTextSharp.text.pdf;
using System.Data.SqlClient;
using Aspose.Words;
namespace MelviNex

{
    public partial class FormNies : DevExpress.XtraEditors.XtraForm
    {
        /// <summary>
        /// Asks the service for the focused row's file with code "E". Any exception is swallowed
        /// and the viewer keeps whatever it showed before. This includes a null CLAVEUNICA cell,
        /// which throws on ToString, and a reply that is not valid Base64.
        /// </summary>
        private void gridViewEnt_Click(object sender, EventArgs e)
        {
            try
            {
                string Referencia = gridViewEnt.GetFocusedRowCellValue("CLAVEUNICA").ToString();
                WsDelegacionesCs.Delegaciones wsproc = new WsDelegacionesCs.Delegaciones();

                string cadena = wsproc.EnviarArichivoPdf(Referencia, "E");
            

                // An empty reply means there is no file, so the viewer is left as it is.
                if (cadena.Length > 0)
                {
                    byte[] pdf = System.Convert.FromBase64String(cadena);
                    // The stream is handed to the viewer and is not closed or disposed here.
                    System.IO.Stream strmPDF = new System.IO.MemoryStream(pdf);
                    visor2.pdfViewer1.LoadDocument(strmPDF);

                }
            }
            catch (Exception)
            { }
        }
        /// <summary>
        /// Same flow as gridViewEnt_Click, but for the other grid and with code "S".
        /// </summary>
        private void gridViewsal_Click(object sender, EventArgs e)
        {
            try
            {
                string Referencia = gridViewsal.GetFocusedRowCellValue("CLAVEUNICA").ToString();
                WsDelegacionesCs.Delegaciones wsproc = new WsDelegacionesCs.Delegaciones();

                string cadena = wsproc.EnviarArichivoPdf(Referencia, "S");


                if (cadena.Length > 0)
                {
                    byte[] pdf = System.Convert.FromBase64String(cadena);
                    System.IO.Stream strmPDF = new System.IO.MemoryStream(pdf);
                    visor2.pdfViewer1.LoadDocument(strmPDF);

                }
            }
            catch (Exception)
            { }
        }
      

        /// <summary>
        /// The template path has more than four characters, so FillPDF always takes its filling
        /// branch from here and never returns null.
        /// </summary>
        private void BtnImpform_Click(object sender, EventArgs e)
        {
            Byte[] bytes;

            ConnAbog cx = new ConnAbog();
            string cadena =  cx.temporal2();

         
            {
                MemoryStream ms = new MemoryStream();
                string template = @"C:\Delegacionesv2\Delegacionesv2\Datos\Form_JG_CivilP1.pdf";

                // FillPDF writes the stamped PDF into ms and returns a copy of its contents, which
                // is then wrapped in a fresh stream for AbrirPdf.
                bytes = FillPDF(template, ms);

                System.IO.MemoryStream fs = new System.IO.MemoryStream(bytes);
                AbrirPdf(fs);
            }


        }
        /// <summary>
        /// Returns null without touching the stream when the template path has four characters or
        /// fewer. Otherwise each AcroField is written only when its control is non-empty, so empty
        /// boxes keep whatever value the template already holds. All values are upper-cased before
        /// writing, except the postal code digits.
        /// </summary>
        public byte[] FillPDF(String template, MemoryStream stream)
        {
            if (template.Length > 4)
            {
                PdfReader pdfReader = new PdfReader(template);
                PdfStamper pdfStamper = new PdfStamper(pdfReader, stream);


                // ToUpper does not change whether a string is empty, so each test is really a
                // check on the raw control text.
                if (!string.IsNullOrEmpty(TextNombre.Text.ToUpper()))
                {
                    pdfStamper.AcroFields.SetField("Nom", TextNombre.Text.ToUpper());
                }
                if (!String.IsNullOrEmpty(TextApellido1.Text.ToUpper()))
                {
                    pdfStamper.AcroFields.SetField("Ape1", TextApellido1.Text.ToUpper()); ;
                }
                if (!String.IsNullOrEmpty(TextApellido2.Text.ToUpper()))
                {
                    pdfStamper.AcroFields.SetField("Ape2",TextApellido2.Text.ToUpper()); ;
                }
                
                if (!string.IsNullOrEmpty(TextTipoVia.Text.ToUpper()))
                {
                    pdfStamper.AcroFields.SetField("Tvia", TextTipoVia.Text.ToUpper());
                }
                if (!string.IsNullOrEmpty(TextVia.Text.ToUpper()))
                {
                    pdfStamper.AcroFields.SetField("Nvia", TextVia.Text.ToUpper());
                }
                if (!string.IsNullOrEmpty(TextNumvia.Text.ToUpper()))
                {
                    pdfStamper.AcroFields.SetField("Num", TextNumvia.Text.ToUpper());
                }
                if (!string.IsNullOrEmpty(TextPuerta.Text.ToUpper()))
                {
                    pdfStamper.AcroFields.SetField("Pta", TextPuerta.Text.ToUpper());
                }
                if (!string.IsNullOrEmpty(TextPiso.Text.ToUpper()))
                {
                    pdfStamper.AcroFields.SetField("Planta", TextPiso.Text.ToUpper());
                }
                if (!string.IsNullOrEmpty(TextLetra.Text.ToUpper()))
                {
                    pdfStamper.AcroFields.SetField("Letra", TextLetra.Text.ToUpper());
                }
                if (!string.IsNullOrEmpty(TextEscalera.Text.ToUpper()))
                {
                    pdfStamper.AcroFields.SetField("Esc", TextEscalera.Text.ToUpper());
                }
                if (!string.IsNullOrEmpty(TextBlq.Text.ToUpper()))
                {
                    pdfStamper.AcroFields.SetField("Blq", TextBlq.Text.ToUpper());
                }
                if (!string.IsNullOrEmpty(TextPortal.Text.ToUpper()))
                {
                    pdfStamper.AcroFields.SetField("Port", TextPortal.Text.ToUpper());
                }
                if (!string.IsNullOrEmpty(TextOtros.Text.ToUpper()))
                {
                    pdfStamper.AcroFields.SetField("Otros", TextOtros.Text.ToUpper());
                }
                // The Muni field takes the municipality description that TextCP_Leave put into
                // LblCP, not text the user typed.
                if (!string.IsNullOrEmpty(LblCP.Text.ToUpper()))
                {
                    pdfStamper.AcroFields.SetField("Muni", LblCP.Text.ToUpper());
                }
                if (!string.IsNullOrEmpty(TextProvi.Text.ToUpper()))
                {
                    pdfStamper.AcroFields.SetField("Prov", TextProvi.Text.ToUpper());
                }
                if (!string.IsNullOrEmpty(TextCP.Text.ToUpper()))
                {
                    // Postal codes fill five one-character boxes in turn; a shorter code leaves the
                    // last boxes blank. Example: "28013" gives cp1="2", cp2="8", cp3="0",
                    // cp4="1", cp5="3".
                    string cp = TextCP.Text.PadRight(5);
                    // Text longer than five characters is not padded, and only its first five
                    // characters reach the boxes. For example, "123" leaves cp4 and cp5 holding a
                    // space.
                    pdfStamper.AcroFields.SetField("cp1", cp.Substring(0, 1));
                    pdfStamper.AcroFields.SetField("cp2", cp.Substring(1, 1));
                    pdfStamper.AcroFields.SetField("cp3", cp.Substring(2, 1));
                    pdfStamper.AcroFields.SetField("cp4", cp.Substring(3, 1));
                    pdfStamper.AcroFields.SetField("cp5", cp.Substring(4, 1));
                }
                if (!String.IsNullOrEmpty(Textfijo.Text.ToUpper()))
                {
                    pdfStamper.AcroFields.SetField("Tel", Textfijo.Text.ToUpper()); ;
                }
                if (!String.IsNullOrEmpty(TextMovil.Text.ToUpper()))
                {
                    pdfStamper.AcroFields.SetField("Movil",TextMovil.Text.ToUpper()); ;
                }
                if (!String.IsNullOrEmpty(TextEmail.Text.ToUpper()))
                {
                    pdfStamper.AcroFields.SetField("email", TextEmail.Text.ToUpper()); ;
                }
                // Flattening turns the filled fields into fixed page content, so the output can no
                // longer be edited as a form.
                pdfStamper.FormFlattening = true;
                // Close writes the finished document into stream, so ToArray must come after it.
                // Called earlier, it would return an incomplete file.
                pdfStamper.Close();
                return stream.ToArray();
            }
            else
            {
                return null;
            }
        }

        /// <summary>
        /// Only a five-character postal code triggers the lookup. Because the query runs before the
        /// try block, an exception from CreateDataSetremoto is not caught here. If no row matches,
        /// the municipality and province fields keep their previous values.
        /// </summary>
        private void TextCP_Leave(object sender, EventArgs e)
        {
            if (TextCP.Text.Length == 5)
            {
                ConnAbog cx = new ConnAbog();
                // Doubling single quotes keeps the value inside one SQL string literal. For
                // example, O'B becomes O''B.
                string q = "Select  POB_DES,CODIGOINE,CODPROV from FMPPOB  where POB_COD='" + TextCP.Text.Replace("'", "''") + "'";
                System.Data.DataSet Muni = new System.Data.DataSet();
                Muni = cx.CreateDataSetremoto(q);
                try
                {
                    if (Muni.Tables[0].Rows.Count > 0)
                    {
                        // Only the first matching row is used, even if several rows share the same
                        // code.
                        LblCP.Text = Muni.Tables[0].Rows[0]["POB_DES"].ToString();
                        Textmuniine.Text = Muni.Tables[0].Rows[0]["CODIGOINE"].ToString();
                        TextProvinne.Text = Muni.Tables[0].Rows[0]["CODPROV"].ToString();



                        //COMPROBAR EL NOMBRE DE LA PROVINCIA
                        string q2 = "Select POB_DES,CODIGOINE,CODPROV from FMPPOB where pob_cod='" + TextCP.Text.Substring(0, 2).Replace("'", "''") + "'";
                        // The first two characters of the code are used as a second key. For
                        // example, "28013" queries pob_cod '28'. If that finds no row, TextProvi
                        // is left unchanged even though the municipality fields above were already
                        // updated.
                        System.Data.DataSet Munip = cx.CreateDataSetremoto(q2);
                        if (Munip.Tables[0].Rows.Count > 0)
                        {
                            TextProvi.Text = Munip.Tables[0].Rows[0]["POB_DES"].ToString();
                        }
                    }
                }
                catch (Exception)
                {

                }
            }
        }
        /// <summary>
        /// Runs on every change once the code has two or more characters, so it queries the
        /// database on each keystroke from then on. The label changes only when the found
        /// tribunal's MATERIA equals comboMateria's current value. A match with a different materia
        /// leaves the label as it was, and no match clears it.
        /// </summary>
        private void TextTribunal_TextChanged(object sender, EventArgs e)
        {
            try
            {
                if (TextTribunal.Text.Length > 1)
                {
                    string q13 = "SELECT [CODIGO],[NOMBRE],MATERIA FROM [CAbogados].[dbo].[FTRIBUNA] where CODIGO='" + TextTribunal.Text.Trim().Replace("'", "''") + "'";
                    ConnAbog x3 = new ConnAbog();
                    System.Data.DataSet dt3 = x3.CreateDataSetremoto(q13);
                    try
                    {
                        if (dt3.Tables[0].Rows.Count > 0)
                        {
                            string materia = dt3.Tables[0].Rows[0]["MATERIA"].ToString();
                            if (materia == comboMateria.EditValue.ToString())
                            {

                                LblTribunal.Text = dt3.Tables[0].Rows[0]["NOMBRE"].ToString();
                                LblTribunal.Refresh();
                            }
                            else
                            {
                            }
                        }
                        else
                        {
                            LblTribunal.Text = "";
                            LblTribunal.Refresh();
                        }
                    }
                    catch (Exception)
                    {

                    }
                }
            }
            catch (Exception)
            {

            }
        }

        private void texFechaSent_EditValueChanged(object sender, EventArgs e)
        {
           



            // The check starts once ten characters are present, which is the length of a date such
            // as 05/03/2021. The parsed value is discarded, so the only effect is the message box
            // on failure. DateTime.Parse reads the text using the current culture.
            if (texFechaSent.Text.Length > 9)
            { 
                try
                {
                    DateTime time = DateTime.Parse(texFechaSent.Text.ToString());
               
            }

           catch (Exception)
           {
               
                MessageBox.Show("FECHA INCORRECTA");
           }
            }
        }

        private void TextPretension_TextChanged(object sender, EventArgs e)
        {
            
        }

        /// <summary>
        /// An empty field clears the label. Otherwise the text must parse as an int before
        /// nombrecolegiado is asked for the name. Non-numeric input throws FormatException, which
        /// is swallowed, so the label keeps the previous name.
        /// </summary>
        private void TextLetrado_Leave(object sender, EventArgs e)
        {
            if(TextLetrado.Text.Length==0)
            { LblLetrado.Text = "";
                LblLetrado.Refresh();
            }
            else { 
            try { 
            ConnAbog x16 = new ConnAbog();
            LblLetrado.Text = x16.nombrecolegiado(int.Parse(TextLetrado.Text));
                }
            catch (Exception)
            {
            
            }
            }
        }

        /// <summary>
        /// Same query as TextTribunal_TextChanged, but without the materia comparison. On leaving
        /// the field, the label therefore shows the name of any tribunal whose code matches.
        /// </summary>
        private void TextTribunal_Leave(object sender, EventArgs e)
        {
            if (TextTribunal.Text.Length == 0)
            {
                LblTribunal.Text = "";
                LblTribunal.Refresh();
            }
            else
            {
                string q13 = "SELECT [CODIGO],[NOMBRE],MATERIA FROM [CAbogados].[dbo].[FTRIBUNA] where CODIGO='" + TextTribunal.Text.Trim().Replace("'", "''") + "'";
                ConnAbog x3 = new ConnAbog();
                System.Data.DataSet dt3 = x3.CreateDataSetremoto(q13);
                try
                {
                    if (dt3.Tables[0].Rows.Count > 0)
                    {
                        LblTribunal.Text = dt3.Tables[0].Rows[0]["NOMBRE"].ToString();
                        LblTribunal.Refresh();
                    }
                    else
                    {
                        LblTribunal.Text = "";
                        LblTribunal.Refresh();
                    }
                }
                catch (Exception)
                {

                }
            }
        }

        /// <summary>
        /// The grid is taken from sender; if sender is not a GridView, the cast gives null and the
        /// resulting exception is swallowed. This handler uses code "S" and calls LoadDocument on
        /// visor2 itself rather than on its pdfViewer1.
        /// </summary>
        private void gridControlEnt_Click_1(object sender, EventArgs e)
        {
            try
            {
                string Referencia = (sender as GridView).GetFocusedRowCellValue("CLAVEUNICA").ToString(); 
                WsDelegacionesCs.Delegaciones lns = new WsDelegacionesCs.Delegaciones();
                string cadena = lns.EnviarArichivoPdf(Referencia, "S");
 
                if (cadena.Length > 0)
                {
                    byte[] pdf = System.Convert.FromBase64String(cadena);
                      System.IO.Stream strmPDF = new System.IO.MemoryStream(pdf);
           
                    visor2.LoadDocument(strmPDF);
                }
            }
            catch (Exception)
            { }
        }

        private void TextDni_Leave(object sender, EventArgs e)
        {
            if (TextDni.Text.Length == 9)
            {


                // The CIF check runs only for nine-character input with a document type of D, e or
                // N. The string comparison is case-sensitive.
                if ((Combotipodoc.EditValue).ToString() == "D" | (Combotipodoc.EditValue).ToString() == "e" | (Combotipodoc.EditValue).ToString() == "N")
                {
                    CalculosDNICIF x = new CalculosDNICIF();
                    bool l = x.ValidarCIF(TextDni.Text);
                    if (l == false)
                    {

                    }
                }
         
            }
        }
        private void BtnClose_Click(object sender, EventArgs e)
        {


            this.Close();
           
        }

        /// <summary>
        /// The registry record is built only when TextNIE has exactly 11 characters; otherwise an
        /// error message is shown and frm2 is never displayed. ApeNom takes the form "Apellido1
        /// Apellido2,Nombre", with a space between the surnames and a comma before the given name.
        /// </summary>
        private void BtnMasc_Click(object sender, EventArgs e)
        {

            Escanear frm2 = new Escanear();
            
            try
            {
                if (TextNIE.Text.Length == 11)
                {
                frm2.lbldniper.Text = lbldniper.Text;
                frm2.lbldeleg.Text = lbldeleg.Text;

                frm2.fichareg.Anio = DateTime.Now.Year;
                frm2.fichareg.ApeNom = TextApellido1.Text + " " + TextApellido2.Text + "," + TextNombre.Text;
                frm2.fichareg.DepEnt = 17;
                frm2.fichareg.Destino = "T. Oficio";
                frm2.fichareg.DNI = TextDni.Text;
                frm2.fichareg.Fecha = DateTime.Now.Date;
                frm2.fichareg.FechaCaptura = DateTime.Now.ToLongDateString();
                frm2.fichareg.FechaCaptura = DateTime.Now.ToLongDateString();
                try
                {
                    // A positive letrado number such as 1234 sets Ncoleg to 1234 and replaces
                    // Destino "T. Oficio" with "3". An empty or non-numeric field throws inside
                    // this inner try, and "0" fails the test. In those cases Destino stays "T.
                    // Oficio".
                    if (int.Parse(TextLetrado.Text) > 0)
                    {
                        frm2.fichareg.Ncoleg = int.Parse(TextLetrado.Text);
                        frm2.fichareg.Destino = "3";
                    }
                }
                catch (Exception)
                {

                    
                }
                frm2.fichareg.NEXPNIE = TextNIE.Text;
                // If lbldeleg is not numeric, int.Parse throws to the outer catch, so ShowDialog
                // is never reached.
                frm2.fichareg.OficinaEnt = int.Parse(lbldeleg.Text);
                frm2.fichareg.Origen = 2;
                frm2.fichareg.ProgEntrada = "REG Deleg.N";
                frm2.fichareg.Resumen = "Formulario MAS " + TextNIE.Text;
                frm2.fichareg.Seguridad = 3;
                    // All three types set TipoDocumento to 23, and only "P" also rewrites Resumen
                    // as "Formulario MASC - " followed by the NIE. Any other textTipoCP value
                    // leaves TipoDocumento unset by this method. textTipoCP is filled by
                    // comboMateria_EditValueChanged.
                    if (textTipoCP.Text == "C")

                    {
                        frm2.fichareg.TipoDocumento = 23;
                    }
                    if (textTipoCP.Text == "P")
                    {
                        frm2.fichareg.TipoDocumento = 23;
                        frm2.fichareg.Resumen = "Formulario MASC - " + TextNIE.Text;

                    }
                    if (textTipoCP.Text == "E")
                    {
                        frm2.fichareg.TipoDocumento = 23;
                     
                    }


                frm2.fichareg.TipoFichero = 1;
                frm2.fichareg.TipoOrigen = 1;
                frm2.fichareg.TipoRemitente = 2;
                frm2.fichareg.USER_REG = lbldniper.Text;
                frm2.fichareg.EstadoElv = "TD008";

                // ShowDialog is modal, so this handler waits until the Escanear form closes.
                frm2.ShowDialog();
            }
                else
            {
                    MessageBox.Show(" Se debe perdi NIE Primero", "ERROR", MessageBoxButtons.OK);
                }
            }

            catch (Exception)
            {
                               
            }
        }

        /// <summary>
        /// Any materia other than "P-5" or "C" leaves textTipoCP and comboJuris1 unchanged. That
        /// previous value is what BtnMasc_Click then reads when it picks the document type.
        /// </summary>
        private void comboMateria_EditValueChanged(object sender, EventArgs e)
        {
            // "P-5" selects the "P" type and jurisdiction, "C" the "C" ones.
            if ((comboMateria.EditValue).ToString()=="P-5")
            {
                textTipoCP.Text = "P";
                textTipoCP.Refresh();
                comboJuris1.EditValue = "P";
                comboJuris1.Refresh();
            }
            if ((comboMateria.EditValue).ToString() == "C")
            {
                textTipoCP.Text = "C";
                textTipoCP.Refresh();
                comboJuris1.EditValue = "C";
                comboJuris1.Refresh();
            }
        }

        /// <summary>
        /// Runs the same lookup as TextTribunal_Leave. e.Cancel is never set, so this validation
        /// never stops focus from leaving the field.
        /// </summary>
        private void TextTribunal_Properties_Validating(object sender, CancelEventArgs e)
        {
            if (TextTribunal.Text.Length == 0)
            {
                LblTribunal.Text = "";
                LblTribunal.Refresh();
            }
            else
            {
                string q13 = "SELECT [CODIGO],[NOMBRE],MATERIA FROM [CAbogados].[dbo].[FTRIBUNA] where CODIGO='" + TextTribunal.Text.Trim().Replace("'", "''") + "'";
                ConnAbog x3 = new ConnAbog();
                System.Data.DataSet dt3 = x3.CreateDataSetremoto(q13);
                try
                {
                    if (dt3.Tables[0].Rows.Count > 0)
                    {
                        LblTribunal.Text = dt3.Tables[0].Rows[0]["NOMBRE"].ToString();
                        LblTribunal.Refresh();
                    }
                    else
                    {
                        LblTribunal.Text = "";
                        LblTribunal.Refresh();
                    }
                }
                catch (Exception)
                {

                }
            }

        }

        /// <summary>
        /// Limpiar los recursos que se estén usando.
        /// </summary>
        /// <param name="disposing">true si los recursos administrados se deben desechar; de lo contrario, false.</param>
        protected override void Dispose(bool disposing)
        {
            // components holds the designer-created components; it is released only on an explicit
            // dispose, not during finalization.
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }
    }
}
